' Catalog spec for a KPI, read from XML in the bb_dorvetec_kpi namespace. CreateFromXml
' deserializes the text through Common.CreateFromXML with a schema set built once for the type,
' and when validation is requested it also runs Validate's cross-field checks. The Item field
' holds either a stored-procedure or a CLR implementation, chosen by element name, and the
' read-only properties derive the implementation kind and goal retrieval type from it.
' GetGoalDbType maps a goal type to a SQL type and is shared with KpiInstanceGoal.
Imports System.Xml.Serialization


<Serializable()> _
<XmlType([Namespace]:="bb_dorvetec_kpi")> _
<DebuggerStepThrough()> _
<System.ComponentModel.DesignerCategory("code")> _
<System.CodeDom.Compiler.GeneratedCode("xsd", "2.0.50727.3038")> _
<XmlRoot([Namespace]:="bb_dorvetec_kpi", IsNullable:=False)> _
Public Class KpiSpec
    Inherits CatalogBase

    ''' <summary>
    ''' Built once when the type is first used and shared by every CreateFromXml call.
    ''' </summary>
    Private Shared ReadOnly _schemaSet As Xml.Schema.XmlSchemaSet = CreateSchemaSet("KpiSpec.xsd", "CommonTypes.xsd", "microsoft.wsdl.types.xsd")

    Public ResourceFile As ComponentIdentifier

    ''' <summary>
    ''' An SpImplementation element deserializes to KpiStoredProcedure and a ClrImplementation
    ''' element to CLRCatalogImplementation. The typed properties below cast it back.
    ''' </summary>
    <XmlElement("SpImplementation", GetType(KpiStoredProcedure)), _
     XmlElement("ClrImplementation", GetType(CLRCatalogImplementation))> _
    Public Item As Object

    Public KpiFormDefinition As KpiFormDefinition

    Public DetailedDescription As String

    <XmlAttribute()> _
    Public UIFolder As String

    <XmlAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="bb_dorvetec_commontypes")> _
    Public SecurityUIFolder As String

    <XmlAttribute()> _
    Public GoalType As KpiGoalType

    <XmlAttribute()> _
    Public ContextRecordType As String

    <XmlAttribute()> _
    Public ContextRecordIDParameter As String

    <XmlAttribute()> _
    Public DecimalPlaces As Byte

    ''' <summary>
    ''' XmlSerializer's Specified companion: DecimalPlaces is written only when this is True, and
    ''' reading sets it when the attribute was present.
    ''' </summary>
    <XmlIgnore()> _
    Public DecimalPlacesSpecified As Boolean

    <System.ComponentModel.DefaultValue(False), XmlAttribute()> _
    Public UseTimePrecision As Boolean

    <System.ComponentModel.DefaultValue(False), XmlAttribute()> _
    Public HasSiteFilter As Boolean

    <System.ComponentModel.DefaultValue(""), XmlAttribute()> _
    Public NameResourceKey As String

    <XmlAttribute(), System.ComponentModel.DefaultValue("")> _
    Public DescriptionResourceKey As String

    <Xml.Serialization.XmlIgnore()> _
    Public ReadOnly Property GoalDbType() As SqlDbType
        Get
            Return GetGoalDbType(GoalType)
        End Get
    End Property

    <Xml.Serialization.XmlIgnore> _
    Public ReadOnly Property SpImplementation() As KpiStoredProcedure
        Get
            Return TryCast(Item, KpiStoredProcedure)
        End Get
    End Property

    <Xml.Serialization.XmlIgnore> _
    Public ReadOnly Property ClrImplementation() As CLRCatalogImplementation
        Get
            Return TryCast(Item, CLRCatalogImplementation)
        End Get
    End Property

    <Xml.Serialization.XmlIgnore()> _
    Public ReadOnly Property ImplementationType() As KpiSpecImplementationType
        Get
            ' Anything that is not a stored procedure, including a missing Item, counts as Clr.
            If TypeOf Item Is KpiStoredProcedure Then
                Return KpiSpecImplementationType.Sp
            Else
                Return KpiSpecImplementationType.Clr
            End If
        End Get
    End Property

    <Xml.Serialization.XmlIgnore()> _
    Public Overrides ReadOnly Property HasCLRImplementation() As Boolean
        Get
            Return Me.ImplementationType = KpiSpecImplementationType.Clr
        End Get
    End Property

    <Xml.Serialization.XmlIgnore()> _
    Public ReadOnly Property GoalRetrievalType() As KpiGoalRetrievalType
        Get
            ' Dynamic only for a stored-procedure implementation that names a goal value
            ' procedure. A CLR implementation is always UserInput.
            If Not Me.SpImplementation Is Nothing AndAlso Not Me.SpImplementation.GoalValueProcedure Is Nothing Then
                Return KpiGoalRetrievalType.Dynamic
            Else
                Return KpiGoalRetrievalType.UserInput
            End If
        End Get
    End Property

    Public Shared Function CreateFromXml(ByVal xml As String) As KpiSpec
        Return CreateFromXml(xml, False)
    End Function

    Public Shared Function CreateFromXml(ByVal xml As String, ByVal validateSpec As Boolean) As KpiSpec
        Dim spec As KpiSpec = Common.CreateFromXML(Of KpiSpec)(xml, _schemaSet, validateSpec)
        ' The cross-field rules in Validate run only when validation is requested.
        If validateSpec Then
            spec.Validate()
        End If
        Return spec
    End Function

    Public Sub Validate()
        ' A currency field is allowed only on Money KPIs and must name a Guid field in the form
        ' metadata; otherwise an exception is thrown.
        If Me.KpiFormDefinition IsNot Nothing AndAlso Not String.IsNullOrEmpty(Me.KpiFormDefinition.CurrencyFieldID) Then
            If Me.GoalType <> KpiGoalType.Money Then
                Throw New Exception("The CurrencyField attribute on KpiFormDefinition can only appear on money KPIs")
            End If
            Dim targetField As FormField = Me.KpiFormDefinition.FormMetaData.GetFormFieldByID(Me.KpiFormDefinition.CurrencyFieldID)
            If targetField Is Nothing OrElse targetField.DataType <> FormFieldDataType.Guid Then
                Throw New Exception("The CurrencyField attribute on KpiFormDefinition must refer to a guid field.")
            End If
        End If

        ' Either resource key needs a ResourceFile. The constructor sets both keys to empty, so
        ' specs without these attributes pass the Length checks.
        If Me.NameResourceKey.Length > 0 OrElse Me.DescriptionResourceKey.Length > 0 Then
            If Me.ResourceFile Is Nothing Then
                Throw New Exception("A resourcekey has been specified but the ResourceFile element has not been defined for this kpi.")
            End If
        End If
    End Sub

    Public Shared Function GetGoalDbType(ByVal goalType As KpiGoalType) As SqlDbType
        Select Case goalType
            Case KpiGoalType.Money
                Return SqlDbType.Money
            Case KpiGoalType.Number
                Return SqlDbType.BigInt
            Case KpiGoalType.Percent
                Return SqlDbType.Decimal
            Case Else
                Return SqlDbType.BigInt ' should fallback gracefully
        End Select
    End Function

    ''' <summary>
    ''' Sets the same values that the DefaultValue attributes declare, so a spec deserialized
    ''' without these attributes matches what serialization would omit.
    ''' </summary>
    Public Sub New()
        Me.UseTimePrecision = False
        Me.HasSiteFilter = False
        Me.NameResourceKey = ""
        Me.DescriptionResourceKey = ""
    End Sub

End Class

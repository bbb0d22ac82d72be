' Defines the XML-serialized specification of a global change, implemented either by a CLR type or
' by a stored procedure whose CREATE SQL is carried inline. CreateFromXML deserializes the text.
' When validateSpec is True, it passes a shared schema set, built once in the shared constructor,
' and then runs Validate. Validate's one rule is that ExpectedDBExceptions may appear only for a
' stored-procedure implementation. ImplementationType decides the kind from the runtime type of
' Item, and HasCLRImplementation builds on it.
Imports System
Imports System.Xml.Serialization
Imports System.ComponentModel

''' <summary>
''' Defines the GlobalChangeSpec, the entity type
''' description for a global change. A global change is 
''' an entity type for invoking tasks on the server.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_globalchange"), _
 Serializable(), _
 System.Diagnostics.DebuggerStepThrough(), _
 System.Xml.Serialization.XmlRootAttribute(Namespace:="bb_dorvetec_globalchange", IsNullable:=False), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")> _
Public NotInheritable Class GlobalChangeSpec
    Inherits CatalogBase

    '--------------------------------------------------------------------------
    '   Current Schema version must be saved off here for validation.
    '   We load all referenced schemas into this schema set for validation.
    '--------------------------------------------------------------------------
    Private Shared ReadOnly _schemaSet As System.Xml.Schema.XmlSchemaSet

    Public ResourceFile As ComponentIdentifier

    ''' <summary>
    ''' Holds a CLRCatalogImplementation for a CLRGlobalChange element, or the raw SQL text as a
    ''' String for a CreateProcedureSQL element. In the SQL case, the procedure name lives
    ''' separately in SPName.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("CLRGlobalChange", GetType(CLRCatalogImplementation)), _
     System.Xml.Serialization.XmlElementAttribute("CreateProcedureSQL", GetType(String))> _
    Public Item As Object

    ''' <summary>
    ''' Valid only alongside an SP implementation, as Validate enforces.
    ''' </summary>
    Public ExpectedDBExceptions As ExpectedDBExceptions

    Public ParametersFormMetaData As ParametersFormMetaDataType

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public SPName As String

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public DisplayName As String

    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute("")> _
    Public DisplayNameResourceKey As String

    ''' <summary>
    ''' Read and written as the Description attribute. Code must use the field name Description1.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute("Description")> _
    Public Description1 As String

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public GlobalChangeFolder As String

    <System.Xml.Serialization.XmlAttributeAttribute(), _
     System.ComponentModel.DefaultValueAttribute("")> _
    Public GlobalChangeFolderResourceKey As String

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public LookaheadFunctionName As String

    Shared Sub New()
        _schemaSet = Common.CreateSchemaSet("GlobalChangeSpec.xsd", "CommonTypes.xsd", "microsoft.wsdl.types.xsd")
    End Sub

    Public Shared Function CreateFromXML(ByVal xml As String, ByVal validateSpec As Boolean) As GlobalChangeSpec
        If Not validateSpec Then
            Return Common.CreateFromXML(Of GlobalChangeSpec)(xml)
        End If

        Dim spec As GlobalChangeSpec
        spec = Common.CreateFromXML(Of GlobalChangeSpec)(xml, _schemaSet)
        Validate(spec)
        Return spec
    End Function

    Public Shared Sub Validate(ByVal globalChangeSpec As GlobalChangeSpec)
        If Not globalChangeSpec.ExpectedDBExceptions Is Nothing Then
            ' Any Item other than a CLRCatalogImplementation, including a String or Nothing,
            ' counts as SP. So this throws only when a CLR change also lists ExpectedDBExceptions.
            If globalChangeSpec.ImplementationType <> CatalogImplementationType.SP Then
                Throw New Exception("The <ExpectedDBExceptions> element is only valid for SP implementations.")
            End If
        End If
    End Sub

    Public ReadOnly Property ImplementationType() As CatalogImplementationType
        Get
            Dim impl As CatalogImplementationType
            ' The type test is the only discriminator, so a String Item yields SP.
            If TypeOf Item Is CLRCatalogImplementation Then
                impl = CatalogImplementationType.CLR
            Else
                impl = CatalogImplementationType.SP
            End If
            Return impl
        End Get
    End Property

    '   A convenience property to test whether this catalog implmentaiton
    '   has a clr implementation.
    <XmlIgnoreAttribute()> _
    Public Overrides ReadOnly Property HasCLRImplementation() As Boolean
        Get
            Return ImplementationType = CatalogImplementationType.CLR
        End Get
    End Property

    ''' <summary>
    ''' Matches the DefaultValue("") attributes, because a missing attribute is never assigned
    ''' during deserialization.
    ''' </summary>
    Public Sub New()
        ' Set the initial value to DisplayNameResourceKey to "".
        Me.DisplayNameResourceKey = ""

        ' Set the initial value to GlobalChangeFolderResourceKey to "".
        Me.GlobalChangeFolderResourceKey = ""
    End Sub
End Class

' Describes a smart field definition: the SQL that creates its procedure and the procedure name,
' its data and record types, display text, folder, site filter and currency settings, plus
' optional form metadata. CreateFromXML deserializes through Common. When asked to validate, it
' uses the type's cached schema set and then calls Validate, which adds no rules of its own.
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports System.CodeDom.Compiler
Imports System.Diagnostics
Imports System.Xml.Schema

'''<remarks/>
<GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 SerializableAttribute(), _
 DebuggerStepThroughAttribute(), _
 XmlRootAttribute(Namespace:="bb_dorvetec_smartfield", IsNullable:=False), _
 XmlTypeAttribute(Namespace:="bb_dorvetec_smartfield"), _
 DesignerCategoryAttribute("code") > _
  Public NotInheritable Class SmartFieldSpec
    Inherits CatalogBase

    ''' <summary>
    ''' Built once for the type from the smart field, common types and WSDL types schemas. Only the
    ''' validating branch of CreateFromXML uses it.
    ''' </summary>
    Private Shared ReadOnly _schemaSet As XmlSchemaSet = Common.CreateSchemaSet("SmartFieldSpec.xsd", _
                                                                                "CommonTypes.xsd", _
                                                                                "microsoft.wsdl.types.xsd")

    Public ResourceFile As ComponentIdentifier

    ''' <summary>
    ''' Written as a child element, whereas SPName below is an attribute.
    ''' </summary>
    Public CreateProcedureSQL As String

    <XmlElementAttribute(Namespace:="bb_dorvetec_commontypes")> _
    Public FormMetaData As FormMetaData

    <XmlAttributeAttribute()> _
    Public SPName As String

    <XmlAttributeAttribute()> _
    Public DataType As SmartFieldSpecDataType

    <XmlAttributeAttribute()> _
    Public RecordType As String

    <XmlAttributeAttribute()> _
    Public DisplayName As String

    ''' <summary>
    ''' The member name differs from the XML attribute name, which is Description.
    ''' </summary>
    <XmlAttributeAttribute("Description")> _
    Public Description1 As String

    <XmlAttributeAttribute()> _
    Public SmartFieldFolder As String

    <XmlAttributeAttribute()> _
    Public ValueRecordType As String

    ''' <summary>
    ''' The constructor sets both Boolean defaults to False, matching their DefaultValue attributes,
    ''' so omitted attributes read back as False.
    ''' </summary>
    <DefaultValueAttribute(False), _
     XmlAttributeAttribute()> _
    Public HasSiteFilter As Boolean

    <XmlAttributeAttribute()> _
    Public CurrencyFieldID As String

    <DefaultValueAttribute(False), _
     XmlAttributeAttribute()> _
    Public BypassProcessorUpdate As Boolean

    Public Sub New()
        Me.HasSiteFilter = False
        Me.BypassProcessorUpdate = False
    End Sub

    ''' <summary>
    ''' Creates the SmartFieldSpec instance from the provided XML.
    ''' </summary>
    ''' <param name="xml">The XML representation of the SmartFieldSpec.</param>
    ''' <param name="validateSpec">Flag to determine if spec must be checked against XSD.</param>
    ''' <returns>An instance of the SmartFieldSpec class.</returns>
    ''' <remarks></remarks>
Public Overloads Shared Function CreateFromXML(ByVal xml As String, ByVal validateSpec As Boolean) As SmartFieldSpec
        ' Without validation, the XML is only deserialized and no schema set is used.
        If validateSpec = False Then
            Return Common.CreateFromXML(Of SmartFieldSpec)(xml)
        Else
            Dim spec As SmartFieldSpec = Common.CreateFromXML(Of SmartFieldSpec)(xml, _schemaSet)
            SmartFieldSpec.Validate(spec)
            Return spec
        End If
    End Function

    ''' <summary>
    ''' Validates the SmartField spec.
    ''' </summary>
    ''' <param name="smartFieldSpec">The SmartField spec.</param>
    ''' <remarks></remarks>
    Public Shared Sub Validate(ByVal smartFieldSpec As SmartFieldSpec)
    End Sub

End Class

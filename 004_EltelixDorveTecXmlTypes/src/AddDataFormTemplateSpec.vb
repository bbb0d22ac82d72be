<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_adddataformtemplate"),  _
 System.Xml.Serialization.XmlRootAttribute([Namespace]:="bb_dorvetec_adddataformtemplate", IsNullable:=False)>  _
Public Class AddDataFormTemplateSpec
    Inherits CatalogBase

    Private Shared ReadOnly _schemaSet As System.Xml.Schema.XmlSchemaSet = Common.CreateSchemaSet("AddDataFormTemplateSpec.xsd", "CommonTypes.xsd", "PageDefinitionSpec.xsd", "microsoft.wsdl.types.xsd")

    <System.Xml.Serialization.XmlElementAttribute()> _
    Public ResourceFile As ComponentIdentifier

    ''' <summary>
    ''' A choice: CLRDataForm maps to CLRCatalogImplementation and SPDataForm maps to
    ''' SPAddDataForm. In ViewDataFormTemplateSpec the same SPDataForm name maps to
    ''' SPCatalogImplementation instead, so the element name alone does not identify the type
    ''' across specs.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("CLRDataForm", GetType(CLRCatalogImplementation)), _
    System.Xml.Serialization.XmlElementAttribute("SPDataForm", GetType(SPAddDataForm))> _
    Public Item As Object

    <System.Xml.Serialization.XmlElementAttribute()> _
    Public Context As ContextInformation

    ''' <summary>
    ''' FormMetaData, DataFormExtension and DataFormPostAction are qualified in
    ''' bb_dorvetec_commontypes, and AlterExistingPages in bb_dorvetec_pagedefinition. Each namespace
    ''' must match the incoming XML exactly.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute([Namespace]:="bb_dorvetec_commontypes")> _
    Public FormMetaData As FormMetaData

    <System.Xml.Serialization.XmlElementAttribute()> _
    Public DuplicateRecordCheck As AddFormDuplicateRecordCheckType

    <System.Xml.Serialization.XmlElementAttribute([Namespace]:="bb_dorvetec_pagedefinition")> _
    Public AlterExistingPages As AlterExistingPagesDescriptor

    <System.Xml.Serialization.XmlElementAttribute([Namespace]:="bb_dorvetec_commontypes")> _
    Public DataFormExtension As DataFormExtension

    <System.Xml.Serialization.XmlElementAttribute([Namespace]:="bb_dorvetec_commontypes")> _
    Public DataFormPostAction As ComponentIdentifier

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public RecordSecurityIDField As String

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public RecordSecurityRecordType As String

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public RecordType As String

    ''' <summary>
    ''' Guid is a value type with no declared default here, so this attribute is written on
    ''' every serialization.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public DataFormInstanceID As System.Guid

    ''' <summary>
    ''' This is the only attribute qualified with a namespace, bb_dorvetec_commontypes. The others
    ''' are unqualified. Input must carry the same qualified name or the value is not read.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="bb_dorvetec_commontypes")> _
    Public SecurityUIFolder As String

    <System.Xml.Serialization.XmlAttributeAttribute(), _
    System.ComponentModel.DefaultValueAttribute(true)> _
    Public SecurityUIDisplayFeature As Boolean = true

    <System.Xml.Serialization.XmlAttributeAttribute(), _
    System.ComponentModel.DefaultValueAttribute("")> _
    Public HelpKey As String = ""

    <System.Xml.Serialization.XmlAttributeAttribute(), _
    System.ComponentModel.DefaultValueAttribute(false)> _
    Public BPSecurityContextIDIsParameterSetID As Boolean = false

    <System.Xml.Serialization.XmlAttributeAttribute(), _
    System.ComponentModel.DefaultValueAttribute("")> _
    Public FormHeader As String = ""

    <System.Xml.Serialization.XmlAttributeAttribute(), _
    System.ComponentModel.DefaultValueAttribute("")> _
    Public FormHeaderResourceKey As String = ""

    <System.Xml.Serialization.XmlAttributeAttribute(), _
    System.ComponentModel.DefaultValueAttribute(false)> _
    Public NoSecurityRequired As Boolean = false

    <System.Xml.Serialization.XmlAttributeAttribute(), _
    System.ComponentModel.DefaultValueAttribute("")> _
    Public NameUIOverride As String = ""

    ''' <summary>
    ''' With bValidate the XML is checked against AddDataFormTemplateSpec.xsd while it is read; without it, it is only deserialized.
    ''' </summary>
    Public Shared Function CreateFromXML(ByVal xml As String, ByVal bValidate As Boolean) As AddDataFormTemplateSpec
        Return Common.CreateFromXML(Of AddDataFormTemplateSpec)(xml, _schemaSet, bValidate)
    End Function
End Class

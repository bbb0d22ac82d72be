'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_businessprocess"),  _
 System.Xml.Serialization.XmlRootAttribute([Namespace]:="bb_dorvetec_businessprocess", IsNullable:=False),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class BusinessProcessSpec
    Inherits CatalogBase

    ''' <summary>
    ''' Built once, when the class is first used, and shared by every CreateFromXML call.
    ''' BusinessProcessSpec.xsd is paired with CommonTypes.xsd because the FormMetaData element and
    ''' the qualified SecurityUIFolder attribute belong to bb_dorvetec_commontypes.
    ''' microsoft.wsdl.types.xsd is added, as in the other specs. An exception thrown by
    ''' CreateSchemaSet here surfaces as a TypeInitializationException on the first use of the
    ''' class.
    ''' </summary>
    Private Shared ReadOnly _schemaSet As System.Xml.Schema.XmlSchemaSet = Common.CreateSchemaSet("BusinessProcessSpec.xsd", "CommonTypes.xsd", "microsoft.wsdl.types.xsd")

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute()> _
    Public ProcessorComponent As CLRCatalogImplementation

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute([Namespace]:="bb_dorvetec_commontypes")> _
    Public FormMetaData As FormMetaData

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute()> _
    Public BusinessProcessOutputHeader As BusinessProcessOutputHeader

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public RecordType As String

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ParameterTableName As String

    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute(false), _
    System.Xml.Serialization.XmlAttributeAttribute()> _
    Public AllowSimultaneousExecution As Boolean = false

    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute(false), _
    System.Xml.Serialization.XmlAttributeAttribute()> _
    Public GeneratesOutput As Boolean = false

    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute(false), _
    System.Xml.Serialization.XmlAttributeAttribute()> _
    Public AllowOutputTableRemoval As Boolean = false

    '''<remarks/>
    <System.ComponentModel.DefaultValueAttribute("NAME"), _
    System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ParameterLabelField As String = "NAME"

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public LookaheadFunctionName As String

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="bb_dorvetec_commontypes")> _
    Public SecurityUIFolder As String

    ''' <summary>
    ''' With bValidate the XML is checked against BusinessProcessSpec.xsd while it is read; without it, it is only deserialized.
    ''' </summary>
    Public Shared Function CreateFromXML(ByVal xml As String, ByVal bValidate As Boolean) As BusinessProcessSpec
        ' The type argument and this class's own _schemaSet must name the same spec, so copying
        ' this line into another spec means changing both. Attributes absent from the input keep
        ' their field initializers. For example, a document without ParameterLabelField reads back
        ' as "NAME", and AllowSimultaneousExecution, GeneratesOutput and AllowOutputTableRemoval
        ' read back as False.
        Return Common.CreateFromXML(Of BusinessProcessSpec)(xml, _schemaSet, bValidate)
    End Function
End Class

''' <summary>
''' Describes, for XmlSerializer, the output of a search list in bb_dorvetec_searchlist.
''' SearchListOutputType holds an array of SearchListOutputFieldType entries plus its key settings,
''' and SearchListLookupView pairs view SQL with one such output. An attribute with a DefaultValue
''' is left out on writing when it equals its initializer, and takes the initializer when it is
''' absent on reading.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_searchlist")>  _
Public Class SearchListOutputType

    <System.Xml.Serialization.XmlArrayAttribute(), _
    System.Xml.Serialization.XmlArrayItemAttribute("OutputField", IsNullable:=false)> _
    Public OutputFields As SearchListOutputFieldType()

    ''' <summary>
    ''' Because of the default, an absent PrimaryKeyField reads as "ID", and a value of "ID" is not
    ''' written back. Any other name, such as "RecordID", is written out.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
    System.ComponentModel.DefaultValueAttribute("ID")> _
    Public PrimaryKeyField As String = "ID"

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public TranslationField As String
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_searchlist")>  _
Public Class SearchListOutputFieldType

    <System.Xml.Serialization.XmlElementAttribute()> _
    Public CurrencyField As CurrencyField

    ''' <summary>
    ''' InstalledProductList belongs to bb_dorvetec_commontypes, not bb_dorvetec_searchlist.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute([Namespace]:="bb_dorvetec_commontypes")> _
    Public InstalledProductList As InstalledProductsType

    <System.Xml.Serialization.XmlElementAttribute()> _
    Public OutputFieldHiddenCondition As HiddenCondition

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public FieldID As String

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Caption As String

    <System.Xml.Serialization.XmlAttributeAttribute(), _
    System.ComponentModel.DefaultValueAttribute(false)> _
    Public IsHidden As Boolean = false

    ''' <summary>
    ''' DataType has no DefaultValue, so it is written on every serialization, and an absent
    ''' attribute leaves the enum's default value.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public DataType As FormFieldDataType

    <System.Xml.Serialization.XmlAttributeAttribute(), _
    System.ComponentModel.DefaultValueAttribute("")> _
    Public CaptionResourceKey As String = ""

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public DisplaySequence As Integer

    ''' <summary>
    ''' Set DisplaySequenceSpecified to True to emit DisplaySequence; while it is False, a
    ''' DisplaySequence of 3 is dropped on writing. Reading sets the flag only when the attribute is
    ''' present, which tells a missing sequence from an explicit 0.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public DisplaySequenceSpecified As Boolean

    <System.Xml.Serialization.XmlAttributeAttribute(), _
    System.ComponentModel.DefaultValueAttribute(false)> _
    Public DisplayDateAsDateTime As Boolean = false

    <System.Xml.Serialization.XmlAttributeAttribute(), _
    System.ComponentModel.DefaultValueAttribute("")> _
    Public Format As String = ""
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_searchlist")>  _
Public Class SearchListLookupView

    ''' <summary>
    ''' ViewSQL is a child element, so its text keeps line breaks that an attribute value would
    ''' normalize.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute()> _
    Public ViewSQL As String

    <System.Xml.Serialization.XmlElementAttribute()> _
    Public Output As SearchListOutputType

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public ViewName As String

    <System.Xml.Serialization.XmlAttributeAttribute(), _
    System.ComponentModel.DefaultValueAttribute(false)> _
    Public IsExternalView As Boolean = false
End Class

' Maps an attribute record type, by GUID, to a batch attribute record type name, together with a
' mapping function name and two currency field IDs. All six members are attributes in
' bb_dorvetec_batchtype.
Imports System.Xml.Serialization

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_batchtype"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class BatchAttributeRecordTypeMap

    ''' <summary>
    ''' Both Guid attributes are value types and always appear in the written XML.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public ID As System.Guid

    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public AttributeRecordTypeID As System.Guid

    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public BatchAttributeRecordType As String

    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public MappingFunction As String

    <System.Xml.Serialization.XmlAttributeAttribute()>  _
   Public TransactionCurrencyFieldID As String

    <System.Xml.Serialization.XmlAttributeAttribute()>  _
   Public BaseCurrencyFieldID As String
End Class

' Lists the form fields of a record operation.
Imports System.Xml.Serialization

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_recordoperation"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class RecordOperationParameters

    ''' <summary>
    ''' Items are FormField elements in bb_dorvetec_commontypes, inside a FormFields wrapper in this
    ''' type's own namespace; null items are skipped.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute(Namespace:="bb_dorvetec_commontypes", IsNullable:=false)>  _
    Public FormFields() As FormField
End Class

' An ID and value pair in bb_dorvetec_flashdash, both written as child elements rather than
' attributes, since neither field carries an attribute marker.
Imports System.Xml.Serialization

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_flashdash"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class FlashDashSpecDataListParameter

    Public ID As String

    Public Value As String
End Class

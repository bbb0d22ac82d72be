' A batch validation message as two attributes, the literal text and a resource key; unset strings
' are left out of the XML, and the type does no lookup or checks itself.
Imports System.Xml.Serialization

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_batchtype"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class BatchValidationError

    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public MessageText As String

    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public MessageTextResourceKey As String

End Class

' Adds an EditLoadField attribute to the load, save and data form members inherited from
' EditRowExtension, whose XmlInclude lets this type replace the base in XML.
Imports System.Xml.Serialization

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_batchtypeextension"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class CommitEditRowExtension
    Inherits EditRowExtension
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public EditLoadField As String
End Class

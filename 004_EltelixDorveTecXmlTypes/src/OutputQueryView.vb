' One output query view: a meta tag attribute and the names of the fields it outputs.
Imports System.Xml.Serialization

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_businessprocess"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class OutputQueryView

    ''' <summary>
    ''' Serialized as a FieldList element containing one Field element per name; null entries are
    ''' dropped.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("Field", IsNullable:=false)>  _
    Public FieldList() As String

    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public OutputViewMetaTag As String
End Class

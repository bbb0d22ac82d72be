' Names one child table through a single Name attribute in bb_dorvetec_configurationdata;
' ChildTableListType repeats it as ChildTable elements.
Imports System.Xml.Serialization

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_configurationdata"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class ChildTableType

    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Name As String

End Class

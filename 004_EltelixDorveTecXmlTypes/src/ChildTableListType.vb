' A list of child tables in bb_dorvetec_configurationdata.
Imports System.Xml.Serialization

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_configurationdata"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class ChildTableListType

    ''' <summary>
    ''' XmlElement flattens the array: each ChildTableType is its own ChildTable element directly
    ''' under the list, with no wrapper element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("ChildTable")> _
    Public ChildTable() As ChildTableType
End Class

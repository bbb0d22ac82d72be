' Root element in bb_dorvetec_businessprocess that lists output query views; IsNullable false
' means the root is never written as nil.
Imports System.Xml.Serialization

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_businessprocess"),  _
 System.Xml.Serialization.XmlRootAttribute(Namespace:="bb_dorvetec_businessprocess", IsNullable:=false),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class BusinessProcessOutputHeader

    ''' <summary>
    ''' Written as an OutputQueryViewList wrapper with one OutputQueryView child per item; null
    ''' items are skipped.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
    Public OutputQueryViewList() As OutputQueryView
End Class

' Procedure SQL as a CreateProcedureSql child element and its name as the SpName attribute; this
' has the same shape as the KPI procedure descriptors, but in bb_dorvetec_mergetask.
Imports System.Xml.Serialization

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_mergetask"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class MergeTaskStoredProcedure

    Public CreateProcedureSql As String

    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public SpName As String
End Class

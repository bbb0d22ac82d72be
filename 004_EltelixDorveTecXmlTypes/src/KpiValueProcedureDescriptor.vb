' Like GoalValueProcedureDescriptor, carries procedure SQL as a child element and SpName as an
' attribute, but it also holds its own IDSetExtensibility list of IDSetJoin elements.
Imports System.Xml.Serialization

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_kpi"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class KpiValueProcedureDescriptor

    <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
    Public IDSetExtensibility() As IDSetJoin

    Public CreateProcedureSql As String

    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public SpName As String
End Class

' Pairs SQL text, written as a CreateProcedureSql child element, with a procedure name in the
' SpName attribute; KpiStoredProcedure holds it as GoalValueProcedure.
Imports System.Xml.Serialization

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_kpi"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class GoalValueProcedureDescriptor

    Public CreateProcedureSql As String

    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public SpName As String
End Class

' Groups ID set joins with the KPI value and goal value procedure descriptors.
Imports System.Xml.Serialization

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_kpi"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class KpiStoredProcedure

    ''' <summary>
    ''' Written as an IDSetExtensibility wrapper with one IDSetJoin element per entry;
    ''' KpiValueProcedureDescriptor keeps its own separate list of the same shape.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
    Public IDSetExtensibility() As IDSetJoin

    Public KpiValueProcedure As KpiValueProcedureDescriptor

    Public GoalValueProcedure As GoalValueProcedureDescriptor
End Class

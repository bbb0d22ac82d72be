' Root element in bb_dorvetec_kpi that holds form metadata and a currency field ID.
Imports System.Xml.Serialization

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_kpi"),  _
 System.Xml.Serialization.XmlRootAttribute(Namespace:="bb_dorvetec_kpi", IsNullable:=false),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class KpiFormDefinition

    ''' <summary>
    ''' The FormMetaData element is qualified with bb_dorvetec_commontypes, not the kpi namespace of
    ''' its parent.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("FormMetaData", Namespace:="bb_dorvetec_commontypes")>  _
    Public FormMetaData As FormMetaData

    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public CurrencyFieldID As String
End Class

Option Strict Off
Option Explicit On


<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_featuremanifest")>  _
Public Class Feature
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public CatalogAssembly As String
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Spec As String
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public UIFolder As String
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public DocFile As String
    
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="date"),  _
     System.ComponentModel.DefaultValueAttribute(GetType(Date), "1900-01-01")>  _
    Public DateAdded As Date
End Class

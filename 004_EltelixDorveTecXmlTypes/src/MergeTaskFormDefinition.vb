' Root element in bb_dorvetec_mergetask that only wraps form metadata.
Imports System.Xml.Serialization

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_mergetask"),  _
 System.Xml.Serialization.XmlRootAttribute(Namespace:="bb_dorvetec_mergetask", IsNullable:=false),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class MergeTaskFormDefinition

    ''' <summary>
    ''' The name and namespace come from XmlElement, so the child is FormMetaData in
    ''' bb_dorvetec_commontypes rather than in the mergetask namespace.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("FormMetaData", Namespace:="bb_dorvetec_commontypes")>  _
    Public FormMetaData As FormMetaData
End Class

Option Strict On
Option Explicit On

Imports System
Imports System.Xml.Serialization


<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_workflow_inbox"),  _
 System.Xml.Serialization.XmlRootAttribute(Namespace:="bb_dorvetec_workflow_inbox", IsNullable:=false)>  _
Partial Public Class WorkflowInboxSpec
    Inherits CatalogBase
    
End Class

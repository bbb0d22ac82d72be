' Carries a data form instance GUID and MetaTags, both as child elements rather than attributes,
' in the bb_dorvetec_workflow namespace.
Imports System.Xml.Serialization

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_workflow"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class WorkflowStartInputsFormDescriptor

    Public DataFormInstanceID As System.Guid

    Public MetaTags As MetaTags
End Class

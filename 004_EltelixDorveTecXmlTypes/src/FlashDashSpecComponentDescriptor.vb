' Carries one ComponentIdentifier as a ComponentID child element in bb_dorvetec_flashdash, with no
' attributes or logic.
Imports System.Xml.Serialization

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_flashdash"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class FlashDashSpecComponentDescriptor

    Public ComponentID As ComponentIdentifier
End Class

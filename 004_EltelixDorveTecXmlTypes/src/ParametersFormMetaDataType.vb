' Wraps form metadata for bb_dorvetec_globalchange, with the FormMetaData child itself qualified
' by bb_dorvetec_commontypes; the shape matches ExportParametersFormMetaDataType in another
' namespace.
Imports System.Xml.Serialization

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_globalchange"), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 System.SerializableAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Diagnostics.DebuggerStepThroughAttribute()> _
Public Class ParametersFormMetaDataType

    <System.Xml.Serialization.XmlElementAttribute("FormMetaData", Namespace:="bb_dorvetec_commontypes")> _
    Public FormMetaData As FormMetaData
End Class

' Holds an SPCatalogImplementation as a LoadImplementation child element in bb_dorvetec_mapentity,
' with no other members.
Imports System.Xml.Serialization

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_mapentity"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class SPMapEntity

    Public LoadImplementation As SPCatalogImplementation

End Class

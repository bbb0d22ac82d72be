' Identifies a catalog item by GUID for a batch row, written as a CatalogItemID attribute that
' always appears because Guid can't be null; CommitRowSpecs uses it as its add template.
Imports System.Xml.Serialization

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_batchtype"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class BatchRowSpec

    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public CatalogItemID As System.Guid

End Class

' Names a catalog item by GUID plus an EditLoadField attribute; compared with BatchRowSpec it adds
' only that field, and CommitRowSpecs uses it for its edit template.
Imports System.Xml.Serialization

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_batchtype"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class BatchEditRowSpec

    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public CatalogItemID As System.Guid

    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public EditLoadField As String

End Class

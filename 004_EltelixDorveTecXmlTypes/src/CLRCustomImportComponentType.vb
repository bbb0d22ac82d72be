' Wraps a CLRCatalogImplementation as a CLRCustomImportComponent child element in
' bb_dorvetec_configurationdata; a null value writes no element.
Imports System.Xml.Serialization

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_configurationdata"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class CLRCustomImportComponentType

    Public CLRCustomImportComponent As CLRCatalogImplementation
End Class

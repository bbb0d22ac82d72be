' Wraps a CLRCatalogImplementation as a CLRRecordOperation child element in
' bb_dorvetec_recordoperation; the class adds no other data or logic.
Imports System.Xml.Serialization

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_recordoperation"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class CLRRecordOperationImplementation

    Public CLRRecordOperation As CLRCatalogImplementation
End Class

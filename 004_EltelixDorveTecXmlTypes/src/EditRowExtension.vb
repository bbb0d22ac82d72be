' Edit-row settings of a batch type extension: load and save implementations as child elements and
' the data form template and instance GUIDs as attributes. Unlike AddRowExtension, it also carries
' a load implementation.
Imports System.Xml.Serialization

''' <summary>
''' XmlInclude lets a CommitEditRowExtension appear wherever this base is declared, marked with
''' xsi:type.
''' </summary>
<System.Xml.Serialization.XmlIncludeAttribute(GetType(CommitEditRowExtension)),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_batchtypeextension"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class EditRowExtension
    
    Public LoadImplementation As SPCatalogImplementation
    
    Public SaveImplementation As SPUpdateDataForm
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public DataFormTemplateID As System.Guid
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public DataFormInstanceID As System.Guid
End Class

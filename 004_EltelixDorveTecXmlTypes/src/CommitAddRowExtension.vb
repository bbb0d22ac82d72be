' Extends AddRowExtension with a context record type and a record ID parameter name as attributes;
' the inherited save implementation and GUIDs come along, and AddRowExtension's XmlInclude lets
' this type stand in where the base is declared.
Imports System.Xml.Serialization

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_batchtypeextension"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class CommitAddRowExtension
    Inherits AddRowExtension
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public ContextRecordType As String
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public RecordIDParameter As String
End Class

' Describes a batch form entry view: a ModelComponent child element, a list of review field names,
' and a NextCaption text with its resource key as attributes.
Imports System.Xml.Serialization

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_batchtype"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class BatchFormEntryView

    Public ModelComponent As ComponentIdentifier

    ''' <summary>
    ''' Serialized as a ReviewFields element wrapping one Field element per name.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("Field", IsNullable:=false)>  _
    Public ReviewFields() As String

    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public NextCaption As String

    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public NextCaptionResourceKey As String
End Class

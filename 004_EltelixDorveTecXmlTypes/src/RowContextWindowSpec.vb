' Describes a context window for a batch row: captions and menu captions with resource keys, view
' and edit data form GUIDs, context field IDs, an image key, a dock location, a record type and a
' page GUID. Every member is an attribute; Guid members are always written, and members with a
' DefaultValue are left out while they still equal their initializer.
Imports System.Xml.Serialization
Imports System.ComponentModel

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_batchtype"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 System.SerializableAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class RowContextWindowSpec

    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Caption As String

    <System.Xml.Serialization.XmlAttributeAttribute(), _
    DefaultValueAttribute("")>  _
    Public CaptionResourceKey As String = ""

    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public ViewDataFormTemplateID As System.Guid

    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public EditDataFormTemplateID As System.Guid

    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public ContextFieldID As String

    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public ImageKey As String

    ''' <summary>
    ''' Bottom is both the initializer and the DefaultValue, so only another DockLocationType value
    ''' shows up in the XML.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     DefaultValueAttribute(DockLocationType.Bottom)>  _
    Public DockLocation As DockLocationType = DockLocationType.Bottom

    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public RecordType As String

    ''' <summary>
    ''' PageID has no Specified companion, so unlike ReportSpecID in BatchReportInfo it's always
    ''' written.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public PageID As System.Guid

    <System.Xml.Serialization.XmlAttributeAttribute(), _
     DefaultValueAttribute("")>  _
    Public MenuCaption As String = ""

    <System.Xml.Serialization.XmlAttributeAttribute(), _
     DefaultValueAttribute("")>  _
    Public MenuCaptionResourceKey As String = ""

    ''' <summary>
    ''' PageContextFieldID is separate from ContextFieldID; this class doesn't link or check the
    ''' two.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(), _
     DefaultValueAttribute("")>  _
    Public PageContextFieldID As String = ""
End Class

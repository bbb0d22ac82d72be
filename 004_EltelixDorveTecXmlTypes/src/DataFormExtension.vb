' Describes one data form instance rendered as an extension. Its XmlRoot lets it be serialized on
' its own as a DataFormExtension root element in bb_dorvetec_commontypes.
Option Strict On
Option Explicit On

Imports System.Xml.Serialization
Imports System.ComponentModel


''' <summary>
''' RenderStyle is omitted when it is Tab and reads back as Tab when absent. DataFormInstanceID has
''' no DefaultValue and is always written.
''' </summary>
<Serializable(), _
 XmlType(Namespace:="bb_dorvetec_commontypes"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 XmlRoot(Namespace:="bb_dorvetec_commontypes", IsNullable:=False)> _
Public Class DataFormExtension

    ''' <remarks/>
    <XmlAttribute()> _
    Public DataFormInstanceID As Guid

    ''' <remarks/>
    <XmlAttribute()> _
    <DefaultValue(DataFormExtensionRenderStyle.Tab)> _
    Public RenderStyle As DataFormExtensionRenderStyle = DataFormExtensionRenderStyle.Tab


    ''' <remarks/>
    <XmlAttribute()> _
    Public TabCaption As String

    '''<remarks/>
    <XmlAttribute(), DefaultValue("")> _
    Public TabCaptionResourceKey As String = ""

End Class

' Serializable "more" link for a widget: a ShowPage action element plus Caption,
' CaptionResourceKey and AlwaysVisible attributes.
#Region " Imports "

Imports System
Imports System.Xml
Imports System.Xml.Serialization
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Diagnostics

#End Region

''' <summary>
''' Represents a MoreLink object.
''' </summary>
<DebuggerStepThrough(),
 CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),
 SerializableAttribute(),
 DesignerCategoryAttribute("code"),
 XmlTypeAttribute(Namespace:="bb_dorvetec_uiwidget")>
Public Class UIWidgetMoreLink

#Region " Public variables "

  <XmlElement("ShowPage")>
  Public Item As UIWidgetMoreLinkShowPageActionDescriptor

  ''' <summary>
  ''' The empty-string DefaultValue matches the initializer, so XmlSerializer omits an empty
  ''' Caption, and a missing attribute leaves it empty rather than Nothing.
  ''' </summary>
  <XmlAttribute(), DefaultValue("")>
  Public Caption As String = ""

  <XmlAttribute(), DefaultValue("")>
  Public CaptionResourceKey As String = ""

  <XmlAttribute(), DefaultValue(False)>
  Public AlwaysVisible As Boolean = False

#End Region

#Region " Public properties "

  ''' <summary>
  ''' Returns ShowPage unconditionally, since Item maps only the ShowPage element.
  ''' </summary>
  <XmlIgnore()>
  Public ReadOnly Property LinkType As UIWidgetMoreLinkType
    Get
      Return UIWidgetMoreLinkType.ShowPage
    End Get
  End Property

  <XmlIgnore()>
  Public ReadOnly Property ShowPageAction As UIWidgetMoreLinkShowPageActionDescriptor
    Get
      Return Item
    End Get
  End Property

#End Region

End Class

' Serializable data-form link action whose only XML element choice is ShowPage, with LinkFieldID
' as an attribute, read back through XmlIgnore'd typed properties.
#Region " Imports "

Imports System
Imports System.Xml
Imports System.Xml.Serialization
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Diagnostics

#End Region

<DebuggerStepThrough(), _
 CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 SerializableAttribute(), _
 DesignerCategoryAttribute("code"), _
 XmlTypeAttribute(Namespace:="bb_dorvetec_uiwidget")> _
Public Class UIWidgetDataFormLinkAction

#Region " Public variables "

  <XmlElement("ShowPage")> _
  Public Item As UIWidgetMoreLinkShowPageActionDescriptor

  <XmlAttribute()> _
  Public LinkFieldID As String

#End Region

#Region " Public Properties "

  ''' <summary>
  ''' Fixed at ShowPage because Item can only be read from a ShowPage element; it gives ShowPage
  ''' even when Item is Nothing.
  ''' </summary>
  <XmlIgnore()> _
  Public ReadOnly Property LinkType() As UIWidgetMoreLinkType
    Get
      Return UIWidgetMoreLinkType.ShowPage
    End Get
  End Property

  <XmlIgnore()> _
  Public ReadOnly Property ShowPageAction() As UIWidgetMoreLinkShowPageActionDescriptor
    Get
      Return Item
    End Get
  End Property

#End Region

End Class

' Describes a data-list action that XmlSerializer maps to a ShowPage element plus LinkFieldID and
' EnabledFieldID attributes.
#Region " Imports "

Imports System
Imports System.Xml.Serialization
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Diagnostics

#End Region

<Serializable(), _
 DebuggerStepThrough(), _
 CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 XmlType(Namespace:="bb_dorvetec_uiwidget"), _
 DesignerCategory("code")> _
  Public Class UIWidgetDataListActionType

#Region " Public variables "

  <XmlElement("ShowPage")> _
      Public Item As UIWidgetDataListShowPageActionDescriptor

  <XmlAttribute()> _
  Public LinkFieldID As String

  <XmlAttribute()> _
  Public EnabledFieldID As String

#End Region

#Region " Public properties "

  ''' <summary>
  ''' Always ShowPage: Item is typed to the ShowPage descriptor and no other element is mapped, so
  ''' this holds even when Item is Nothing.
  ''' </summary>
  <XmlIgnore()> _
      Public ReadOnly Property ActionType() As UIWidgetDataListActionDescriptorType
    Get
      Return UIWidgetDataListActionDescriptorType.ShowPage
    End Get
  End Property

  ''' <summary>
  ''' Returns the same object as Item under its role name; XmlIgnore keeps it from being written a
  ''' second time.
  ''' </summary>
  <XmlIgnore()> _
      Public ReadOnly Property ShowPageAction() As UIWidgetDataListShowPageActionDescriptor
    Get
      Return Item
    End Get
  End Property

#End Region

End Class

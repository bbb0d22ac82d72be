' XML shape for how a data list is drawn. Item holds either a Chart or a List style, chosen by
' element name, and ShowFilters is an optional attribute. RenderStyleType and the List and Chart
' accessors all test Item's runtime type.
#Region " Imports "

Imports System
Imports System.Xml
Imports System.Xml.Serialization
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Diagnostics

#End Region

''' <summary>
''' Represents a UIWidgetDataListRenderStyle object.
''' </summary>
<Serializable(),
 DebuggerStepThrough(),
 CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),
 XmlType(Namespace:="bb_dorvetec_uiwidget"),
 DesignerCategory("code")>
Public Class UIWidgetDataListRenderStyle

#Region " Public variables "

  <XmlElement("Chart", GetType(UIWidgetDataListChartRenderStyle)),
   XmlElement("List", GetType(UIWidgetDataListListRenderStyle))>
  Public Item As Object

  ''' <summary>
  ''' DefaultValue(False) together with the False initializer lets XmlSerializer omit the attribute
  ''' for the default and restore False when it is absent.
  ''' </summary>
  <XmlAttribute(), DefaultValue(False)>
  Public ShowFilters As Boolean = False

#End Region

#Region " Public Properties "

  <XmlIgnore()>
  Public ReadOnly Property RenderStyleType As UIWidgetDataListRenderStyleType
    Get
      ' Only the List style is tested. Anything else, Nothing included, reports Chart, and in that
      ' case Chart may still return Nothing.
      If (TypeOf (Item) Is UIWidgetDataListListRenderStyle) Then
        Return UIWidgetDataListRenderStyleType.List
      Else
        Return UIWidgetDataListRenderStyleType.Chart
      End If
    End Get
  End Property

  <XmlIgnore()>
  Public ReadOnly Property List As UIWidgetDataListListRenderStyle
    Get
      Return TryCast(Item, UIWidgetDataListListRenderStyle)
    End Get
  End Property

  <XmlIgnore()>
  Public ReadOnly Property Chart As UIWidgetDataListChartRenderStyle
    Get
      Return TryCast(Item, UIWidgetDataListChartRenderStyle)
    End Get
  End Property

#End Region

End Class

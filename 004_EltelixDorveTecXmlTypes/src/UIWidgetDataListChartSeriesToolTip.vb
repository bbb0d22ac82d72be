' Holds one of three chart-series tooltip kinds in Item, with XmlSerializer picking the class from
' the element name ShowDataForm, ShowValue or ShowCustomUIModel. ToolTipType and the typed
' accessors read Item with TryCast, so each accessor yields Nothing unless Item holds its own
' class.
Imports System
Imports System.Xml
Imports System.Xml.Serialization
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Diagnostics

<DebuggerStepThrough(), _
 CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"), _
 SerializableAttribute(), _
 DesignerCategoryAttribute("code"), _
 XmlTypeAttribute(Namespace:="bb_dorvetec_uiwidget")> _
Public Class UIWidgetDataListChartSeriesToolTip

  <XmlElement("ShowDataForm", GetType(UIWidgetDataListChartSeriesDataFormToolTip)), _
   XmlElement("ShowValue", GetType(UIWidgetDataListChartSeriesValueToolTip)), _
   XmlElement("ShowCustomUIModel", GetType(UIWidgetDataListChartSeriesCustomUIModelToolTip))> _
      Public Item As Object

  <XmlIgnore()> _
      Public ReadOnly Property ToolTipType() As UIWidgetDataListChartSeriesToolTipType
    Get
      ' The order of the tests matters: ShowValue is the fallback. An Item of Nothing therefore
      ' reports ShowValue even though ValueToolTip then returns Nothing.
      If (Me.DataFormToolTip IsNot Nothing) Then
        Return UIWidgetDataListChartSeriesToolTipType.ShowDataForm
      ElseIf (Me.CustomUIModelTooltip IsNot Nothing) Then
        Return UIWidgetDataListChartSeriesToolTipType.ShowCustomUIModel
      Else
        Return UIWidgetDataListChartSeriesToolTipType.ShowValue
      End If
    End Get
  End Property

  <XmlIgnore()> _
    Public ReadOnly Property DataFormToolTip() As UIWidgetDataListChartSeriesDataFormToolTip
    Get
      Return TryCast(Item, UIWidgetDataListChartSeriesDataFormToolTip)
    End Get
  End Property

  <XmlIgnore()> _
    Public ReadOnly Property ValueToolTip() As UIWidgetDataListChartSeriesValueToolTip
    Get
      Return TryCast(Item, UIWidgetDataListChartSeriesValueToolTip)
    End Get
  End Property

  Public ReadOnly Property CustomUIModelTooltip() As UIWidgetDataListChartSeriesCustomUIModelToolTip
    Get
      Return TryCast(Item, UIWidgetDataListChartSeriesCustomUIModelToolTip)
    End Get
  End Property

End Class

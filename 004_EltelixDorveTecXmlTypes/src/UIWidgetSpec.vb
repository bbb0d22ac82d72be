' Root XML type for a widget definition, read through CreateFromXml with a schema set built once
' by the shared constructor. When validation is asked for, the same flag turns on both the schema
' check and a call to Validate, which adds chart rules the schema does not cover. Widget content
' hangs off DataSource. Its DataList branch leads to a render style and possibly a chart, which
' Validate inspects.
Imports System
Imports System.Xml
Imports System.Xml.Serialization
Imports System.Xml.Schema
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Diagnostics

<DebuggerStepThrough(),
 GeneratedCodeAttribute("xsd", "2.0.50727.3038"),
 SerializableAttribute(),
 DesignerCategoryAttribute("code"),
 XmlTypeAttribute(Namespace:="bb_dorvetec_uiwidget"),
 XmlRootAttribute(Namespace:="bb_dorvetec_uiwidget", IsNullable:=False)>
Public Class UIWidgetSpec
  Inherits CatalogBase

#Region " Shared variables "

  ''' <summary>
  ''' Shared by every call and filled once before the class is first used.
  ''' </summary>
  Private Shared ReadOnly _schemaSet As XmlSchemaSet

#End Region

#Region " Shared constructor "

  Shared Sub New()
    _schemaSet = Common.CreateSchemaSet( _
      "microsoft.wsdl.types.xsd", _
      "CommonTypes.xsd", _
    "UIWidgetSpec.xsd")
  End Sub

#End Region

#Region " Public shared methods "

  ''' <summary>
  ''' Defaults to no validation, so neither the schema flag nor Validate applies.
  ''' </summary>
  Public Shared Function CreateFromXml(ByVal xml As String) As UIWidgetSpec
    Return CreateFromXml(xml, False)
  End Function

  Public Shared Function CreateFromXml(ByVal xml As String, ByVal validateSpec As Boolean) As UIWidgetSpec
    ' validateSpec is passed on to Common.CreateFromXML and also gates Validate, so both checks
    ' run or are skipped together.
    Dim spec As UIWidgetSpec = Common.CreateFromXML(Of UIWidgetSpec)(xml, _schemaSet, validateSpec)
    If validateSpec Then
      spec.Validate()
    End If
    Return spec
  End Function

#End Region

#Region " Public variables "

  ''' <remarks/>
  <XmlArrayItem(Namespace:="bb_dorvetec_commontypes", IsNullable:=False)>
  Public RequiredSecurityList() As RequiredSecurity

  Public ResourceFile As ComponentIdentifier

  Public DataSource As UIWidgetDataSource

  Public MoreLink As UIWidgetMoreLink

  Public GalleryOptions As UIWidgetGalleryOptions

  ''' <remarks/>
  <XmlAttributeAttribute()>
  Public Title As String

  ''' <remarks/>
  <XmlAttributeAttribute()>
  Public ContextRecordType As String

  <XmlAttributeAttribute(), DefaultValue("")>
  Public TitleResourceKey As String = ""

  <XmlAttributeAttribute(), DefaultValue("")>
  Public DescriptionResourceKey As String = ""

  <XmlAttributeAttribute(), DefaultValue(False)>
  Public HasSettings As Boolean = False

  ''' <remarks/>
  <XmlAttributeAttribute(), DefaultValue(UIWidgetSize.SingleWide)>
  Public Size As UIWidgetSize = UIWidgetSize.SingleWide

#End Region

#Region " Public methods "

  ''' <summary>
  ''' Requires DataSource to be set, and RenderStyle to be set when the source is a DataList. Only
  ''' DataList sources with a chart render style are checked; all other specs pass unchanged.
  ''' </summary>
  Public Sub Validate()

    ' Validate the chart
    Dim list As UIWidgetDataListDataSource = DataSource.DataList
    If (list IsNot Nothing) Then
      Dim chart As UIWidgetDataListChartRenderStyle = list.RenderStyle.Chart
      If (chart IsNot Nothing) Then

        ' Breakdown and Pie allow at most one series, so a pie with two series throws. Doughnut is
        ' rejected outright, and other chart types pass this switch.
        Select Case chart.ChartType
          Case UIWidgetDataListChartType.Breakdown
            If (chart.ChartSeries.Length > 1) Then
              Throw New NotSupportedException("A breakdown chart may only have one series.")
            End If
          Case UIWidgetDataListChartType.Pie
            If (chart.ChartSeries.Length > 1) Then
              Throw New NotSupportedException("A pie chart may only have one series.")
            End If
          Case UIWidgetDataListChartType.Doughnut
            Throw New NotSupportedException("The spline area and doughnut chart types are currently not supported.")
        End Select

        ' This runs after the type checks. A breakdown chart with one series may therefore carry a
        ' category link action, but a one-series pie with a link action still throws here.
        If (chart.CategoryLinkAction IsNot Nothing AndAlso chart.ChartType <> UIWidgetDataListChartType.Breakdown) Then
          Throw New NotSupportedException( _
            "Category link actions are currently only supported for breakdown charts.")
        End If

      End If
    End If
  End Sub

#End Region

End Class

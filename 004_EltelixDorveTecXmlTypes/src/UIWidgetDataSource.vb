' Models a widget's data source as one of three element choices, DataForm, CustomUIModel or
' DataList, stored in Item by XmlSerializer. DataSourceType reports which one is present. The
' three typed accessors cast Item with TryCast and return Nothing for the other kinds.
#Region " Imports "

Imports System
Imports System.Xml
Imports System.Xml.Serialization
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Diagnostics

#End Region

''' <summary>
''' Represents a UIWidgetDataSource object.
''' </summary>
<DebuggerStepThrough(),
 CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038"),
 SerializableAttribute(),
 DesignerCategoryAttribute("code"),
 XmlTypeAttribute(Namespace:="bb_dorvetec_uiwidget")>
Public Class UIWidgetDataSource

#Region " Public variables "

  <XmlElement("DataForm", GetType(UIWidgetDataFormDataSource)),
   XmlElement("CustomUIModel", GetType(UIWidgetCustomUIModelDataSource)),
   XmlElement("DataList", GetType(UIWidgetDataListDataSource))>
  Public Item As Object

#End Region

#Region " Public properties "

  <XmlIgnore()>
  Public ReadOnly Property DataSourceType As UIWidgetDataSourceType
    Get
      ' DataList and then DataForm are tested explicitly, and CustomUIModel is the fallback. An
      ' Item of Nothing therefore reports CustomUIModel while the CustomUIModel accessor returns
      ' Nothing.
      If (TypeOf (Item) Is UIWidgetDataListDataSource) Then
        Return UIWidgetDataSourceType.DataList
      ElseIf (TypeOf (Item) Is UIWidgetDataFormDataSource) Then
        Return UIWidgetDataSourceType.DataForm
      Else
        Return UIWidgetDataSourceType.CustomUIModel
      End If
    End Get
  End Property

  ''' <summary>
  ''' UIWidgetSpec.Validate reads this to find a chart; it is Nothing for DataForm and CustomUIModel
  ''' sources.
  ''' </summary>
  <XmlIgnore()>
  Public ReadOnly Property DataList As UIWidgetDataListDataSource
    Get
      Return TryCast(Item, UIWidgetDataListDataSource)
    End Get
  End Property

  <XmlIgnore()>
  Public ReadOnly Property DataForm As UIWidgetDataFormDataSource
    Get
      Return TryCast(Item, UIWidgetDataFormDataSource)
    End Get
  End Property

  <XmlIgnore()>
  Public ReadOnly Property CustomUIModel As UIWidgetCustomUIModelDataSource
    Get
      Return TryCast(Item, UIWidgetCustomUIModelDataSource)
    End Get
  End Property

#End Region

End Class

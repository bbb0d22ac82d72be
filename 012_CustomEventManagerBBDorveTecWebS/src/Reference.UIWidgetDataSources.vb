' Models a UI widget's data setup as XML-serializable object graphs: a data-form source, a
' data-list source whose render style is a chart or a list, chart series with tooltips, and the
' parameters and field mappings those pieces carry. Each class keeps plain fields behind
' properties whose setters store the value and then raise PropertyChanged, so a bound view or
' editor sees every assignment. Nesting follows the XML: container classes hold child objects or
' arrays, and several properties typed Object take one of a fixed set of classes, chosen by
' element name. XmlSerializer drives reading and writing, so element order, attribute defaults and
' the listed choice types decide which documents survive a round trip. No value is checked
' anywhere here; a graph is only as complete as the XML or caller that filled it.
Option Strict On
Option Explicit On


''' <summary>
''' Holds the ActionParameter entries and the PageSectionID they belong to. Every class here is
''' mapped to the bb_dorvetec_uiwidget XML namespace, which must match the service's namespace
''' exactly; elements in any other namespace are treated as unknown and skipped on read.
''' DebuggerStepThrough makes the debugger step over these accessors unless a breakpoint is set
''' inside them.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_uiwidget")>  _
Public Class UIWidgetMoreLinkShowPageActionParameters
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Each entry becomes its own ActionParameter element directly inside the parent, with no
    ''' wrapper, because the array property carries XmlElement rather than XmlArray; two entries
    ''' give two sibling ActionParameter elements.
    ''' </summary>
    Private actionParameterField() As UIWidgetMoreLinkShowPageActionParameter
    
    ''' <summary>
    ''' Guid is a value type, so the serializer always writes this attribute; a document that omits
    ''' it leaves the field untouched instead of failing the read.
    ''' </summary>
    Private pageSectionIDField As System.Guid
    
    ''' <summary>
    ''' Once any element member of a class has an Order, XmlSerializer requires every element member
    ''' to have one; the numbers also fix the sequence in which elements are written and expected on
    ''' read.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("ActionParameter", Order:=0)>  _
    Public Property ActionParameter() As UIWidgetMoreLinkShowPageActionParameter()
        Get
            Return Me.actionParameterField
        End Get
        Set
            Me.actionParameterField = value
            ' The field is stored before the event, so handlers that read the property back see
            ' the new value; the event fires on every assignment, including one that repeats the
            ' current value.
            Me.RaisePropertyChanged("ActionParameter")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property PageSectionID() As System.Guid
        Get
            Return Me.pageSectionIDField
        End Get
        Set
            Me.pageSectionIDField = value
            Me.RaisePropertyChanged("PageSectionID")
        End Set
    End Property
    
    ''' <summary>
    ''' RaiseEvent does nothing while no handler is attached, so instances that are only serialized
    ''' and never bound behave like plain data holders.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Handlers run synchronously on the setter's thread before the setter returns; the name passed
    ''' must match the property name exactly, or listeners filtering by name will not react.
    ''' Protected lets derived classes signal changes too.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_uiwidget")>  _
Public Class UIWidgetMoreLinkShowPageActionParameter
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Declared as Object because the XML decides the class: the element name found on read picks
    ''' which of the two listed types is created.
    ''' </summary>
    Private itemField As Object
    
    Private parameterFieldIDField As String
    
    ''' <summary>
    ''' On write the runtime type of Item picks the element name: a
    ''' UIWidgetMoreLinkFormFieldActionContext becomes FormField and a UIWidgetActionContext becomes
    ''' UIWidgetContext; any other type makes serialization throw InvalidOperationException, and
    ''' Nothing writes no element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("FormField", GetType(UIWidgetMoreLinkFormFieldActionContext), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("UIWidgetContext", GetType(UIWidgetActionContext), Order:=0)>  _
    Public Property Item() As Object
        Get
            Return Me.itemField
        End Get
        Set
            Me.itemField = value
            Me.RaisePropertyChanged("Item")
        End Set
    End Property
    
    ''' <summary>
    ''' A Nothing string writes no attribute and a missing attribute reads back as Nothing, so
    ''' absent and unset cannot be told apart here.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ParameterFieldID() As String
        Get
            Return Me.parameterFieldIDField
        End Get
        Set
            Me.parameterFieldIDField = value
            Me.RaisePropertyChanged("ParameterFieldID")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Holds a SettingsOptions element, then a wrapped LinkActions list, plus ID and TitleFieldID
''' attributes on the element itself; Order 0 and 1 require SettingsOptions to come before
''' LinkActions.
''' </summary>
<System.Serializable(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_uiwidget")>  _
Public Class UIWidgetDataFormDataSource
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Nothing here writes no SettingsOptions element, and a document without one leaves this
    ''' Nothing after reading.
    ''' </summary>
    Private settingsOptionsField As UIWidgetDataFormSettingsOptions
    
    Private linkActionsField() As UIWidgetDataFormLinkAction
    
    Private idField As System.Guid
    
    Private titleFieldIDField As String
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property SettingsOptions() As UIWidgetDataFormSettingsOptions
        Get
            Return Me.settingsOptionsField
        End Get
        Set
            Me.settingsOptionsField = value
            Me.RaisePropertyChanged("SettingsOptions")
        End Set
    End Property
    
    ''' <summary>
    ''' XmlArray wraps the entries in one LinkActions element with a LinkAction child per entry:
    ''' three entries give one wrapper with three children, Nothing omits the wrapper, and an empty
    ''' array writes an empty wrapper. IsNullable false means a Nothing entry produces no element
    ''' rather than an xsi:nil one.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=1),  _
     System.Xml.Serialization.XmlArrayItemAttribute("LinkAction", IsNullable:=false)>  _
    Public Property LinkActions() As UIWidgetDataFormLinkAction()
        Get
            Return Me.linkActionsField
        End Get
        Set
            Me.linkActionsField = value
            Me.RaisePropertyChanged("LinkActions")
        End Set
    End Property
    
    ''' <summary>
    ''' Always written, like every Guid attribute in these classes, since a value type has no
    ''' Nothing state to skip.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ID() As System.Guid
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
            Me.RaisePropertyChanged("ID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property TitleFieldID() As String
        Get
            Return Me.titleFieldIDField
        End Get
        Set
            Me.titleFieldIDField = value
            Me.RaisePropertyChanged("TitleFieldID")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Data-list counterpart of the data-form source: RenderStyle must precede FilterOptions in the
''' XML, and it shares the ID and TitleFieldID attribute pair.
''' </summary>
<System.Serializable(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_uiwidget"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class UIWidgetDataListDataSource
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Holds the chart-or-list choice together with the ShowFilters flag; see
    ''' UIWidgetDataListRenderStyle.
    ''' </summary>
    Private renderStyleField As UIWidgetDataListRenderStyle
    
    Private filterOptionsField As UIWidgetDataListFilterOptions
    
    Private idField As System.Guid
    
    Private titleFieldIDField As String
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property RenderStyle() As UIWidgetDataListRenderStyle
        Get
            Return Me.renderStyleField
        End Get
        Set
            Me.renderStyleField = value
            Me.RaisePropertyChanged("RenderStyle")
        End Set
    End Property
    
    ''' <summary>
    ''' Order 1 places FilterOptions after RenderStyle; a document with the two swapped does not
    ''' read them both back.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property FilterOptions() As UIWidgetDataListFilterOptions
        Get
            Return Me.filterOptionsField
        End Get
        Set
            Me.filterOptionsField = value
            Me.RaisePropertyChanged("FilterOptions")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ID() As System.Guid
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
            Me.RaisePropertyChanged("ID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property TitleFieldID() As String
        Get
            Return Me.titleFieldIDField
        End Get
        Set
            Me.titleFieldIDField = value
            Me.RaisePropertyChanged("TitleFieldID")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Wraps at most one render choice, Chart or List, in Item, next to the ShowFilters attribute.
''' </summary>
<System.Serializable(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_uiwidget"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class UIWidgetDataListRenderStyle
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private itemField As Object
    
    ''' <summary>
    ''' The initializer must equal the DefaultValue below: the serializer skips the attribute when
    ''' the value equals that default, so a missing attribute has to read back as the same value.
    ''' False writes nothing and a fresh object reads back False; True is written as
    ''' ShowFilters="true".
    ''' </summary>
    Private showFiltersField As Boolean = false
    
    ''' <summary>
    ''' A UIWidgetDataListChartRenderStyle instance is written as a Chart element and a
    ''' UIWidgetDataListListRenderStyle as a List element; the element name chooses the class again
    ''' on read.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("Chart", GetType(UIWidgetDataListChartRenderStyle), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("List", GetType(UIWidgetDataListListRenderStyle), Order:=0)>  _
    Public Property Item() As Object
        Get
            Return Me.itemField
        End Get
        Set
            Me.itemField = value
            Me.RaisePropertyChanged("Item")
        End Set
    End Property
    
    ''' <summary>
    ''' Changing this default means changing the field initializer in the same edit, or unset values
    ''' stop round-tripping.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property ShowFilters() As Boolean
        Get
            Return Me.showFiltersField
        End Get
        Set
            Me.showFiltersField = value
            Me.RaisePropertyChanged("ShowFilters")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Chart options: elements ChartSeries, DataFormatter and CategoryLinkAction in that order, then
''' ChartType, CategoryFieldID and ShowLegend as attributes.
''' </summary>
<System.Serializable(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_uiwidget"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class UIWidgetDataListChartRenderStyle
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Serialized as a ChartSeries wrapper with one Series child per entry, the same wrapping rules
    ''' as LinkActions.
    ''' </summary>
    Private chartSeriesField() As UIWidgetDataListChartSeriesItem
    
    ''' <summary>
    ''' Written as a DataFormatter element at position 1; Nothing writes no element.
    ''' </summary>
    Private dataFormatterField As ComponentIdentifier
    
    Private categoryLinkActionField As UIWidgetDataListChartCategoryActionType
    
    ''' <summary>
    ''' Bar is both the initial value and the DefaultValue, so a chart left at Bar writes no
    ''' ChartType attribute and still reads back as Bar; any other member is written out by its enum
    ''' name.
    ''' </summary>
    Private chartTypeField As UIWidgetDataListChartType = UIWidgetDataListChartType.Bar
    
    Private categoryFieldIDField As String
    
    ''' <summary>
    ''' Same default pairing as ShowFilters: false initializer, false DefaultValue, so only a true
    ''' legend setting appears in the XML.
    ''' </summary>
    Private showLegendField As Boolean = false
    
    ''' <summary>
    ''' Order 0 makes the series list the first child element, ahead of DataFormatter and
    ''' CategoryLinkAction.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute("Series", IsNullable:=false)>  _
    Public Property ChartSeries() As UIWidgetDataListChartSeriesItem()
        Get
            Return Me.chartSeriesField
        End Get
        Set
            Me.chartSeriesField = value
            Me.RaisePropertyChanged("ChartSeries")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property DataFormatter() As ComponentIdentifier
        Get
            Return Me.dataFormatterField
        End Get
        Set
            Me.dataFormatterField = value
            Me.RaisePropertyChanged("DataFormatter")
        End Set
    End Property
    
    ''' <summary>
    ''' Order 2 places this element last among the chart's child elements.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property CategoryLinkAction() As UIWidgetDataListChartCategoryActionType
        Get
            Return Me.categoryLinkActionField
        End Get
        Set
            Me.categoryLinkActionField = value
            Me.RaisePropertyChanged("CategoryLinkAction")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(UIWidgetDataListChartType.Bar)>  _
    Public Property ChartType() As UIWidgetDataListChartType
        Get
            Return Me.chartTypeField
        End Get
        Set
            Me.chartTypeField = value
            Me.RaisePropertyChanged("ChartType")
        End Set
    End Property
    
    ''' <summary>
    ''' Plain string attribute; Nothing omits it, with the same rule as the other string attributes
    ''' in these classes.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property CategoryFieldID() As String
        Get
            Return Me.categoryFieldIDField
        End Get
        Set
            Me.categoryFieldIDField = value
            Me.RaisePropertyChanged("CategoryFieldID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property ShowLegend() As Boolean
        Get
            Return Me.showLegendField
        End Get
        Set
            Me.showLegendField = value
            Me.RaisePropertyChanged("ShowLegend")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' One chart series: an optional ToolTip element plus ValueFieldID, Color and ShowLabelAsValue
''' attributes.
''' </summary>
<System.Serializable(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_uiwidget"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class UIWidgetDataListChartSeriesItem
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private toolTipField As UIWidgetDataListChartSeriesToolTip
    
    Private valueFieldIDField As String
    
    ''' <summary>
    ''' Orange is both initializer and DefaultValue, so a series left at Orange writes no Color
    ''' attribute and a missing Color reads back as Orange.
    ''' </summary>
    Private colorField As UIWidgetDataListChartSeriesColorType = UIWidgetDataListChartSeriesColorType.Orange
    
    ''' <summary>
    ''' Initializer and DefaultValue are both false, so the attribute appears only when set to true.
    ''' </summary>
    Private showLabelAsValueField As Boolean = false
    
    ''' <summary>
    ''' Nothing writes no ToolTip element; a document without one leaves the series with no tooltip
    ''' object.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ToolTip() As UIWidgetDataListChartSeriesToolTip
        Get
            Return Me.toolTipField
        End Get
        Set
            Me.toolTipField = value
            Me.RaisePropertyChanged("ToolTip")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ValueFieldID() As String
        Get
            Return Me.valueFieldIDField
        End Get
        Set
            Me.valueFieldIDField = value
            Me.RaisePropertyChanged("ValueFieldID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(UIWidgetDataListChartSeriesColorType.Orange)>  _
    Public Property Color() As UIWidgetDataListChartSeriesColorType
        Get
            Return Me.colorField
        End Get
        Set
            Me.colorField = value
            Me.RaisePropertyChanged("Color")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property ShowLabelAsValue() As Boolean
        Get
            Return Me.showLabelAsValueField
        End Get
        Set
            Me.showLabelAsValueField = value
            Me.RaisePropertyChanged("ShowLabelAsValue")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Holds one tooltip choice in Item; the wrapper itself has no attributes.
''' </summary>
<System.Serializable(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_uiwidget"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class UIWidgetDataListChartSeriesToolTip
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private itemField As Object
    
    ''' <summary>
    ''' Three element names map to three classes: ShowCustomUIModel, ShowDataForm and ShowValue;
    ''' whichever class Item holds decides the element written, and a class outside these three
    ''' makes serialization throw.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("ShowCustomUIModel", GetType(UIWidgetDataListChartSeriesCustomUIModelToolTip), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("ShowDataForm", GetType(UIWidgetDataListChartSeriesDataFormToolTip), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("ShowValue", GetType(UIWidgetDataListChartSeriesValueToolTip), Order:=0)>  _
    Public Property Item() As Object
        Get
            Return Me.itemField
        End Get
        Set
            Me.itemField = value
            Me.RaisePropertyChanged("Item")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' A custom UI-model tooltip: a UIModel element, then a FieldMapping list, then a LinkAction list,
''' in that fixed order; it uses the same link-action class as the data-form source.
''' </summary>
<System.Serializable(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_uiwidget"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class UIWidgetDataListChartSeriesCustomUIModelToolTip
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private uIModelField As ComponentIdentifier
    
    Private defaultValueFieldMappingsField() As UIWidgetDataListFormToolTipFieldMapping
    
    Private linkActionsField() As UIWidgetDataFormLinkAction
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property UIModel() As ComponentIdentifier
        Get
            Return Me.uIModelField
        End Get
        Set
            Me.uIModelField = value
            Me.RaisePropertyChanged("UIModel")
        End Set
    End Property
    
    ''' <summary>
    ''' Wrapped as DefaultValueFieldMappings with one FieldMapping child per entry; Nothing omits
    ''' the wrapper and an empty array writes it empty.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=1),  _
     System.Xml.Serialization.XmlArrayItemAttribute("FieldMapping", IsNullable:=false)>  _
    Public Property DefaultValueFieldMappings() As UIWidgetDataListFormToolTipFieldMapping()
        Get
            Return Me.defaultValueFieldMappingsField
        End Get
        Set
            Me.defaultValueFieldMappingsField = value
            Me.RaisePropertyChanged("DefaultValueFieldMappings")
        End Set
    End Property
    
    ''' <summary>
    ''' Same element names as the data-form source's LinkActions, so both lists share one XML shape.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=2),  _
     System.Xml.Serialization.XmlArrayItemAttribute("LinkAction", IsNullable:=false)>  _
    Public Property LinkActions() As UIWidgetDataFormLinkAction()
        Get
            Return Me.linkActionsField
        End Get
        Set
            Me.linkActionsField = value
            Me.RaisePropertyChanged("LinkActions")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Item, written first, holds one of three element kinds; ToolTipFormField follows it as a separate
''' element.
''' </summary>
<System.Serializable(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_uiwidget"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class UIWidgetDataListFormToolTipFieldMapping
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private itemField As Object
    
    Private toolTipFormFieldField As UIWidgetToolTipFieldMappingField
    
    ''' <summary>
    ''' DataListField here and ToolTipFormField below both use UIWidgetToolTipFieldMappingField, so
    ''' one class appears under two element names; only the element name tells them apart in the
    ''' document.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("DataListContextId", GetType(UIWidgetToolTipDataListContext), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("DataListField", GetType(UIWidgetToolTipFieldMappingField), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("StaticValue", GetType(UIWidgetToolTipStaticValue), Order:=0)>  _
    Public Property Item() As Object
        Get
            Return Me.itemField
        End Get
        Set
            Me.itemField = value
            Me.RaisePropertyChanged("Item")
        End Set
    End Property
    
    ''' <summary>
    ''' Order 1 requires this element to come after whichever Item element was chosen.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property ToolTipFormField() As UIWidgetToolTipFieldMappingField
        Get
            Return Me.toolTipFormFieldField
        End Get
        Set
            Me.toolTipFormFieldField = value
            Me.RaisePropertyChanged("ToolTipFormField")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Carries no data: as a mapping's Item it serializes as an empty DataListContextId element, and
''' the presence of that element alone records the choice.
''' </summary>
<System.Serializable(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_uiwidget"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class UIWidgetToolTipDataListContext
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Holds one string written as the element's text content; the element's name comes from the
''' property that refers to this object, so a Value of ABC chosen as DataListField is written as
''' DataListField with ABC as its text.
''' </summary>
<System.Serializable(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_uiwidget"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class UIWidgetToolTipFieldMappingField
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private valueField As String
    
    ''' <summary>
    ''' XmlText maps Value to the text between the tags rather than to an attribute or child
    ''' element, so the element carries no other markup of its own.
    ''' </summary>
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As String
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
            Me.RaisePropertyChanged("Value")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Raised only from the Value setter, which is the single property this class exposes.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

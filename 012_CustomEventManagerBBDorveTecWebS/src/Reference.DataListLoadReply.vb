
''' <summary>
''' Holds plain XML-serializable data for UI action descriptors, data-list load replies and
''' dashboard data replies, with no logic beyond storing values and announcing changes. Every class
''' keeps each value in a private backing field, and each setter stores the value and then raises
''' PropertyChanged with the property's name, so bound views can refresh. Replies nest: a dashboard
''' reply holds list data, list data and list load replies hold result rows, rows may carry a form
''' item, and a form item holds field values. XmlSerializer attributes decide whether each property
''' becomes an XML attribute or an ordered child element, and which values are left out of the XML.
''' No call order is required: any property can be set at any time.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes")>  _
Public Class ShowEditQueryFormUIActionDescriptor
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Has no DefaultValue, so XmlSerializer writes it whenever it is not Nothing; a null string
    ''' attribute is left out, and reading XML without it leaves Nothing here.
    ''' </summary>
    Private linkedFieldIdField As String
    
    ''' <summary>
    ''' The initializer must stay equal to the DefaultValue(true) on the property. XmlSerializer
    ''' does not write a value equal to DefaultValue, and on read a missing attribute leaves the
    ''' initializer in place. So true is omitted and comes back as true, while false is written out.
    ''' If the two disagreed, a value equal to DefaultValue would be dropped and read back as the
    ''' initializer.
    ''' </summary>
    Private linkedFieldIsSelectionField As Boolean = true
    
    ''' <summary>
    ''' Matches DefaultValue(ActionQueryType.None), so None is omitted from the XML and restored by
    ''' this initializer. Any other member is written as its enum name text.
    ''' </summary>
    Private queryTypeField As ActionQueryType = ActionQueryType.None
    
    ''' <summary>
    ''' Same pairing rule as linkedFieldIsSelectionField: true is the default, so only false appears
    ''' in the XML.
    ''' </summary>
    Private requireSelectionCreationOnSaveField As Boolean = true
    
    ''' <summary>
    ''' Dynamic is both initializer and DefaultValue, so the attribute appears only for other
    ''' selection types.
    ''' </summary>
    Private defaultSelectionTypeField As SelectionType = SelectionType.Dynamic
    
    ''' <summary>
    ''' Initializer and DefaultValue are both false, so only true is written.
    ''' </summary>
    Private includeSelectionInQueryDesignerField As Boolean = false
    
    ''' <summary>
    ''' Initializer and DefaultValue are both false, so the attribute shows up in XML only when the
    ''' settings are hidden.
    ''' </summary>
    Private hideSelectionSettingsField As Boolean = false
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property LinkedFieldId() As String
        Get
            Return Me.linkedFieldIdField
        End Get
        Set
            ' The setter does not compare against the old value, so assigning the same value still
            ' raises PropertyChanged.
            Me.linkedFieldIdField = value
            ' The name string must spell the property exactly, because binding listeners match on
            ' it; renaming a property without renaming this string silently stops updates for that
            ' property.
            Me.RaisePropertyChanged("LinkedFieldId")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property LinkedFieldIsSelection() As Boolean
        Get
            Return Me.linkedFieldIsSelectionField
        End Get
        Set
            Me.linkedFieldIsSelectionField = value
            Me.RaisePropertyChanged("LinkedFieldIsSelection")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(ActionQueryType.None)>  _
    Public Property QueryType() As ActionQueryType
        Get
            Return Me.queryTypeField
        End Get
        Set
            Me.queryTypeField = value
            Me.RaisePropertyChanged("QueryType")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property RequireSelectionCreationOnSave() As Boolean
        Get
            Return Me.requireSelectionCreationOnSaveField
        End Get
        Set
            Me.requireSelectionCreationOnSaveField = value
            Me.RaisePropertyChanged("RequireSelectionCreationOnSave")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(SelectionType.Dynamic)>  _
    Public Property DefaultSelectionType() As SelectionType
        Get
            Return Me.defaultSelectionTypeField
        End Get
        Set
            Me.defaultSelectionTypeField = value
            Me.RaisePropertyChanged("DefaultSelectionType")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property IncludeSelectionInQueryDesigner() As Boolean
        Get
            Return Me.includeSelectionInQueryDesignerField
        End Get
        Set
            Me.includeSelectionInQueryDesignerField = value
            Me.RaisePropertyChanged("IncludeSelectionInQueryDesigner")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property HideSelectionSettings() As Boolean
        Get
            Return Me.hideSelectionSettingsField
        End Get
        Set
            Me.hideSelectionSettingsField = value
            Me.RaisePropertyChanged("HideSelectionSettings")
        End Set
    End Property
    
    ''' <summary>
    ''' Raised by every setter in this class. When nothing is subscribed, RaiseEvent does nothing,
    ''' so setting properties never needs a listener.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Protected so a derived class can announce changes to its own properties through the same
    ''' event. Each class in this file carries its own copy of this helper rather than sharing a
    ''' base.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ShowPageUIActionDescriptor
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' ActionContext is the only child element (Order 0); the page, tab and linked field values are
    ''' written as attributes on the same element.
    ''' </summary>
    Private actionContextField As String
    
    ''' <summary>
    ''' A Guid has no DefaultValue here, so it is always written, even when never set, and then
    ''' holds Guid.Empty.
    ''' </summary>
    Private pageIDField As System.Guid
    
    Private tabIDField As System.Guid
    
    ''' <summary>
    ''' Same handling as the other LinkedFieldId members: omitted when Nothing.
    ''' </summary>
    Private linkedFieldIdField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ActionContext() As String
        Get
            Return Me.actionContextField
        End Get
        Set
            ' A Nothing value makes XmlSerializer leave the ActionContext element out, because it
            ' is not marked nullable.
            Me.actionContextField = value
            Me.RaisePropertyChanged("ActionContext")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property PageID() As System.Guid
        Get
            Return Me.pageIDField
        End Get
        Set
            ' Stores the Guid as given; the setter does not check it against Guid.Empty or any
            ' known page.
            Me.pageIDField = value
            Me.RaisePropertyChanged("PageID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property TabID() As System.Guid
        Get
            Return Me.tabIDField
        End Get
        Set
            Me.tabIDField = value
            Me.RaisePropertyChanged("TabID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property LinkedFieldId() As String
        Get
            Return Me.linkedFieldIdField
        End Get
        Set
            Me.linkedFieldIdField = value
            Me.RaisePropertyChanged("LinkedFieldId")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes")>  _
Public Class ShowReportFormUIActionDescriptor
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' ActionContext is the one ordered child element; report and history IDs and the two flags are
    ''' attributes.
    ''' </summary>
    Private actionContextField As String
    
    Private reportIDField As System.Guid
    
    ''' <summary>
    ''' Like ReportID, always written, because a Guid member has no DefaultValue.
    ''' </summary>
    Private historyIDField As System.Guid
    
    ''' <summary>
    ''' False is both initializer and DefaultValue, so the prompts flag appears in XML only when
    ''' true.
    ''' </summary>
    Private showParameterPromptsField As Boolean = false
    
    ''' <summary>
    ''' Follows the same omit-when-false rule as showParameterPromptsField.
    ''' </summary>
    Private showAllParametersField As Boolean = false
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ActionContext() As String
        Get
            Return Me.actionContextField
        End Get
        Set
            Me.actionContextField = value
            Me.RaisePropertyChanged("ActionContext")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ReportID() As System.Guid
        Get
            Return Me.reportIDField
        End Get
        Set
            Me.reportIDField = value
            Me.RaisePropertyChanged("ReportID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property HistoryID() As System.Guid
        Get
            Return Me.historyIDField
        End Get
        Set
            Me.historyIDField = value
            Me.RaisePropertyChanged("HistoryID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property ShowParameterPrompts() As Boolean
        Get
            Return Me.showParameterPromptsField
        End Get
        Set
            ' Setting both flags raises two separate PropertyChanged events, one per property.
            Me.showParameterPromptsField = value
            Me.RaisePropertyChanged("ShowParameterPrompts")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property ShowAllParameters() As Boolean
        Get
            Return Me.showAllParametersField
        End Get
        Set
            Me.showAllParametersField = value
            Me.RaisePropertyChanged("ShowAllParameters")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ShowSearchFormUIActionDescriptor
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Both values are attributes, so the element has no children; the Guid is always written and
    ''' the string only when not Nothing.
    ''' </summary>
    Private searchListIDField As System.Guid
    
    Private linkedFieldIdField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property SearchListID() As System.Guid
        Get
            Return Me.searchListIDField
        End Get
        Set
            Me.searchListIDField = value
            Me.RaisePropertyChanged("SearchListID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property LinkedFieldId() As String
        Get
            Return Me.linkedFieldIdField
        End Get
        Set
            Me.linkedFieldIdField = value
            Me.RaisePropertyChanged("LinkedFieldId")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ShowWebPageUIActionDescriptor
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Only member of the class; it is stored exactly as assigned, with no URL parsing or
    ''' validation, and is left out of the XML when Nothing.
    ''' </summary>
    Private urlField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Url() As String
        Get
            Return Me.urlField
        End Get
        Set
            Me.urlField = value
            Me.RaisePropertyChanged("Url")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class TimerUIActionDescriptor
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Has no DefaultValue, so it is always written, as 0 when never set. The setter accepts any
    ''' Integer, including zero or negative values.
    ''' </summary>
    Private intervalField As Integer
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Interval() As Integer
        Get
            Return Me.intervalField
        End Get
        Set
            Me.intervalField = value
            Me.RaisePropertyChanged("Interval")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class DataListLoadReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Written first (Order 0) as an array element whose items are each named r. Elements follow
    ''' the Order numbers 0 to 4, while the counts, range key, flag and timestamp are attributes.
    ''' </summary>
    Private rowsField() As DataListResultRow
    
    ''' <summary>
    ''' Second child element; carried as a separate object and not cross-checked against the rows.
    ''' </summary>
    Private metaDataField As DataListLoadMetaData
    
    ''' <summary>
    ''' An element rather than an attribute, but DefaultValue(false) still applies: false is omitted
    ''' and restored by this initializer.
    ''' </summary>
    Private hadInvalidFiltersField As Boolean = false
    
    ''' <summary>
    ''' Kept as a raw XmlElement node, so its contents pass through without being mapped to any type
    ''' in this file.
    ''' </summary>
    Private xmlResultsField As System.Xml.XmlElement
    
    ''' <summary>
    ''' Same DataFormItem type that rows carry, written as the fifth ordered element when not
    ''' Nothing.
    ''' </summary>
    Private summaryFieldsDataItemField As DataFormItem
    
    ''' <summary>
    ''' Default 0 matches DefaultValue(0), so a zero count is omitted and read back as 0. None of
    ''' the three counts is checked against Rows or against the others by the setters.
    ''' </summary>
    Private totalAvailableRowsField As Integer = 0
    
    ''' <summary>
    ''' Same omit-when-zero rule as totalAvailableRowsField.
    ''' </summary>
    Private totalRowsRequestedField As Integer = 0
    
    ''' <summary>
    ''' Not derived from Rows.Length; whoever fills the reply sets it, and a value of 0 is not
    ''' written.
    ''' </summary>
    Private totalRowsInReplyField As Integer = 0
    
    ''' <summary>
    ''' Held as an opaque string; nothing in this file parses or builds it, and it is omitted when
    ''' Nothing.
    ''' </summary>
    Private moreRowsRangeKeyField As String
    
    ''' <summary>
    ''' False is omitted from the XML; the setter does not tie this flag to the row counts.
    ''' </summary>
    Private hadMoreRowsField As Boolean = false
    
    ''' <summary>
    ''' No DefaultValue, so it is always written as an XML date-time, holding Date.MinValue when
    ''' never set.
    ''' </summary>
    Private lastUpdatedField As Date
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute("r", IsNullable:=false)>  _
    Public Property Rows() As DataListResultRow()
        Get
            ' Returns the stored array itself, so changing its elements alters this reply without
            ' raising PropertyChanged.
            Return Me.rowsField
        End Get
        Set
            ' Only replacing the whole array raises the Rows notification; edits inside the array
            ' do not.
            Me.rowsField = value
            Me.RaisePropertyChanged("Rows")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property MetaData() As DataListLoadMetaData
        Get
            Return Me.metaDataField
        End Get
        Set
            Me.metaDataField = value
            Me.RaisePropertyChanged("MetaData")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property HadInvalidFilters() As Boolean
        Get
            Return Me.hadInvalidFiltersField
        End Get
        Set
            Me.hadInvalidFiltersField = value
            Me.RaisePropertyChanged("HadInvalidFilters")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property XmlResults() As System.Xml.XmlElement
        Get
            Return Me.xmlResultsField
        End Get
        Set
            Me.xmlResultsField = value
            Me.RaisePropertyChanged("XmlResults")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
    Public Property SummaryFieldsDataItem() As DataFormItem
        Get
            Return Me.summaryFieldsDataItemField
        End Get
        Set
            Me.summaryFieldsDataItemField = value
            Me.RaisePropertyChanged("SummaryFieldsDataItem")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(0)>  _
    Public Property TotalAvailableRows() As Integer
        Get
            Return Me.totalAvailableRowsField
        End Get
        Set
            Me.totalAvailableRowsField = value
            Me.RaisePropertyChanged("TotalAvailableRows")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(0)>  _
    Public Property TotalRowsRequested() As Integer
        Get
            Return Me.totalRowsRequestedField
        End Get
        Set
            Me.totalRowsRequestedField = value
            Me.RaisePropertyChanged("TotalRowsRequested")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(0)>  _
    Public Property TotalRowsInReply() As Integer
        Get
            Return Me.totalRowsInReplyField
        End Get
        Set
            Me.totalRowsInReplyField = value
            Me.RaisePropertyChanged("TotalRowsInReply")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property MoreRowsRangeKey() As String
        Get
            Return Me.moreRowsRangeKeyField
        End Get
        Set
            Me.moreRowsRangeKeyField = value
            Me.RaisePropertyChanged("MoreRowsRangeKey")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property HadMoreRows() As Boolean
        Get
            Return Me.hadMoreRowsField
        End Get
        Set
            Me.hadMoreRowsField = value
            Me.RaisePropertyChanged("HadMoreRows")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property LastUpdated() As Date
        Get
            Return Me.lastUpdatedField
        End Get
        Set
            Me.lastUpdatedField = value
            Me.RaisePropertyChanged("LastUpdated")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class DataListResultRow
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Each string is written as a v item; values are positional, so their meaning depends on their
    ''' index within the array.
    ''' </summary>
    Private valuesField() As String
    
    ''' <summary>
    ''' Optional per-row form item, written after the values (Order 1) and omitted when Nothing.
    ''' </summary>
    Private dataFormItemField As DataFormItem
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("v"),  _
     System.Xml.Serialization.XmlArrayAttribute(Order:=0)>  _
    Public Property Values() As String()
        Get
            Return Me.valuesField
        End Get
        Set
            Me.valuesField = value
            Me.RaisePropertyChanged("Values")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property DataFormItem() As DataFormItem
        Get
            Return Me.dataFormItemField
        End Get
        Set
            Me.dataFormItemField = value
            Me.RaisePropertyChanged("DataFormItem")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_dataforms")>  _
Public Class DataFormItem
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Each entry is written as an fv item; the array is the only content of the form item.
    ''' </summary>
    Private valuesField() As DataFormFieldValue
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute("fv")>  _
    Public Property Values() As DataFormFieldValue()
        Get
            Return Me.valuesField
        End Get
        Set
            Me.valuesField = value
            Me.RaisePropertyChanged("Values")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_dataforms")>  _
Public Class DataFormFieldValue
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Typed as Object, so XmlSerializer writes an xsi:type attribute and uses it on read to
    ''' restore the value's runtime type.
    ''' </summary>
    Private valueField As Object
    
    ''' <summary>
    ''' Separate from Value, so a display text can travel next to the raw value; it is written only
    ''' when not Nothing.
    ''' </summary>
    Private valueTranslationField As String
    
    ''' <summary>
    ''' Written as an attribute on each fv element, so the ID stays with its value.
    ''' </summary>
    Private idField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property Value() As Object
        Get
            Return Me.valueField
        End Get
        Set
            ' Stores whatever object is given; the type is not checked here.
            Me.valueField = value
            Me.RaisePropertyChanged("Value")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property ValueTranslation() As String
        Get
            Return Me.valueTranslationField
        End Get
        Set
            Me.valueTranslationField = value
            Me.RaisePropertyChanged("ValueTranslation")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ID() As String
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
            Me.RaisePropertyChanged("ID")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class DashboardListData
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Written before the rows (Order 0) and omitted when Nothing.
    ''' </summary>
    Private variableNameField As String
    
    ''' <summary>
    ''' Uses the same row type and r item name as DataListLoadReply.Rows, so row XML has the same
    ''' shape in both replies.
    ''' </summary>
    Private rowsField() As DataListResultRow
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property VariableName() As String
        Get
            Return Me.variableNameField
        End Get
        Set
            Me.variableNameField = value
            Me.RaisePropertyChanged("VariableName")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=1),  _
     System.Xml.Serialization.XmlArrayItemAttribute("r", IsNullable:=false)>  _
    Public Property Rows() As DataListResultRow()
        Get
            Return Me.rowsField
        End Get
        Set
            ' Replacing the array raises Rows; changes inside it raise nothing.
            Me.rowsField = value
            Me.RaisePropertyChanged("Rows")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class DashboardGetDataReply
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Each list is written as a data item, and a dashboard reply can carry several named lists in
    ''' one array.
    ''' </summary>
    Private listDataField() As DashboardListData
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute("data", IsNullable:=false)>  _
    Public Property ListData() As DashboardListData()
        Get
            Return Me.listDataField
        End Get
        Set
            ' Only reassigning the whole array raises ListData; adding to or editing the existing
            ' array raises nothing.
            Me.listDataField = value
            Me.RaisePropertyChanged("ListData")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

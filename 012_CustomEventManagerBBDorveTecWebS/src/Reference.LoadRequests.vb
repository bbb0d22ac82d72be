' Defines fourteen XML-serializable request types for a web service API, each deriving from
' ServiceRequest and mapped into the same XML type namespace. Every class follows one pattern: a
' private backing field per value, and a public property whose attributes tell XmlSerializer
' whether it becomes a child element (written in ascending Order number) or an attribute. Each
' setter stores the value and then calls the inherited RaisePropertyChanged with the property's
' name. DefaultValue attributes paired with matching field initializers keep unchanged settings
' out of the serialized XML. Four classes carry only a DeferredResultKey Guid, a property that
' three of the larger requests also expose.
Option Strict On
Option Explicit On



''' <summary>
''' Request with one child element (Parameters) and two XML attributes (KpiCatalogID, AsOfDate).
''' Serializable means formatter-based serialization works on the private fields, so renaming a
''' field changes that serialized form even though the XML names come from the properties.
''' DebuggerStepThrough makes the debugger step over these property bodies.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class KpiGetValueRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' Nothing until assigned; XmlSerializer leaves a null reference member out of the output
    ''' rather than writing an empty element.
    ''' </summary>
    Private parametersField As DataFormItem
    
    ''' <summary>
    ''' Starts as Guid.Empty; with no DefaultValue attribute it is written on every serialization,
    ''' assigned or not.
    ''' </summary>
    Private kpiCatalogIDField As System.Guid
    
    ''' <summary>
    ''' Starts at Date.MinValue, and like the Guid it has no DefaultValue, so an unassigned instance
    ''' still emits that minimum date.
    ''' </summary>
    Private asOfDateField As Date
    
    ''' <summary>
    ''' Parameters is the type's only element, so Order 0 is its only slot; the two attribute
    ''' members take no part in element ordering.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property Parameters() As DataFormItem
        Get
            Return Me.parametersField
        End Get
        Set
            Me.parametersField = value
            ' Nothing is validated or compared first, so assigning Nothing is accepted and
            ' assigning the current value still raises the notification.
            Me.RaisePropertyChanged("Parameters")
        End Set
    End Property
    
    ''' <summary>
    ''' As an attribute, the Guid is written in its string form on the request's own element instead
    ''' of as a child element.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property KpiCatalogID() As System.Guid
        Get
            Return Me.kpiCatalogIDField
        End Get
        Set
            Me.kpiCatalogIDField = value
            Me.RaisePropertyChanged("KpiCatalogID")
        End Set
    End Property
    
    ''' <summary>
    ''' XmlSerializer writes a Date attribute in xs:dateTime form, including its time and kind
    ''' information.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property AsOfDate() As Date
        Get
            Return Me.asOfDateField
        End Get
        Set
            Me.asOfDateField = value
            ' The property name is passed as a string literal that the compiler does not check, so
            ' renaming the property needs this literal changed with it.
            Me.RaisePropertyChanged("AsOfDate")
        End Set
    End Property
End Class

''' <summary>
''' Same shape as KpiGetValueRequest without the as-of date: Parameters is the one child element and
''' KpiCatalogID is an attribute.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class KpiGetDynamicGoalValueRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' Nothing until assigned, in which case the Parameters element is absent from the XML.
    ''' </summary>
    Private parametersField As DataFormItem
    
    ''' <summary>
    ''' Guid.Empty until assigned and always emitted, since no DefaultValue is declared.
    ''' </summary>
    Private kpiCatalogIDField As System.Guid
    
    ''' <summary>
    ''' Order 0 is required here because XmlSerializer demands an Order on every element member once
    ''' any member of the type uses one.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property Parameters() As DataFormItem
        Get
            Return Me.parametersField
        End Get
        Set
            Me.parametersField = value
            Me.RaisePropertyChanged("Parameters")
        End Set
    End Property
    
    ''' <summary>
    ''' Serialized as an attribute, so it is unaffected by the element Order numbers.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property KpiCatalogID() As System.Guid
        Get
            Return Me.kpiCatalogIDField
        End Get
        Set
            Me.kpiCatalogIDField = value
            Me.RaisePropertyChanged("KpiCatalogID")
        End Set
    End Property
End Class

''' <summary>
''' Request whose fifteen properties are all child elements, numbered Order 0 through 14. A new
''' element property needs its own unused Order value, or XmlSerializer rejects the type when it
''' builds its mapping.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class DataListLoadRequest
    Inherits ServiceRequest
    
    Private dataListIDField As System.Guid
    
    ''' <summary>
    ''' Initialized to the same "" that its DefaultValue names, so a fresh instance omits
    ''' DataListName; a null string is also omitted.
    ''' </summary>
    Private dataListNameField As String = ""
    
    ''' <summary>
    ''' Same pairing as DataListName: "" both here and in the DefaultValue keeps an unset context
    ''' record out of the XML.
    ''' </summary>
    Private contextRecordIDField As String = ""
    
    ''' <summary>
    ''' No initializer, so the element appears only after a DataFormItem has been assigned.
    ''' </summary>
    Private parametersField As DataFormItem
    
    ''' <summary>
    ''' Zero matches DefaultValue(0), so MaxRows is written only when non-zero; negative values are
    ''' stored and sent as given.
    ''' </summary>
    Private maxRowsField As Integer = 0
    
    ''' <summary>
    ''' Same rule as maxRowsField: a value of 0 leaves the MaxTotalRecords element out, and any
    ''' other value, e.g. 500, is written as &lt;MaxTotalRecords&gt;500&lt;/MaxTotalRecords&gt;.
    ''' </summary>
    Private maxTotalRecordsField As Integer = 0
    
    Private viewFormIDField As System.Guid
    
    ''' <summary>
    ''' "ID" matches DefaultValue("ID"), so the element is only written after a different column
    ''' name is set, e.g. "RecordKey" yields &lt;RecordIDColumn&gt;RecordKey&lt;/RecordIDColumn&gt;.
    ''' </summary>
    Private recordIDColumnField As String = "ID"
    
    ''' <summary>
    ''' False is both the initial value and the declared default, so the flag appears in the XML
    ''' only when True.
    ''' </summary>
    Private includeMetaDataField As Boolean = false
    
    ''' <summary>
    ''' Reference member without a default; it is omitted while Nothing.
    ''' </summary>
    Private securityContextField As RequestSecurityContext
    
    ''' <summary>
    ''' Written only when True, by the same initializer-plus-DefaultValue pairing as
    ''' includeMetaDataField.
    ''' </summary>
    Private ignoreInvalidFiltersField As Boolean = false
    
    ''' <summary>
    ''' Also emitted only when True; an unchanged request carries no ResultsAsXml element.
    ''' </summary>
    Private resultsAsXmlField As Boolean = false
    
    ''' <summary>
    ''' No initializer and no DefaultValue, so the element is present exactly when a non-null string
    ''' has been assigned.
    ''' </summary>
    Private userSettingsPathField As String
    
    ''' <summary>
    ''' Like userSettingsPathField, null by default and then left out of the XML.
    ''' </summary>
    Private sortFieldIDField As String
    
    ''' <summary>
    ''' A value-type enum field holds the enum's zero value until set, and with no DefaultValue it
    ''' is written every time.
    ''' </summary>
    Private sortDirectionField As DataListSortDirection
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property DataListID() As System.Guid
        Get
            Return Me.dataListIDField
        End Get
        Set
            Me.dataListIDField = value
            Me.RaisePropertyChanged("DataListID")
        End Set
    End Property
    
    ''' <summary>
    ''' DefaultValue compares the current string to "", so assigning an empty name after a non-empty
    ''' one removes the element again.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1), _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property DataListName() As String
        Get
            Return Me.dataListNameField
        End Get
        Set
            Me.dataListNameField = value
            Me.RaisePropertyChanged("DataListName")
        End Set
    End Property
    
    ''' <summary>
    ''' Order 2 places this after DataListName and before Parameters in the serialized element
    ''' sequence.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property ContextRecordID() As String
        Get
            Return Me.contextRecordIDField
        End Get
        Set
            Me.contextRecordIDField = value
            Me.RaisePropertyChanged("ContextRecordID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property Parameters() As DataFormItem
        Get
            Return Me.parametersField
        End Get
        Set
            Me.parametersField = value
            Me.RaisePropertyChanged("Parameters")
        End Set
    End Property
    
    ''' <summary>
    ''' DefaultValueAttribute(0) is an Integer constant, matching the property type so the
    ''' comparison with the current value succeeds.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=4), _
     System.ComponentModel.DefaultValueAttribute(0)>  _
    Public Property MaxRows() As Integer
        Get
            Return Me.maxRowsField
        End Get
        Set
            Me.maxRowsField = value
            Me.RaisePropertyChanged("MaxRows")
        End Set
    End Property
    
    ''' <summary>
    ''' Order 5 follows MaxRows; both share the zero-means-omitted rule.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=5), _
     System.ComponentModel.DefaultValueAttribute(0)>  _
    Public Property MaxTotalRecords() As Integer
        Get
            Return Me.maxTotalRecordsField
        End Get
        Set
            Me.maxTotalRecordsField = value
            Me.RaisePropertyChanged("MaxTotalRecords")
        End Set
    End Property
    
    ''' <summary>
    ''' Guid element with no default, so it is always serialized, including Guid.Empty when never
    ''' assigned.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
    Public Property ViewFormID() As System.Guid
        Get
            Return Me.viewFormIDField
        End Get
        Set
            Me.viewFormIDField = value
            Me.RaisePropertyChanged("ViewFormID")
        End Set
    End Property
    
    ''' <summary>
    ''' Because the default is "ID" rather than "", assigning "" here does not omit the element; it
    ''' writes an empty RecordIDColumn element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=7), _
     System.ComponentModel.DefaultValueAttribute("ID")>  _
    Public Property RecordIDColumn() As String
        Get
            Return Me.recordIDColumnField
        End Get
        Set
            Me.recordIDColumnField = value
            Me.RaisePropertyChanged("RecordIDColumn")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=8), _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property IncludeMetaData() As Boolean
        Get
            Return Me.includeMetaDataField
        End Get
        Set
            Me.includeMetaDataField = value
            Me.RaisePropertyChanged("IncludeMetaData")
        End Set
    End Property
    
    ''' <summary>
    ''' Order 9 sits between IncludeMetaData and IgnoreInvalidFilters; changing it would reorder the
    ''' emitted elements.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
    Public Property SecurityContext() As RequestSecurityContext
        Get
            Return Me.securityContextField
        End Get
        Set
            Me.securityContextField = value
            Me.RaisePropertyChanged("SecurityContext")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=10), _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property IgnoreInvalidFilters() As Boolean
        Get
            Return Me.ignoreInvalidFiltersField
        End Get
        Set
            Me.ignoreInvalidFiltersField = value
            Me.RaisePropertyChanged("IgnoreInvalidFilters")
        End Set
    End Property
    
    ''' <summary>
    ''' Order 11; omitted while False as set up by its field initializer.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=11), _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property ResultsAsXml() As Boolean
        Get
            Return Me.resultsAsXmlField
        End Get
        Set
            Me.resultsAsXmlField = value
            Me.RaisePropertyChanged("ResultsAsXml")
        End Set
    End Property
    
    ''' <summary>
    ''' No DefaultValue, so emission depends only on whether the string is null.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=12)>  _
    Public Property UserSettingsPath() As String
        Get
            Return Me.userSettingsPathField
        End Get
        Set
            Me.userSettingsPathField = value
            Me.RaisePropertyChanged("UserSettingsPath")
        End Set
    End Property
    
    ''' <summary>
    ''' Stored as a plain string; its content is not checked against the list's fields here.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=13)>  _
    Public Property SortFieldID() As String
        Get
            Return Me.sortFieldIDField
        End Get
        Set
            Me.sortFieldIDField = value
            Me.RaisePropertyChanged("SortFieldID")
        End Set
    End Property
    
    ''' <summary>
    ''' Last element, Order 14, written after SortFieldID.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=14)>  _
    Public Property SortDirection() As DataListSortDirection
        Get
            Return Me.sortDirectionField
        End Get
        Set
            Me.sortDirectionField = value
            Me.RaisePropertyChanged("SortDirection")
        End Set
    End Property
End Class

''' <summary>
''' Request with four child elements: a Guid, two strings and an array of DashboardParameter
''' serialized as a wrapped list.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class DashboardGetDataRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' Guid.Empty until set and always emitted.
    ''' </summary>
    Private dashboardIDField As System.Guid
    
    ''' <summary>
    ''' Unlike DataListLoadRequest's field of the same name, this has no "" initializer and no
    ''' DefaultValue, so it is simply omitted while null.
    ''' </summary>
    Private contextRecordIDField As String
    
    ''' <summary>
    ''' Null by default and omitted in that state.
    ''' </summary>
    Private xmlDataItemNameField As String
    
    ''' <summary>
    ''' Array field, Nothing until assigned; XmlSerializer writes no Parameters wrapper for a null
    ''' array but writes an empty wrapper for a zero-length one.
    ''' </summary>
    Private parametersField() As DashboardParameter
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property DashboardID() As System.Guid
        Get
            Return Me.dashboardIDField
        End Get
        Set
            Me.dashboardIDField = value
            Me.RaisePropertyChanged("DashboardID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property ContextRecordID() As String
        Get
            Return Me.contextRecordIDField
        End Get
        Set
            Me.contextRecordIDField = value
            Me.RaisePropertyChanged("ContextRecordID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property XmlDataItemName() As String
        Get
            Return Me.xmlDataItemNameField
        End Get
        Set
            Me.xmlDataItemNameField = value
            Me.RaisePropertyChanged("XmlDataItemName")
        End Set
    End Property
    
    ''' <summary>
    ''' XmlArray makes Parameters a wrapper element and XmlArrayItem names each entry "param", e.g.
    ''' two entries give &lt;Parameters&gt;&lt;param/&gt;&lt;param/&gt;&lt;/Parameters&gt;.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=3),  _
     System.Xml.Serialization.XmlArrayItemAttribute("param")>  _
    Public Property Parameters() As DashboardParameter()
        Get
            Return Me.parametersField
        End Get
        Set
            ' The array reference itself is stored, so later edits to its elements by the caller
            ' show up in the request without raising any notification.
            Me.parametersField = value
            Me.RaisePropertyChanged("Parameters")
        End Set
    End Property
End Class

''' <summary>
''' Request carrying a single Guid element, DeferredResultKey, at Order 0.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class BusinessProcessLaunchGetDeferredResultRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' Guid.Empty until assigned and always serialized.
    ''' </summary>
    Private deferredResultKeyField As System.Guid
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property DeferredResultKey() As System.Guid
        Get
            Return Me.deferredResultKeyField
        End Get
        Set
            Me.deferredResultKeyField = value
            ' Same store-then-notify sequence as every setter here, with no check on the key's
            ' value.
            Me.RaisePropertyChanged("DeferredResultKey")
        End Set
    End Property
End Class

''' <summary>
''' Request with seven child elements at Order 0 through 6: five Guids, a DataFormItem and a
''' security context. The five Guids have no defaults, so every one is written even when left unset.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class BusinessProcessLaunchRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' Guid.Empty until set; serialized regardless.
    ''' </summary>
    Private businessProcessIDField As System.Guid
    
    Private parameterSetIDField As System.Guid
    
    Private businessProcessStatusIDField As System.Guid
    
    Private fileUploadKeyField As System.Guid
    
    ''' <summary>
    ''' Null until assigned; the DataItem element appears only once a DataFormItem is set.
    ''' </summary>
    Private dataItemField As DataFormItem
    
    ''' <summary>
    ''' Omitted from the XML while Nothing.
    ''' </summary>
    Private securityContextField As RequestSecurityContext
    
    ''' <summary>
    ''' Written at Order 6, after SecurityContext, and emitted even when still Guid.Empty.
    ''' </summary>
    Private deferredResultKeyField As System.Guid
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property BusinessProcessID() As System.Guid
        Get
            Return Me.businessProcessIDField
        End Get
        Set
            Me.businessProcessIDField = value
            Me.RaisePropertyChanged("BusinessProcessID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property ParameterSetID() As System.Guid
        Get
            Return Me.parameterSetIDField
        End Get
        Set
            Me.parameterSetIDField = value
            Me.RaisePropertyChanged("ParameterSetID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property BusinessProcessStatusID() As System.Guid
        Get
            Return Me.businessProcessStatusIDField
        End Get
        Set
            Me.businessProcessStatusIDField = value
            Me.RaisePropertyChanged("BusinessProcessStatusID")
        End Set
    End Property
    
    ''' <summary>
    ''' FileUploadKey is a Guid like the other identifiers here; no link to any upload is checked by
    ''' this class.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property FileUploadKey() As System.Guid
        Get
            Return Me.fileUploadKeyField
        End Get
        Set
            Me.fileUploadKeyField = value
            Me.RaisePropertyChanged("FileUploadKey")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
    Public Property DataItem() As DataFormItem
        Get
            Return Me.dataItemField
        End Get
        Set
            Me.dataItemField = value
            Me.RaisePropertyChanged("DataItem")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
    Public Property SecurityContext() As RequestSecurityContext
        Get
            Return Me.securityContextField
        End Get
        Set
            Me.securityContextField = value
            Me.RaisePropertyChanged("SecurityContext")
        End Set
    End Property
    
    ''' <summary>
    ''' The last element, so DeferredResultKey is always the final child written for this request.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
    Public Property DeferredResultKey() As System.Guid
        Get
            Return Me.deferredResultKeyField
        End Get
        Set
            Me.deferredResultKeyField = value
            Me.RaisePropertyChanged("DeferredResultKey")
        End Set
    End Property
End Class

''' <summary>
''' Single-element request holding only a DeferredResultKey Guid at Order 0.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class AdHocQueryProcessGetDeferredResultRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' Guid.Empty until assigned and always serialized.
    ''' </summary>
    Private deferredResultKeyField As System.Guid
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property DeferredResultKey() As System.Guid
        Get
            Return Me.deferredResultKeyField
        End Get
        Set
            Me.deferredResultKeyField = value
            Me.RaisePropertyChanged("DeferredResultKey")
        End Set
    End Property
End Class

''' <summary>
''' Request with four wrapped arrays (Order 0-3), two further elements (Order 4-5) and six XML
''' attributes. Attribute members carry no Order, so adding an attribute never disturbs the element
''' sequence.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class AdHocQueryProcessRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' Each of the four array fields is Nothing until assigned, and a null array leaves its wrapper
    ''' element out of the XML.
    ''' </summary>
    Private selectFieldsField() As AdHocQuerySelectField
    
    Private filterFieldsField() As AdHocQueryFilterField
    
    Private sortFieldsField() As AdHocQuerySortField
    
    Private groupFilterFieldsField() As AdHocQueryGroupFilterField
    
    Private securityContextField As RequestSecurityContext
    
    Private deferredResultKeyField As System.Guid
    
    Private adHocQueryIDField As System.Guid
    
    Private queryViewIDField As System.Guid
    
    Private maxRecordsField As Integer = 0
    
    ''' <summary>
    ''' True matches DefaultValue(true), so DoReturnData is omitted unless set to False, which then
    ''' writes DoReturnData="false".
    ''' </summary>
    Private doReturnDataField As Boolean = true
    
    ''' <summary>
    ''' Same true default as doReturnDataField; only a False value is written.
    ''' </summary>
    Private suppressDuplicateRowsField As Boolean = true
    
    ''' <summary>
    ''' False default, so BypassRecordCount appears only when True.
    ''' </summary>
    Private bypassRecordCountField As Boolean = false
    
    ''' <summary>
    ''' Every one of the four arrays names its items "f"; they stay distinct because each sits
    ''' inside its own wrapper, e.g. three select fields give
    ''' &lt;SelectFields&gt;&lt;f/&gt;&lt;f/&gt;&lt;f/&gt;&lt;/SelectFields&gt;.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute("f")>  _
    Public Property SelectFields() As AdHocQuerySelectField()
        Get
            Return Me.selectFieldsField
        End Get
        Set
            Me.selectFieldsField = value
            Me.RaisePropertyChanged("SelectFields")
        End Set
    End Property
    
    ''' <summary>
    ''' Wrapper FilterFields at Order 1, with the same "f" item name as the other arrays.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=1),  _
     System.Xml.Serialization.XmlArrayItemAttribute("f")>  _
    Public Property FilterFields() As AdHocQueryFilterField()
        Get
            Return Me.filterFieldsField
        End Get
        Set
            Me.filterFieldsField = value
            Me.RaisePropertyChanged("FilterFields")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayAttribute(Order:=2),  _
     System.Xml.Serialization.XmlArrayItemAttribute("f")>  _
    Public Property SortFields() As AdHocQuerySortField()
        Get
            Return Me.sortFieldsField
        End Get
        Set
            Me.sortFieldsField = value
            Me.RaisePropertyChanged("SortFields")
        End Set
    End Property
    
    ''' <summary>
    ''' Order 3 is the last array; SecurityContext and DeferredResultKey follow as plain elements.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=3),  _
     System.Xml.Serialization.XmlArrayItemAttribute("f")>  _
    Public Property GroupFilterFields() As AdHocQueryGroupFilterField()
        Get
            Return Me.groupFilterFieldsField
        End Get
        Set
            Me.groupFilterFieldsField = value
            Me.RaisePropertyChanged("GroupFilterFields")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
    Public Property SecurityContext() As RequestSecurityContext
        Get
            Return Me.securityContextField
        End Get
        Set
            Me.securityContextField = value
            Me.RaisePropertyChanged("SecurityContext")
        End Set
    End Property
    
    ''' <summary>
    ''' Guid element at Order 5, emitted even when never assigned.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
    Public Property DeferredResultKey() As System.Guid
        Get
            Return Me.deferredResultKeyField
        End Get
        Set
            Me.deferredResultKeyField = value
            Me.RaisePropertyChanged("DeferredResultKey")
        End Set
    End Property
    
    ''' <summary>
    ''' AdHocQueryID and QueryViewID are attributes with no default, so both are always present on
    ''' the request element.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property AdHocQueryID() As System.Guid
        Get
            Return Me.adHocQueryIDField
        End Get
        Set
            Me.adHocQueryIDField = value
            Me.RaisePropertyChanged("AdHocQueryID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property QueryViewID() As System.Guid
        Get
            Return Me.queryViewIDField
        End Get
        Set
            Me.queryViewIDField = value
            Me.RaisePropertyChanged("QueryViewID")
        End Set
    End Property
    
    ''' <summary>
    ''' As an attribute with DefaultValue(0), MaxRecords is left off when zero and written as e.g.
    ''' MaxRecords="100" otherwise.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(0)>  _
    Public Property MaxRecords() As Integer
        Get
            Return Me.maxRecordsField
        End Get
        Set
            Me.maxRecordsField = value
            Me.RaisePropertyChanged("MaxRecords")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property DoReturnData() As Boolean
        Get
            Return Me.doReturnDataField
        End Get
        Set
            Me.doReturnDataField = value
            Me.RaisePropertyChanged("DoReturnData")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property SuppressDuplicateRows() As Boolean
        Get
            Return Me.suppressDuplicateRowsField
        End Get
        Set
            Me.suppressDuplicateRowsField = value
            Me.RaisePropertyChanged("SuppressDuplicateRows")
        End Set
    End Property
    
    ''' <summary>
    ''' Only a True value produces this attribute.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property BypassRecordCount() As Boolean
        Get
            Return Me.bypassRecordCountField
        End Get
        Set
            Me.bypassRecordCountField = value
            Me.RaisePropertyChanged("BypassRecordCount")
        End Set
    End Property
End Class

''' <summary>
''' Request with only a DeferredResultKey Guid element at Order 0.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class SmartQueryLoadGetDeferredResultRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' Guid.Empty until assigned and always serialized.
    ''' </summary>
    Private deferredResultKeyField As System.Guid
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property DeferredResultKey() As System.Guid
        Get
            Return Me.deferredResultKeyField
        End Get
        Set
            Me.deferredResultKeyField = value
            Me.RaisePropertyChanged("DeferredResultKey")
        End Set
    End Property
End Class

''' <summary>
''' Request with three child elements (Filter, SecurityContext, DeferredResultKey) and five XML
''' attributes identifying and limiting the query.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class SmartQueryLoadRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' Null until assigned; no Filter element is written in that case.
    ''' </summary>
    Private filterField As DataFormItem
    
    Private securityContextField As RequestSecurityContext
    
    Private deferredResultKeyField As System.Guid
    
    Private smartQueryIDField As System.Guid
    
    Private smartQueryInstanceIDField As System.Guid
    
    ''' <summary>
    ''' "" matches the DefaultValue on SmartQueryName, so an unnamed request writes no
    ''' SmartQueryName attribute.
    ''' </summary>
    Private smartQueryNameField As String = ""
    
    ''' <summary>
    ''' Zero default, omitted from the attributes while 0.
    ''' </summary>
    Private maxRecordsField As Integer = 0
    
    ''' <summary>
    ''' True default; only a False value adds DoReturnData="false".
    ''' </summary>
    Private doReturnDataField As Boolean = true
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property Filter() As DataFormItem
        Get
            Return Me.filterField
        End Get
        Set
            Me.filterField = value
            Me.RaisePropertyChanged("Filter")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property SecurityContext() As RequestSecurityContext
        Get
            Return Me.securityContextField
        End Get
        Set
            Me.securityContextField = value
            Me.RaisePropertyChanged("SecurityContext")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property DeferredResultKey() As System.Guid
        Get
            Return Me.deferredResultKeyField
        End Get
        Set
            Me.deferredResultKeyField = value
            Me.RaisePropertyChanged("DeferredResultKey")
        End Set
    End Property
    
    ''' <summary>
    ''' Both ID attributes are Guids with no default, so each is written even when left as
    ''' Guid.Empty.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property SmartQueryID() As System.Guid
        Get
            Return Me.smartQueryIDField
        End Get
        Set
            Me.smartQueryIDField = value
            Me.RaisePropertyChanged("SmartQueryID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property SmartQueryInstanceID() As System.Guid
        Get
            Return Me.smartQueryInstanceIDField
        End Get
        Set
            Me.smartQueryInstanceIDField = value
            Me.RaisePropertyChanged("SmartQueryInstanceID")
        End Set
    End Property
    
    ''' <summary>
    ''' Setting the name back to "" removes the attribute, since the DefaultValue comparison is done
    ''' at serialization time.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property SmartQueryName() As String
        Get
            Return Me.smartQueryNameField
        End Get
        Set
            Me.smartQueryNameField = value
            Me.RaisePropertyChanged("SmartQueryName")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(0)>  _
    Public Property MaxRecords() As Integer
        Get
            Return Me.maxRecordsField
        End Get
        Set
            Me.maxRecordsField = value
            Me.RaisePropertyChanged("MaxRecords")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(true)>  _
    Public Property DoReturnData() As Boolean
        Get
            Return Me.doReturnDataField
        End Get
        Set
            Me.doReturnDataField = value
            Me.RaisePropertyChanged("DoReturnData")
        End Set
    End Property
End Class

''' <summary>
''' Request with seven child elements at Order 0 through 6. Of these, SearchListName, MaxRecords and
''' ReturnSearchFilters have defaults that keep them out of the XML while unchanged.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class SearchListLoadRequest
    Inherits ServiceRequest
    
    Private searchListIDField As System.Guid
    
    ''' <summary>
    ''' "" pairs with DefaultValue(""), so the name element is omitted until a non-empty name is
    ''' set.
    ''' </summary>
    Private searchListNameField As String = ""
    
    Private filterField As DataFormItem
    
    ''' <summary>
    ''' Zero default means the MaxRecords element is written only for non-zero values, negative ones
    ''' included.
    ''' </summary>
    Private maxRecordsField As Integer = 0
    
    Private securityContextField As RequestSecurityContext
    
    ''' <summary>
    ''' Written only when True.
    ''' </summary>
    Private returnSearchFiltersField As Boolean = false
    
    ''' <summary>
    ''' Guid.Empty until assigned; always emitted as the final element.
    ''' </summary>
    Private taskIDField As System.Guid
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property SearchListID() As System.Guid
        Get
            Return Me.searchListIDField
        End Get
        Set
            Me.searchListIDField = value
            Me.RaisePropertyChanged("SearchListID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property SearchListName() As String
        Get
            Return Me.searchListNameField
        End Get
        Set
            Me.searchListNameField = value
            Me.RaisePropertyChanged("SearchListName")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property Filter() As DataFormItem
        Get
            Return Me.filterField
        End Get
        Set
            Me.filterField = value
            Me.RaisePropertyChanged("Filter")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=3),  _
     System.ComponentModel.DefaultValueAttribute(0)>  _
    Public Property MaxRecords() As Integer
        Get
            Return Me.maxRecordsField
        End Get
        Set
            Me.maxRecordsField = value
            Me.RaisePropertyChanged("MaxRecords")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
    Public Property SecurityContext() As RequestSecurityContext
        Get
            Return Me.securityContextField
        End Get
        Set
            Me.securityContextField = value
            Me.RaisePropertyChanged("SecurityContext")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=5),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property ReturnSearchFilters() As Boolean
        Get
            Return Me.returnSearchFiltersField
        End Get
        Set
            Me.returnSearchFiltersField = value
            Me.RaisePropertyChanged("ReturnSearchFilters")
        End Set
    End Property
    
    ''' <summary>
    ''' TaskID sits at Order 6 after ReturnSearchFilters.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
    Public Property TaskID() As System.Guid
        Get
            Return Me.taskIDField
        End Get
        Set
            Me.taskIDField = value
            Me.RaisePropertyChanged("TaskID")
        End Set
    End Property
End Class

''' <summary>
''' Request with only a DeferredResultKey Guid element at Order 0.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class RecordOperationPerformGetDeferredResultRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' Guid.Empty until assigned and always serialized.
    ''' </summary>
    Private deferredResultKeyField As System.Guid
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property DeferredResultKey() As System.Guid
        Get
            Return Me.deferredResultKeyField
        End Get
        Set
            Me.deferredResultKeyField = value
            Me.RaisePropertyChanged("DeferredResultKey")
        End Set
    End Property
End Class

''' <summary>
''' Request with four child elements: the operation's Guid and name, a string ID, and a security
''' context.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class RecordOperationGetPromptRequest
    Inherits ServiceRequest
    
    Private recordOperationIDField As System.Guid
    
    ''' <summary>
    ''' "" matches DefaultValue(""), so the name is omitted until set to something non-empty.
    ''' </summary>
    Private recordOperationNameField As String = ""
    
    ''' <summary>
    ''' No initializer or DefaultValue; the ID element appears only when a non-null string is
    ''' assigned.
    ''' </summary>
    Private idField As String
    
    Private securityContextField As RequestSecurityContext
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property RecordOperationID() As System.Guid
        Get
            Return Me.recordOperationIDField
        End Get
        Set
            Me.recordOperationIDField = value
            Me.RaisePropertyChanged("RecordOperationID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property RecordOperationName() As String
        Get
            Return Me.recordOperationNameField
        End Get
        Set
            Me.recordOperationNameField = value
            Me.RaisePropertyChanged("RecordOperationName")
        End Set
    End Property
    
    ''' <summary>
    ''' Order 2 places ID after the operation's Guid and name; the value is a string, not a Guid.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property ID() As String
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
            Me.RaisePropertyChanged("ID")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property SecurityContext() As RequestSecurityContext
        Get
            Return Me.securityContextField
        End Get
        Set
            Me.securityContextField = value
            Me.RaisePropertyChanged("SecurityContext")
        End Set
    End Property
End Class

''' <summary>
''' Request with two child elements and one attribute. Here RecordOperationName is Order 0 and
''' RecordOperationID Order 1, the reverse of RecordOperationGetPromptRequest, so the two types emit
''' these elements in opposite order.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class RecordOperationGetMetaDataRequest
    Inherits ServiceRequest
    
    ''' <summary>
    ''' "" initializer and matching DefaultValue keep the name out of the XML until a non-empty name
    ''' is set.
    ''' </summary>
    Private recordOperationNameField As String = ""
    
    ''' <summary>
    ''' Guid.Empty until assigned and always emitted.
    ''' </summary>
    Private recordOperationIDField As System.Guid
    
    Private returnRecordOperationSpecField As Boolean = false
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property RecordOperationName() As String
        Get
            Return Me.recordOperationNameField
        End Get
        Set
            Me.recordOperationNameField = value
            Me.RaisePropertyChanged("RecordOperationName")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property RecordOperationID() As System.Guid
        Get
            Return Me.recordOperationIDField
        End Get
        Set
            Me.recordOperationIDField = value
            Me.RaisePropertyChanged("RecordOperationID")
        End Set
    End Property
    
    ''' <summary>
    ''' Attribute written only when True, since False is both the initializer and the declared
    ''' default.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute(false)>  _
    Public Property ReturnRecordOperationSpec() As Boolean
        Get
            Return Me.returnRecordOperationSpecField
        End Get
        Set
            Me.returnRecordOperationSpecField = value
            Me.RaisePropertyChanged("ReturnRecordOperationSpec")
        End Set
    End Property
End Class

' Defines the request messages a client sends to the web service for batch entry, ad-hoc and smart
' queries, saved reports and data lists, user page history, favorites, home pages and settings.
' Each class inherits ServiceRequest and adds only public fields, so the XML a caller produces
' depends entirely on field types, serialization attributes and initializers. XmlSerializer writes
' each field as a child element unless it is marked as an XML attribute. It omits a field whose
' value equals its DefaultValueAttribute. All classes share one XML type namespace, so the
' receiver matches them by name within it.
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.XmlTypes.Security
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ServiceProxy
    
    ''' <summary>
    ''' Asks for validation of the batch named by BatchID, with three switches. The class
    ''' attributes, repeated on every class below, allow runtime serialization, make the debugger
    ''' step over the class, keep design tools in code view, and fix the XML type namespace. Each
    ''' switch's initializer equals its declared default, so a fresh instance writes none of them.
    ''' For example, setting only ValidateTotalAmount to True adds just that element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
     System.SerializableAttribute()>  _
    Public Class BatchValidateRequest
        Inherits ServiceRequest
        
        ''' <summary>
        ''' No DefaultValueAttribute here, so BatchID is written on every request, even when the
        ''' caller never assigned it.
        ''' </summary>
        Public BatchID As System.Guid
        
        <System.ComponentModel.DefaultValueAttribute(false)>  _
        Public ValidateTotalAmount As Boolean = false
        
        <System.ComponentModel.DefaultValueAttribute(false)>  _
        Public ValidateTotalRecords As Boolean = false
        
        ''' <summary>
        ''' This switch starts True, and True is also its declared default, so it appears in the XML
        ''' only when a caller sets it to False. The initializer and the attribute must change
        ''' together. If they diverged, a value equal to the attribute would be left out, and a
        ''' reader using this class would restore the initializer in its place.
        ''' </summary>
        <System.ComponentModel.DefaultValueAttribute(true)>  _
        Public CheckForDuplicateRecords As Boolean = true
    End Class
    
    ''' <summary>
    ''' Carries only the ID of the item whose metadata is requested.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
     System.SerializableAttribute()>  _
    Public Class BatchTemplateGetMetaDataRequest
        Inherits ServiceRequest
        
        ''' <summary>
        ''' Marked as an XML attribute, so the ID is written on the request element itself rather
        ''' than as a child element. Attributes can hold only simple values.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public ID As System.Guid
    End Class
    
    ''' <summary>
    ''' Sends rows to store in a batch, the keys of rows to delete, and switches for how the save
    ''' runs. Rows and DeletedRows carry no item-name override, so each entry is written under a
    ''' wrapper element named after the field, using an element name taken from its type. An array
    ''' left as Nothing is omitted entirely.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
     System.SerializableAttribute()>  _
    Public Class BatchSaveRequest
        Inherits ServiceRequest
        
        Public BatchID As System.Guid
        
        ''' <summary>
        ''' The default is given as the text "0" converted to Long, which equals the initializer.
        ''' TSLong is therefore written only when non-zero: a value of 42 is sent, and 0 is not.
        ''' </summary>
        <System.ComponentModel.DefaultValueAttribute(GetType(Long), "0")>  _
        Public TSLong As Long = 0
        
        ''' <summary>
        ''' Each BatchDataRow is serialized as a nested element. Its own shape is defined by that
        ''' type, not here.
        ''' </summary>
        Public Rows() As BatchDataRow
        
        ''' <summary>
        ''' Deleted rows are identified by strings, not Guids, so any format check happens on the
        ''' receiving side.
        ''' </summary>
        Public DeletedRows() As String
        
        <System.ComponentModel.DefaultValueAttribute(false)>  _
        Public ClearRowMessages As Boolean = false
        
        ''' <summary>
        ''' Starts True with a True default, so the element is sent only when a caller turns credit
        ''' card processing off.
        ''' </summary>
        <System.ComponentModel.DefaultValueAttribute(true)>  _
        Public ProcessCreditCards As Boolean = true
        
        ''' <summary>
        ''' Sent only when set to True. When absent, a reader using this class gets False from the
        ''' initializer.
        ''' </summary>
        <System.ComponentModel.DefaultValueAttribute(false)>  _
        Public UseBulkAddDeDupe As Boolean = false
    End Class
    
    ''' <summary>
    ''' Requests a window of rows from a batch. StartingSequence and NumberOfRecords both default to
    ''' 0 and are omitted at 0. A request with StartingSequence 100 and NumberOfRecords 50 sends
    ''' both elements, while a request with neither set sends only BatchID and any switches that are
    ''' True.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
     System.SerializableAttribute()>  _
    Public Class BatchLoadRequest
        Inherits ServiceRequest
        
        Public BatchID As System.Guid
        
        <System.ComponentModel.DefaultValueAttribute(GetType(Long), "0")>  _
        Public StartingSequence As Long = 0
        
        <System.ComponentModel.DefaultValueAttribute(GetType(Long), "0")>  _
        Public NumberOfRecords As Long = 0
        
        ''' <summary>
        ''' ReturnNumberOfRecords and the switch below are each written only when True.
        ''' </summary>
        <System.ComponentModel.DefaultValueAttribute(false)>  _
        Public ReturnNumberOfRecords As Boolean = false
        
        <System.ComponentModel.DefaultValueAttribute(false)>  _
        Public ReturnProperties As Boolean = false
    End Class
    
    ''' <summary>
    ''' Asks for default values for a batch template, given the form fields and an optional data
    ''' form item as context.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
     System.SerializableAttribute()>  _
    Public Class BatchDefaultsLoadRequest
        Inherits ServiceRequest
        
        ''' <summary>
        ''' Always written, because there is no declared default.
        ''' </summary>
        Public BatchTemplateID As System.Guid
        
        ''' <summary>
        ''' XmlArrayItemAttribute names each entry FormField, so two entries produce a FormFields
        ''' wrapper holding two FormField elements.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("FormField")>  _
        Public FormFields() As Eltelix.DorveTec.XmlTypes.FormField
        
        ''' <summary>
        ''' Written as one nested element, or left out when Nothing.
        ''' </summary>
        Public DataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
    End Class
    
    ''' <summary>
    ''' Asks whether the current user is granted a given kind of access to the ad-hoc query with
    ''' this ID.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
     System.SerializableAttribute()>  _
    Public Class AdHocQueryUserGrantedRequest
        Inherits ServiceRequest
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public ID As System.Guid
        
        ''' <summary>
        ''' Written as an attribute holding the enum member's name. With no default, it is always
        ''' present, even at the enum's first value.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public SecurityType As AdHocQueryUserGrantedSecurityType
    End Class
    
    ''' <summary>
    ''' Saves a smart query built from an ad-hoc query definition: select, filter, sort and
    ''' group-filter fields, output fields and parameters, plus identifying attributes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
     System.SerializableAttribute()>  _
    Public Class AdHocQuerySaveSmartQueryRequest
        Inherits ServiceRequest
        
        ''' <summary>
        ''' All six field arrays use the same item name "f". Only the wrapper element, named after
        ''' the field, tells them apart on the wire, so renaming a field changes the XML even though
        ''' the item names stay the same.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("f")>  _
        Public SelectFields() As AdHocQuerySelectField
        
        <System.Xml.Serialization.XmlArrayItemAttribute("f")>  _
        Public FilterFields() As AdHocQueryFilterField
        
        <System.Xml.Serialization.XmlArrayItemAttribute("f")>  _
        Public SortFields() As AdHocQuerySortField
        
        <System.Xml.Serialization.XmlArrayItemAttribute("f")>  _
        Public GroupFilterFields() As AdHocQueryGroupFilterField
        
        <System.Xml.Serialization.XmlArrayItemAttribute("f")>  _
        Public SmartQueryOutputFields() As AdHocQuerySmartQueryOutputField
        
        ''' <summary>
        ''' Parameters reuse the select-field type, so each parameter is serialized exactly like a
        ''' selected field.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("f")>  _
        Public SmartQueryParameters() As AdHocQuerySelectField
        
        ''' <summary>
        ''' A single nested element. It is left out when Nothing, since nullable output is not
        ''' requested.
        ''' </summary>
        Public PrimaryKeyField As AdHocQuerySelectField
        
        ''' <summary>
        ''' The three Guid attributes have no defaults and are written on every request.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public SmartQueryID As System.Guid
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public AdHocQueryID As System.Guid
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public QueryViewID As System.Guid
        
        ''' <summary>
        ''' A string attribute with no default. It is written whenever it holds a value, and left
        ''' out when Nothing, because XML attributes have no null marker.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public SmartQueryName As String
        
        ''' <summary>
        ''' Starts empty, which is also its declared default, so a description is written only when
        ''' it has text. A reader gets the empty initializer back when the attribute is missing.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(),  _
         System.ComponentModel.DefaultValueAttribute("")>  _
        Public SmartQueryDescription As String = ""
        
        <System.Xml.Serialization.XmlAttributeAttribute(),  _
         System.ComponentModel.DefaultValueAttribute("")>  _
        Public RecordType As String = ""
        
        ''' <summary>
        ''' Written as the attribute value true only when set. Otherwise it is omitted and reads
        ''' back as False.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(),  _
         System.ComponentModel.DefaultValueAttribute(false)>  _
        Public SuppressDuplicateRows As Boolean = false
    End Class
    
    ''' <summary>
    ''' Bundles a report-definition build request and a report save request into one message. Both
    ''' are written as nested elements. Because each nested object is itself a ServiceRequest,
    ''' whatever fields that base type declares are serialized again inside each one.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
     System.SerializableAttribute()>  _
    Public Class AdHocQuerySaveReportToCatalogAndReportServerRequest
        Inherits ServiceRequest
        
        Public AdHocQueryBuildReportDefinitionRequest As AdHocQueryBuildReportDefinitionRequest
        
        Public AdHocQuerySaveReportRequest As AdHocQuerySaveReportRequest
    End Class
    
    ''' <summary>
    ''' Describes the query fields and layout options used to build a report definition. It shares
    ''' its field arrays and most attributes with the save request below, so a caller can fill both
    ''' from the same query state.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
     System.SerializableAttribute()>  _
    Public Class AdHocQueryBuildReportDefinitionRequest
        Inherits ServiceRequest
        
        ''' <summary>
        ''' Optional nested element that names the field supplying the context record ID. It is
        ''' omitted when Nothing.
        ''' </summary>
        Public ContextRecordIDField As AdHocQuerySelectField
        
        <System.Xml.Serialization.XmlArrayItemAttribute("f")>  _
        Public SelectFields() As AdHocQuerySelectField
        
        <System.Xml.Serialization.XmlArrayItemAttribute("f")>  _
        Public FilterFields() As AdHocQueryFilterField
        
        <System.Xml.Serialization.XmlArrayItemAttribute("f")>  _
        Public SortFields() As AdHocQuerySortField
        
        <System.Xml.Serialization.XmlArrayItemAttribute("f")>  _
        Public GroupFilterFields() As AdHocQueryGroupFilterField
        
        <System.Xml.Serialization.XmlAttributeAttribute(),  _
         System.ComponentModel.DefaultValueAttribute("")>  _
        Public ReportName As String = ""
        
        ''' <summary>
        ''' The declared default is the integer 0 and the initializer is Portrait. The
        ''' omit-when-default rule compares the field against the declared default, so keep the two
        ''' consistent through the enum's numbering if either changes.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(),  _
         System.ComponentModel.DefaultValueAttribute(0)>  _
        Public ReportOrientation As ReportOrientationType = ReportOrientationType.Portrait
        
        <System.Xml.Serialization.XmlAttributeAttribute(),  _
         System.ComponentModel.DefaultValueAttribute("")>  _
        Public ContextRecordTypeName As String = ""
        
        ''' <summary>
        ''' Unlike the Guid IDs in this class, ContextRecordTypeID is a string. It is left out while
        ''' empty instead of always being written.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(),  _
         System.ComponentModel.DefaultValueAttribute("")>  _
        Public ContextRecordTypeID As String = ""
        
        ''' <summary>
        ''' Always written, because Guid attributes without a default are never omitted.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public QueryViewID As System.Guid
        
        <System.Xml.Serialization.XmlAttributeAttribute(),  _
         System.ComponentModel.DefaultValueAttribute(false)>  _
        Public SuppressDuplicateRows As Boolean = false
    End Class
    
    ''' <summary>
    ''' Saves a report built from an ad-hoc query. It carries the same field arrays as the build
    ''' request, plus the report's ID, description, folder and source query ID.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
     System.SerializableAttribute()>  _
    Public Class AdHocQuerySaveReportRequest
        Inherits ServiceRequest
        
        Public ContextRecordIDField As AdHocQuerySelectField
        
        <System.Xml.Serialization.XmlArrayItemAttribute("f")>  _
        Public SelectFields() As AdHocQuerySelectField
        
        <System.Xml.Serialization.XmlArrayItemAttribute("f")>  _
        Public FilterFields() As AdHocQueryFilterField
        
        <System.Xml.Serialization.XmlArrayItemAttribute("f")>  _
        Public SortFields() As AdHocQuerySortField
        
        <System.Xml.Serialization.XmlArrayItemAttribute("f")>  _
        Public GroupFilterFields() As AdHocQueryGroupFilterField
        
        ''' <summary>
        ''' ReportID, AdHocQueryID and QueryViewID are always written. The optional text attributes
        ''' are written only when they are non-empty.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public ReportID As System.Guid
        
        <System.Xml.Serialization.XmlAttributeAttribute(),  _
         System.ComponentModel.DefaultValueAttribute("")>  _
        Public ReportName As String = ""
        
        <System.Xml.Serialization.XmlAttributeAttribute(),  _
         System.ComponentModel.DefaultValueAttribute("")>  _
        Public ReportDescription As String = ""
        
        ''' <summary>
        ''' Sent only when non-empty. What an absent folder means is decided by the receiver.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(),  _
         System.ComponentModel.DefaultValueAttribute("")>  _
        Public ReportFolder As String = ""
        
        <System.Xml.Serialization.XmlAttributeAttribute(),  _
         System.ComponentModel.DefaultValueAttribute(0)>  _
        Public ReportOrientation As ReportOrientationType = ReportOrientationType.Portrait
        
        <System.Xml.Serialization.XmlAttributeAttribute(),  _
         System.ComponentModel.DefaultValueAttribute("")>  _
        Public ContextRecordTypeName As String = ""
        
        <System.Xml.Serialization.XmlAttributeAttribute(),  _
         System.ComponentModel.DefaultValueAttribute("")>  _
        Public ContextRecordTypeID As String = ""
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public AdHocQueryID As System.Guid
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public QueryViewID As System.Guid
        
        <System.Xml.Serialization.XmlAttributeAttribute(),  _
         System.ComponentModel.DefaultValueAttribute(false)>  _
        Public SuppressDuplicateRows As Boolean = false
    End Class
    
    ''' <summary>
    ''' Saves a data list defined from an ad-hoc query. It adds output fields, parameters, an
    ''' optional context field, and optional RSS feed and feed alert settings to the usual field
    ''' arrays.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
     System.SerializableAttribute()>  _
    Public Class AdHocQuerySaveDataListRequest
        Inherits ServiceRequest
        
        <System.Xml.Serialization.XmlArrayItemAttribute("f")>  _
        Public SelectFields() As AdHocQuerySelectField
        
        <System.Xml.Serialization.XmlArrayItemAttribute("f")>  _
        Public FilterFields() As AdHocQueryFilterField
        
        <System.Xml.Serialization.XmlArrayItemAttribute("f")>  _
        Public SortFields() As AdHocQuerySortField
        
        <System.Xml.Serialization.XmlArrayItemAttribute("f")>  _
        Public GroupFilterFields() As AdHocQueryGroupFilterField
        
        ''' <summary>
        ''' Output fields and parameters use the item name "f" like the other arrays, so their
        ''' wrapper names keep them distinct.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("f")>  _
        Public DataListOutputFields() As AdHocQueryDataListOutputField
        
        <System.Xml.Serialization.XmlArrayItemAttribute("f")>  _
        Public DataListParameters() As AdHocQuerySelectField
        
        Public ContextRecordIDField As AdHocQuerySelectField
        
        ''' <summary>
        ''' RssFeedInfo and FeedAlertInfo are independent nested elements. Either one can be left as
        ''' Nothing, in which case it is omitted.
        ''' </summary>
        Public RssFeedInfo As AdHocQueryDataListRssFeedInfo
        
        Public FeedAlertInfo As AdHocQueryDataListFeedAlertInfo
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public DataListID As System.Guid
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public AdHocQueryID As System.Guid
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public QueryViewID As System.Guid
        
        ''' <summary>
        ''' The name has no default, so it is written whenever it is not Nothing, including when it
        ''' is an empty string.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public DataListName As String
        
        <System.Xml.Serialization.XmlAttributeAttribute(),  _
         System.ComponentModel.DefaultValueAttribute("")>  _
        Public DataListDescription As String = ""
        
        ''' <summary>
        ''' A string here, written only while non-empty.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(),  _
         System.ComponentModel.DefaultValueAttribute("")>  _
        Public ContextRecordType As String = ""
        
        <System.Xml.Serialization.XmlAttributeAttribute(),  _
         System.ComponentModel.DefaultValueAttribute(false)>  _
        Public SuppressDuplicateRows As Boolean = false
    End Class
    
    ''' <summary>
    ''' Carries a whole ad-hoc query definition as one nested element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
     System.SerializableAttribute()>  _
    Public Class AdHocQuerySaveRequest
        Inherits ServiceRequest
        
        Public AdHocQuery As AdHocQuery
    End Class
    
    ''' <summary>
    ''' Asks for the static ID set of an ad-hoc query to be refreshed, and optionally passes a
    ''' query-designer flag.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
     System.SerializableAttribute()>  _
    Public Class AdHocQueryRefreshStaticIDSetRequest
        Inherits ServiceRequest
        
        Public AdHocQueryID As System.Guid
        
        ''' <summary>
        ''' Both flags default to False and are then omitted. The class does no cross-checking:
        ''' UseInQueryDesigner set to True without SetUseInQueryDesignerValue is sent exactly as
        ''' given.
        ''' </summary>
        <System.ComponentModel.DefaultValueAttribute(false)>  _
        Public SetUseInQueryDesignerValue As Boolean = false
        
        <System.ComponentModel.DefaultValueAttribute(false)>  _
        Public UseInQueryDesigner As Boolean = false
    End Class
    
    ''' <summary>
    ''' Declares no fields, so its XML holds only members inherited from ServiceRequest.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
     System.SerializableAttribute()>  _
    Public Class AdHocQueryGetSettingsRequest
        Inherits ServiceRequest
    End Class
    
    ''' <summary>
    ''' Looks up a query ID by name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
     System.SerializableAttribute()>  _
    Public Class AdHocQueryGetIDByNameRequest
        Inherits ServiceRequest
        
        ''' <summary>
        ''' A plain element. It is omitted when Nothing and sent as an empty element when set to an
        ''' empty string.
        ''' </summary>
        Public Name As String
    End Class
    
    ''' <summary>
    ''' Requests the query definition behind a smart query.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
     System.SerializableAttribute()>  _
    Public Class AdHocQueryGetDefinitionForSmartQueryRequest
        Inherits ServiceRequest
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public SmartQueryID As System.Guid
        
        ''' <summary>
        ''' Defaults to True, so the attribute is written only as false. The attribute order in this
        ''' declaration has no effect on the XML.
        ''' </summary>
        <System.ComponentModel.DefaultValueAttribute(true),  _
         System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public LoadQueryNodesUsed As Boolean = true
    End Class
    
    ''' <summary>
    ''' Same shape as the smart query request above, keyed by ReportID instead.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
     System.SerializableAttribute()>  _
    Public Class AdHocQueryGetDefinitionForReportRequest
        Inherits ServiceRequest
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public ReportID As System.Guid
        
        <System.ComponentModel.DefaultValueAttribute(true),  _
         System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public LoadQueryNodesUsed As Boolean = true
    End Class
    
    ''' <summary>
    ''' Same shape again, keyed by DataListID.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
     System.SerializableAttribute()>  _
    Public Class AdHocQueryGetDefinitionForDataListRequest
        Inherits ServiceRequest
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public DataListID As System.Guid
        
        <System.ComponentModel.DefaultValueAttribute(true),  _
         System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public LoadQueryNodesUsed As Boolean = true
    End Class
    
    ''' <summary>
    ''' Requests an ad-hoc query definition by its own ID.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
     System.SerializableAttribute()>  _
    Public Class AdHocQueryGetDefinitionRequest
        Inherits ServiceRequest
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public ID As System.Guid
        
        <System.ComponentModel.DefaultValueAttribute(true),  _
         System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public LoadQueryNodesUsed As Boolean = true
        
        ''' <summary>
        ''' Has no declared default, unlike LoadQueryNodesUsed, so it is always written as true or
        ''' false.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public LoadPermissionedRoles As Boolean
    End Class
    
    ''' <summary>
    ''' Deletes an ad-hoc query.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
     System.SerializableAttribute()>  _
    Public Class AdHocQueryDeleteRequest
        Inherits ServiceRequest
        
        ''' <summary>
        ''' Here ID is a child element, not an attribute as in the lookup requests, so the two forms
        ''' are not interchangeable on the wire.
        ''' </summary>
        Public ID As System.Guid
    End Class
    
    ''' <summary>
    ''' Declares no fields of its own, so only inherited members are serialized.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
     System.SerializableAttribute()>  _
    Public Class UserSearchListTaskHistoryGetListRequest
        Inherits ServiceRequest
    End Class
    
    ''' <summary>
    ''' Fetches one task history entry by ID.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
     System.SerializableAttribute()>  _
    Public Class UserSearchListTaskHistoryGetRequest
        Inherits ServiceRequest
        
        Public ID As System.Guid
    End Class
    
    ''' <summary>
    ''' Fetches the primary site for the application user with this ID.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
     System.SerializableAttribute()>  _
    Public Class UserPrimarySiteGetRequest
        Inherits ServiceRequest
        
        Public AppUserID As System.Guid
    End Class
    
    ''' <summary>
    ''' Records a page visit in the user's page history.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
     System.SerializableAttribute()>  _
    Public Class UserPageHistoryUpdateRequest
        Inherits ServiceRequest
        
        ''' <summary>
        ''' PageID is a child element, while the name, image key and context record ID below are
        ''' attributes of the request element.
        ''' </summary>
        Public PageID As System.Guid
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Name As String
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public ImageKey As String
        
        ''' <summary>
        ''' Starts empty and is written only when a context record ID is given.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(),  _
         System.ComponentModel.DefaultValueAttribute("")>  _
        Public ContextRecordID As String = ""
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
     System.SerializableAttribute()>  _
    Public Class UserPageHistoryGetRequest
        Inherits ServiceRequest
        
        Public PageID As System.Guid
    End Class
    
    ''' <summary>
    ''' Fetches history for several pages in one call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
     System.SerializableAttribute()>  _
    Public Class UserMultiPageHistoryGetRequest
        Inherits ServiceRequest
        
        ''' <summary>
        ''' Each Guid becomes a p element inside a PageIDs wrapper, so two IDs produce two p
        ''' elements. Null items are not marked nil, which makes no difference for Guid values.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("p", IsNullable:=false)>  _
        Public PageIDs() As System.Guid
    End Class
    
    ''' <summary>
    ''' Sends a whole home page object as a single nested element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
     System.SerializableAttribute()>  _
    Public Class UserHomePageSaveRequest
        Inherits ServiceRequest
        
        Public UserHomePage As UserHomePage
    End Class
    
    ''' <summary>
    ''' Declares no fields of its own.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
     System.SerializableAttribute()>  _
    Public Class UserHomePageGetRequest
        Inherits ServiceRequest
    End Class
    
    ''' <summary>
    ''' Saves the user's favorites as one list.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
     System.SerializableAttribute()>  _
    Public Class UserFavoritesSaveRequest
        Inherits ServiceRequest
        
        ''' <summary>
        ''' Each entry is written as an f element. Because IsNullable is False, entries that are
        ''' Nothing are not written with a nil marker.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("f", IsNullable:=false)>  _
        Public Favorites() As UserFavorite
    End Class
    
    ''' <summary>
    ''' Declares no fields of its own.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
     System.SerializableAttribute()>  _
    Public Class UserFavoritesGetRequest
        Inherits ServiceRequest
    End Class
    
    ''' <summary>
    ''' Fetches saved data list settings stored under a path.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
     System.SerializableAttribute()>  _
    Public Class UserDataListSettingsGetRequest
        Inherits ServiceRequest
        
        ''' <summary>
        ''' A plain string element. It is omitted when Nothing.
        ''' </summary>
        Public UserSettingsPath As String
    End Class
    
    ''' <summary>
    ''' Stores data form settings under a path, using a data form item as the values.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
     System.SerializableAttribute()>  _
    Public Class UserDataFormSettingsUpdateRequest
        Inherits ServiceRequest
        
        Public UserSettingsPath As String
        
        ''' <summary>
        ''' Serialized as one nested element. The path and these parameters are independent fields,
        ''' so neither requires the other.
        ''' </summary>
        Public Parameters As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
    End Class
    
    ''' <summary>
    ''' Fetches data form settings stored under the given path.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
     System.SerializableAttribute()>  _
    Public Class UserDataFormSettingsGetRequest
        Inherits ServiceRequest
        
        Public UserSettingsPath As String
    End Class
    
    ''' <summary>
    ''' Saves shell settings as one nested element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
     System.SerializableAttribute()>  _
    Public Class ShellSettingsSaveRequest
        Inherits ServiceRequest
        
        Public Settings As ShellSettings
    End Class
    
    ''' <summary>
    ''' Declares no fields of its own.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
     System.SerializableAttribute()>  _
    Public Class ShellSettingsGetRequest
        Inherits ServiceRequest
    End Class
    
    ''' <summary>
    ''' Saves settings for one batch.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
     System.SerializableAttribute()>  _
    Public Class BatchSettingsSaveRequest
        Inherits ServiceRequest
        
        Public BatchID As System.Guid
        
        ''' <summary>
        ''' Settings is a nested element and is omitted when Nothing, while BatchID is always
        ''' written.
        ''' </summary>
        Public Settings As BatchSettings
    End Class
    
    ''' <summary>
    ''' Fetches the settings of the batch with this ID.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
     System.SerializableAttribute()>  _
    Public Class BatchSettingsGetRequest
        Inherits ServiceRequest
        
        Public BatchID As System.Guid
    End Class
    
    ''' <summary>
    ''' Asks whether a smart query supports the web UI.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
     System.SerializableAttribute()>  _
    Public Class SmartQuerySupportsWebUIRequest
        Inherits ServiceRequest
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public ID As System.Guid
        
        ''' <summary>
        ''' Has no declared default, so it is always written as an attribute, false included.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public IgnoreCustomComponent As Boolean
    End Class
    
    ''' <summary>
    ''' Same pattern as the ad-hoc refresh request, keyed by a smart query instance ID.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
     System.SerializableAttribute()>  _
    Public Class SmartQueryRefreshStaticIDSetRequest
        Inherits ServiceRequest
        
        Public SmartQueryInstanceID As System.Guid
        
        ''' <summary>
        ''' Both flags default to False, are omitted at False, and are sent without any check
        ''' between them.
        ''' </summary>
        <System.ComponentModel.DefaultValueAttribute(false)>  _
        Public SetUseInQueryDesignerValue As Boolean = false
        
        <System.ComponentModel.DefaultValueAttribute(false)>  _
        Public UseInQueryDesigner As Boolean = false
    End Class
    
    ''' <summary>
    ''' Asks whether the current user is granted a given kind of access to a smart query instance.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
     System.SerializableAttribute()>  _
    Public Class SmartQueryInstanceUserGrantedRequest
        Inherits ServiceRequest
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public ID As System.Guid
        
        ''' <summary>
        ''' An enum attribute with no default, so its member name is always written.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public SecurityType As SmartQueryInstanceUserGrantedSecurityType
    End Class
    
End Namespace

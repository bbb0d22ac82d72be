Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.XmlTypes.Kpi
Imports Eltelix.DorveTec.XmlTypes.DataForms
Namespace ServiceProxy
 
  ''' <summary>
  ''' Each of the four arrays is written as its own wrapper element whose items are all named "f",
  ''' so the item name is part of the contract with the service. The Boolean attributes are written
  ''' only when False, and MaxRecords only when nonzero. A reader that finds one missing keeps the
  ''' field initializer, so each initializer must equal its DefaultValue or the value silently
  ''' changes in transit. DeferredResultKey is an element with no DefaultValue, so it is always
  ''' written, even when unset.
  ''' </summary>
  <GeneratedCode("wsdl", "2.0.50727.3038")> _
  <DebuggerStepThrough()> _
  <DesignerCategory("code")> _
  <Serializable()> _
  <XmlType(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
  Public Class AdHocQueryProcessRequest
    Inherits ServiceRequest

    '-----------------select fields 
    <XmlArrayItem("f")> _
    Public SelectFields As AdHocQuerySelectField()
    '-----------------query filter fields
    <XmlArrayItem("f")> _
    Public FilterFields As AdHocQueryFilterField()
    '-----------------query sort fields
    <XmlArrayItem("f")> _
    Public SortFields As AdHocQuerySortField()
    '-----------------query groupFilter fields
    <XmlArrayItem("f")> _
    Public GroupFilterFields As AdHocQueryGroupFilterField()

    '-----------------the authorized user information 
    Public SecurityContext As RequestSecurityContext
    '-----------------the guid that identifies the query instance to run
    Public DeferredResultKey As Guid
    '-----------------the GUID that identifies the Query sub-types views
    <XmlAttribute()> _
    Public AdHocQueryID As Guid
    '----------------- the Query view Id (used for local queries only)
    <XmlAttribute()> _
    Public QueryViewID As Guid
    '------------------ if a max number of records to return is set
    <XmlAttribute()> _
    <DefaultValue(0)> _
    Public MaxRecords As Integer = 0
    '---- the flag that specifies that this proxy call should be filled with data
    <DefaultValue(True)> _
    <XmlAttribute()> _
    Public DoReturnData As Boolean = True
    '----- the flag that specifies that any duplicate rows in the query result set are removed
    <XmlAttribute()> _
    <DefaultValue(True)> _
    Public SuppressDuplicateRows As Boolean = True



  End Class

  ''' <summary>
  ''' Request to ask for a deferred result after the initial page load.
  ''' </summary>
  <GeneratedCode("wsdl", "2.0.50727.3038")> _
  <DebuggerStepThrough()> _
  <DesignerCategory("code")> _
  <Serializable()> _
  <XmlType(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
  Public Class SmartQueryLoadGetDeferredResultRequest
    Inherits ServiceRequest

    ''' <summary>
    ''' Gets or sets the key used to ask for deferred results on page load.
    ''' </summary>
    Public DeferredResultKey As Guid
  End Class

  ''' <remarks>
  ''' Load definitions related to a query instance
  ''' </remarks>
  <Serializable(), DebuggerStepThrough(), DesignerCategory("code")> _
  <GeneratedCode("wsdl", "2.0.50727.3038")> _
  <XmlType(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
  Public Class SmartQueryLoadRequest
    Inherits ServiceRequest

    ''' <summary>
    ''' Filter and SecurityContext are child elements. An unset one is omitted.
    ''' </summary>
    Public Filter As DataFormItem


    Public SecurityContext As RequestSecurityContext


    ''' <remarks>
    ''' DeferredResultKey is used to prevent web service timeout
    ''' during actions that take a multitude of time
    ''' </remarks>
    Public DeferredResultKey As Guid

    ''' <summary>
    ''' The Guid attributes have no DefaultValue, so they are written even when unset.
    ''' </summary>
    <XmlAttribute()> _
    Public SmartQueryID As Guid

    <XmlAttribute()> _
    Public SmartQueryInstanceID As Guid
    ''' <summary>
    ''' Written only when it differs from the DefaultValue, which the initializer must match.
    ''' </summary>
    <XmlAttribute(), DefaultValue("")> _
    Public SmartQueryName As String = ""

    ''' <summary>
    ''' Omitted when 0. The initializer keeps an omitted attribute at 0 after reading.
    ''' </summary>
    <XmlAttribute(), DefaultValue(0)> _
    Public MaxRecords As Integer = 0

    ''' <summary>
    ''' Only False is written. The initializer restores True when the attribute is absent.
    ''' </summary>
    <XmlAttribute(), DefaultValue(True)> _
    Public DoReturnData As Boolean = True

  End Class

  ''' <summary>
  ''' Class to define the payload for this api call to load a particular
  ''' ever changing list (async)
  ''' </summary>
  <Serializable(), DebuggerStepThrough(), DesignerCategory("code")> _
  <GeneratedCode("wsdl", "2.0.50727.3038")> _
  <XmlType(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
  Public Class SearchListLoadRequest
    Inherits ServiceRequest


    ''' <summary>
    ''' SearchListID is an element with no DefaultValue, so it is always written alongside
    ''' SearchListName.
    ''' </summary>
    Public SearchListID As Guid
    ''' <summary>
    ''' Name of the search list to load.
    ''' </summary>
    ''' <remarks>
    ''' <para>
    ''' This search callout will only be needed/used for the system default barcode search configRequiredAttribute
    ''' callout
    ''' </para>
    ''' <para>
    ''' The format of the string is,   [SearchListName].  ie "Barcode".
    ''' </para>
    ''' </remarks>
    <DefaultValue("")> _
    Public SearchListName As String = ""

    Public Filter As DataFormItem


    ''' <summary>
    ''' Unlike SmartQueryLoadRequest, MaxRecords here is an element, not an attribute. It is omitted
    ''' when 0.
    ''' </summary>
    <DefaultValue(0)> _
    Public MaxRecords As Integer = 0

    Public SecurityContext As RequestSecurityContext

    ''' <summary>
    ''' Only True is written. The initializer must stay False to match the DefaultValue.
    ''' </summary>
    <DefaultValue(False)> _
    Public ReturnSearchFilters As Boolean = False


    ''' <summary>
    ''' TaskID is an element with no DefaultValue and is always written.
    ''' </summary>
    Public TaskID As Guid


  End Class

  ''' <summary>
  ''' Request to ask for a deferred result after the initial page load.
  ''' </summary>
  <GeneratedCode("wsdl", "2.0.50727.3038")> _
  <DebuggerStepThrough()> _
  <DesignerCategory("code")> _
  <Serializable()> _
  <XmlType(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
  Public Class RecordOperationPerformGetDeferredResultRequest

    Inherits ServiceRequest

    ''' <summary>
    ''' Gets or sets the key used to ask for deferred results on page load.
    ''' </summary>
    Public DeferredResultKey As Guid


  End Class


  <Serializable(), DebuggerStepThrough(), DesignerCategory("code")> _
  <GeneratedCode("wsdl", "2.0.50727.3038")> _
  <XmlType(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
  Public Class RecordOperationPerformRequest
    Inherits ServiceRequest


    Public RecordOperationID As Guid
    ''' <summary>
    ''' The name is written only when it differs from its DefaultValue. RecordOperationID is always
    ''' written, so both identifiers can reach the service together.
    ''' </summary>
    <DefaultValue("")> _
    Public RecordOperationName As String = ""

    Public ID As String

    Public SecurityContext As RequestSecurityContext

    ''' <summary>
    ''' ID and IDList are separate members, and both can be sent in one request. IDList is a wrapped
    ''' element array and cannot become an attribute.
    ''' </summary>
    Public IDList() As String

    ''' <summary>
    ''' Only False is written. Leaving the element out keeps True on the reading side.
    ''' </summary>
    <DefaultValue(True)> _
    Public ProcessWorkflowTriggers As Boolean = True

    ''' <summary>
    ''' Parameters is a child element and is omitted when unset.
    ''' </summary>
    Public Parameters As DataFormItem

   
    ''' <remarks>
    ''' DeferredResultKey is used to prevent web service timeout
    ''' during actions that take a multitude of time
    ''' </remarks>
    Public DeferredResultKey As Guid


  End Class

  <Serializable(), DebuggerStepThrough(), DesignerCategory("code")> _
  <GeneratedCode("wsdl", "2.0.50727.3038")> _
  <XmlType(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
  Public Class RecordOperationGetPromptRequest
    Inherits ServiceRequest


    Public RecordOperationID As Guid
    ''' <summary>
    ''' The name is written only when it differs from its DefaultValue, while RecordOperationID is
    ''' always written.
    ''' </summary>
    <DefaultValue("")> _
    Public RecordOperationName As String = ""

    Public ID As String

    Public SecurityContext As RequestSecurityContext

  End Class


  <Serializable(), DebuggerStepThrough(), DesignerCategory("code")> _
  <GeneratedCode("wsdl", "2.0.50727.3038")> _
  <XmlType(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
  Public Class RecordOperationGetMetaDataRequest
    Inherits ServiceRequest

    ''' <summary>
    ''' Here the name comes before the ID, the reverse of the other record operation requests.
    ''' Member order sets element order in the XML.
    ''' </summary>
    <DefaultValue("")> _
    Public RecordOperationName As String = ""

    Public RecordOperationID As Guid


    ''' <summary>
    ''' Specify if entire recordoperationspec should be returned.
    ''' </summary>
    <DefaultValue(False)> _
    <XmlAttribute()> _
    Public ReturnRecordOperationSpec As Boolean = False

  End Class


  <Serializable(), DebuggerStepThrough(), DesignerCategory("code")> _
  <GeneratedCode("wsdl", "2.0.50727.3038")> _
  <XmlType(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
  Public Class QueryViewGetTreeNodeRequest
    Inherits ServiceRequest


    Public FullViewPath As String

    Public DisplayPath As String


    ''' <summary>
    ''' Flag that specifies that this call should load all views regardless of whether the SecurityEntityOverrides
    ''' or SecurityOverride tags are in place.
    ''' </summary>
    ''' <remarks>
    ''' This flag is true when Query is loading the reportmodel rootnode. After the user has selected a
    ''' report master or detailed instance view (and the reportmodel.RecordTypesForReports are in play)
    ''' all views will be filtered around the table hierarchy for the .Id field.
    ''' </remarks>
    <DefaultValue(False)> _
    <XmlAttribute()> _
    Public ReportModelViewsOnly As Boolean = False

    ''' <summary>
    ''' Flag noting if export definitions should be loaded as well.  This is used to limit which views are loaded as well
    ''' as whether the column name is output to stream
    ''' contains export definitions marked with IsView="true".
    ''' </summary>
    <XmlAttribute()> _
    <DefaultValue(False)> _
    Public LoadExportDefinitionViews As Boolean = False

  End Class

  <Serializable(), DebuggerStepThrough(), DesignerCategory("code")> _
  <GeneratedCode("wsdl", "2.0.50727.3038")> _
  <XmlType(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
  Public Class QueryViewGetTreeRequest
    Inherits ServiceRequest


    ''' <summary>
    ''' ID is an attribute, while the same Guid on QueryViewGetMetaDataRequest is an element. Each
    ''' must keep its own form.
    ''' </summary>
    <XmlAttribute()> _
    Public ID As Guid


    ''' <summary>
    ''' Flag that specifies that this call should load all views regardless of whether the SecurityEntityOverrides
    ''' or SecurityOverride tags are in place.
    ''' </summary>
    ''' <remarks>
    ''' This flag is true when Query is loading the reportmodel rootnode. After the user has selected a
    ''' report master or detailed instance view (and the reportmodel.RecordTypesForReports are in play)
    ''' all views will be filtered around the table hierarchy for the .Id field.
    ''' </remarks>
    <DefaultValue(False)> _
    <XmlAttribute()> _
    Public ReportModelViewsOnly As Boolean = False


    ''' <summary>
    ''' Flag noting if export definitions should be loaded as well.  This is used to limit which views are loaded as well
    ''' as whether the column name is output to stream
    ''' contains export definitions marked with IsView="true".
    ''' </summary>
    <XmlAttribute()> _
    <DefaultValue(False)> _
    Public LoadExportDefinitionViews As Boolean = False

  End Class

  <Serializable(), DebuggerStepThrough(), DesignerCategory("code")> _
  <GeneratedCode("wsdl", "2.0.50727.3038")> _
  <XmlType(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
  Public Class QueryViewGetRootListRequest
    Inherits ServiceRequest

    ''' <summary>
    ''' Flag that specifies that this call should load all views regardless of whether the SecurityEntityOverrides
    ''' or SecurityOverride tags are in place.
    ''' </summary>
    ''' <remarks>
    ''' This flag is true when Query is loading the reportmodel rootnode. After the user has selected a
    ''' report master or detailed instance view (and the reportmodel.RecordTypesForReports are in play)
    ''' all views will be filtered around the table hierarchy for the .Id field.
    ''' </remarks>
    <XmlAttribute()> _
    <DefaultValue(False)> _
    Public ReportModelViewsOnly As Boolean = False

    ''' <summary>
    ''' Flag noting if export definitions should be loaded as well.  This is used to limit which views are loaded as well
    ''' as whether the column name is output to stream
    ''' contains export definitions marked with IsView="true".
    ''' </summary>
    <DefaultValue(False)> _
    <XmlAttribute()> _
    Public LoadExportDefinitionViews As Boolean = False

  End Class

  <Serializable(), DebuggerStepThrough(), DesignerCategory("code")> _
  <GeneratedCode("wsdl", "2.0.50727.3038")> _
  <XmlType(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
  Public Class QueryViewGetMetaDataRequest
    Inherits ServiceRequest


    ''' <summary>
    ''' ID is an element, not an attribute, and is always written.
    ''' </summary>
    Public ID As Guid

  End Class

  <Serializable(), DebuggerStepThrough(), DesignerCategory("code")> _
  <GeneratedCode("wsdl", "2.0.50727.3038")> _
  <XmlType(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
  Public Class QueryViewGetLookUpValuesRequest
    Inherits ServiceRequest

    ''' <summary>
    ''' QueryViewID is always written. ObjectName is omitted when it matches its DefaultValue.
    ''' ColumnName and ParameterName have no default and are omitted only when unset.
    ''' </summary>
    Public QueryViewID As Guid
    <DefaultValue("")> _
    Public ObjectName As String = ""
    Public ColumnName As String
    Public ParameterName As String
  End Class

  <Serializable(), DebuggerStepThrough(), DesignerCategory("code")> _
  <GeneratedCode("wsdl", "2.0.50727.3038")> _
  <XmlType(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
  Public Class PageDefinitionGetMetaDataRequest
    Inherits ServiceRequest

    ''' <summary>
    ''' Gets or sets the page id to load the definition and current data.
    ''' </summary>
    <XmlAttribute()> _
    Public PageID As Guid

    ''' <summary>
    ''' Gets or sets the page name to load the definition and current data.
    ''' </summary>
    <XmlAttribute()> _
    Public PageName As String

    ''' <summary>
    ''' Gets or sets the id of the context record.
    ''' </summary>
    <XmlAttribute()> _
    Public ContextRecordID As String

    ''' <summary>
    ''' Gets or sets the flag that describes whether to get the history information for the page.
    ''' </summary>
    <XmlAttribute()> _
    <DefaultValue(False)> _
    Public GetPageHistory As Boolean = False

    ''' <summary>
    ''' Gets or sets the flag that describes whether to return a notification history.
    ''' </summary>
    <XmlAttribute()> _
    <DefaultValue(False)> _
    Public ReturnNotifications As Boolean = False
    ''' <remarks>
    ''' This flag is set when we want to get KPI WebUI information as well.
    ''' </remarks>
    <DefaultValue(False)> _
    <XmlAttribute()> _
    Public GetFormWebUIEnabledInfo As Boolean = False

    ''' <summary>
    ''' Flag to specify whether the definition is being loaded from the web shell or
    ''' from IO.  This can be removed after deprecation of IO.
    ''' </summary>
    <XmlAttribute()> _
    <DefaultValue(False)> _
    Public IsWebShell As Boolean = False

  End Class

  <GeneratedCode("wsdl", "2.0.50727.3038")> _
  <DebuggerStepThrough()> _
  <DesignerCategory("code")> _
  <Serializable()> _
  <XmlType(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
  Public Class PageDefinitionGetListByRecordTypeRequest

    Inherits ServiceRequest

    ''' <summary>
    ''' Gets or sets the record type id.
    ''' </summary>
    <XmlAttribute()> _
    Public RecordTypeID As Guid


  End Class

  <Serializable(), DebuggerStepThrough(), DesignerCategory("code")> _
  <GeneratedCode("wsdl", "2.0.50727.3038")> _
  <XmlType(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
  Public Class NotificationListForRecordRequest
    Inherits ServiceRequest

    Public SecurityContext As RequestSecurityContext

    ''' <summary>
    ''' Indicates RecordType for the object passed by the web shell
    ''' </summary>
    ''' <remarks>     
    ''' used to facilitate notification management that deals with new tasks
    ''' </remarks>    
    <XmlAttribute()> _
    Public RecordTypeID As Guid

    ''' <summary>
    '''  Indicates RecordID for the object passed by the web shell
    ''' </summary>
    ''' <remarks>
    ''' RecordID IS json serialized Guid
    ''' </remarks>
    <XmlAttribute()> _
    Public RecordID As String


    ''' <summary>
    ''' Indicates record type name for the object passed by the web shell
    ''' </summary>
    ''' <remarks>
    ''' used to facilitate notification management that deals with new tasks
    ''' </remarks>
    <XmlAttribute()> _
    Public RecordTypeName As String


  End Class

  <Serializable(), DebuggerStepThrough(), DesignerCategory("code")> _
  <GeneratedCode("wsdl", "2.0.50727.3038")> _
  <XmlType(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
  Public Class NotificationGetByRecordTypeRequest
    Inherits ServiceRequest


    ''' <summary>
    ''' Gets or sets the record type id.
    ''' </summary>
    <XmlAttribute()> _
    Public RecordTypeID As Guid

    ''' <summary>
    ''' Gets or sets the record type name (to facilitate any custom client logic that might depend on it).
    ''' </summary>
    <XmlAttribute()> _
    Public RecordTypeName As String

    ''' <summary>
    ''' Gets or sets the context record id.
    ''' </summary>
    <XmlAttribute()> _
    Public ContextRecordID As String

    ''' <summary>
    '''  Indicates current appuserid getting the record.
    ''' </summary>
    <XmlAttribute()> _
    Public CurrentUserID As String


  End Class

  <Serializable(), DebuggerStepThrough(), DesignerCategory("code")> _
  <GeneratedCode("wsdl", "2.0.50727.3038")> _
  <XmlType(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
  Public Class MergeTaskGetMetaDataRequest
    Inherits ServiceRequest

    ''' <summary>
    ''' Gets or sets the MergeTask ID to load the MergeTask definition.
    ''' </summary>
    <XmlAttribute()> _
    Public ID As Guid

  End Class

  <GeneratedCode("wsdl", "2.0.50727.3038")> _
  <DebuggerStepThrough()> _
  <DesignerCategory("code")> _
  <Serializable()> _
  <XmlType(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
  Public Class KpiSupportsWebUIRequest

    Inherits ServiceRequest

    <XmlAttribute()> _
    Public ID As Guid


    ''' <summary>
    ''' IgnoreCustomComponent has no DefaultValue, so it is always written, including when False.
    ''' </summary>
    <XmlAttribute()> _
    Public IgnoreCustomComponent As Boolean


  End Class

  <Serializable(), DebuggerStepThrough(), DesignerCategory("code")> _
  <GeneratedCode("wsdl", "2.0.50727.3038")> _
  <XmlType(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
  Public Class KpiInstanceSaveRequest
    Inherits ServiceRequest


    Public KpiInstance As KpiInstance


  End Class

  ''' <summary>
  ''' The class carries only what ServiceRequest defines. The type name alone identifies the call,
  ''' so it must not be renamed.
  ''' </summary>
  <Serializable(), DebuggerStepThrough(), DesignerCategory("code")> _
  <GeneratedCode("wsdl", "2.0.50727.3038")> _
  <XmlType(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
  Public Class KpiInstanceGetTreeRequest
    Inherits ServiceRequest

  End Class

  ''' <summary>
  ''' AsOfDate and ReturnOverallGoals have no DefaultValue, so both are always written. An unset
  ''' AsOfDate goes out as DateTime.MinValue rather than being omitted.
  ''' </summary>
  <Serializable(), DebuggerStepThrough(), DesignerCategory("code")> _
  <GeneratedCode("wsdl", "2.0.50727.3038")> _
  <XmlType(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
  Public Class KpiInstanceGetStatusRequest

    Inherits ServiceRequest


    <XmlAttribute()> _
    Public KpiInstanceID As Guid

    ''' <summary>
    ''' Request GoalEvaluator information 'as of' this date.
    ''' </summary>
    ''' <remarks>
    ''' Certain kpi data sources may only provide historical information.
    ''' </remarks>
    <XmlAttribute()> _
    Public AsOfDate As DateTime

    <XmlAttribute()> _
    Public ReturnOverallGoals As Boolean


  End Class

  <Serializable(), DebuggerStepThrough(), DesignerCategory("code")> _
  <GeneratedCode("wsdl", "2.0.50727.3038")> _
  <XmlType(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
  Public Class KpiInstanceGetMetaDataRequest
    Inherits ServiceRequest


    <XmlAttribute()> _
    Public ID As Guid


  End Class

  <Serializable(), DebuggerStepThrough(), DesignerCategory("code")> _
  <GeneratedCode("wsdl", "2.0.50727.3038")> _
  <XmlType(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
  Public Class KpiInstanceGetListByKpiCatalogIDRequest
    Inherits ServiceRequest


    <XmlAttribute()> _
    Public KpiCatalogID As Guid


  End Class

  <Serializable(), DebuggerStepThrough(), DesignerCategory("code")> _
  <GeneratedCode("wsdl", "2.0.50727.3038")> _
  <XmlType(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
  Public Class KpiInstanceGetIDByNameRequest
    Inherits ServiceRequest


    <XmlAttribute()> _
    Public Name As String


  End Class
  <Serializable(), DebuggerStepThrough(), DesignerCategory("code")> _
  <GeneratedCode("wsdl", "2.0.50727.3038")> _
  <XmlType(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
  Public Class KpiInstanceGetDynamicGoalValueRequest
    Inherits ServiceRequest

    Public Parameters As DataFormItem
    ''' <summary>
    ''' Parameters is an element and KpiInstanceID an attribute of the same request.
    ''' </summary>
    <XmlAttribute()> _
    Public KpiInstanceID As Guid

  End Class

  <Serializable(), DebuggerStepThrough(), DesignerCategory("code")> _
  <GeneratedCode("wsdl", "2.0.50727.3038")> _
  <XmlType(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
  Public Class KpiInstanceDeleteRequest
    Inherits ServiceRequest


    <XmlAttribute()> _
    Public ID As Guid


  End Class

  <Serializable(), DebuggerStepThrough(), DesignerCategory("code")> _
  <GeneratedCode("wsdl", "2.0.50727.3038")> _
  <XmlType(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
  Public Class KpiGetTreeRequest
    Inherits ServiceRequest

    ''' <summary>
    ''' Omitted when it matches the DefaultValue. The initializer keeps the reading side at that
    ''' same value.
    ''' </summary>
    <XmlAttribute()> _
    <DefaultValue("")> _
    Public ContextRecordType As String = ""

  End Class

  <Serializable(), DebuggerStepThrough(), DesignerCategory("code")> _
  <GeneratedCode("wsdl", "2.0.50727.3038")> _
  <XmlType(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
  Public Class KpiGetMetaDataRequest
    Inherits ServiceRequest

    ''' <summary>
    ''' SkipLocalization is an element while ID is an attribute. Moving a member between the two
    ''' changes the wire format, even though the .NET field stays the same.
    ''' </summary>
    <DefaultValue(False)> _
    Public SkipLocalization As Boolean = False

    <XmlAttribute()> _
    Public ID As Guid


  End Class

  <Serializable(), DebuggerStepThrough(), DesignerCategory("code")> _
  <GeneratedCode("wsdl", "2.0.50727.3038")> _
  <XmlType(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
  Public Class KpiDashboardSaveRequest
    Inherits ServiceRequest

    ''' <summary>
    ''' Each page is written as a "KpiDashboardPage" element inside the Pages wrapper. Renaming the
    ''' item changes the XML the service expects.
    ''' </summary>
    <XmlArrayItem("KpiDashboardPage")> _
    Public Pages() As KpiDashboardPage

  End Class

  ''' <summary>
  ''' The class carries only what ServiceRequest defines, and the type name identifies the call.
  ''' </summary>
  <Serializable(), DebuggerStepThrough(), DesignerCategory("code")> _
  <GeneratedCode("wsdl", "2.0.50727.3038")> _
  <XmlType(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
  Public Class KpiDashboardGetMetaDataRequest
    Inherits ServiceRequest

  End Class

  ''' <summary>
  ''' The class carries only what ServiceRequest defines, and the type name identifies the call.
  ''' </summary>
  <Serializable(), DebuggerStepThrough(), DesignerCategory("code")> _
  <GeneratedCode("wsdl", "2.0.50727.3038")> _
  <XmlType(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
  Public Class UpdateProductsListRequest

    Inherits ServiceRequest


  End Class

  <Serializable(), DebuggerStepThrough(), DesignerCategory("code")> _
  <GeneratedCode("wsdl", "2.0.50727.3038")> _
  <XmlType(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
  Public Class UnlockModuleRequest
    Inherits ServiceRequest

    ''' <summary>
    ''' These are plain elements with no DefaultValue. ExpirationDate is always written, as
    ''' DateTime.MinValue when unset.
    ''' </summary>
    Public ActivationKey As String
    Public ExpirationDate As DateTime

  End Class

  <Serializable(), DebuggerStepThrough(), DesignerCategory("code")> _
  <GeneratedCode("wsdl", "2.0.50727.3038")> _
  <XmlType(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
  Public Class ProductIsRequest
    Inherits ServiceRequest

    <XmlAttribute()> _
    Public ProductID As Guid


  End Class

  ''' <summary>
  ''' The class carries only what ServiceRequest defines, and the type name identifies the call.
  ''' </summary>
  <Serializable(), DebuggerStepThrough(), DesignerCategory("code")> _
  <GeneratedCode("wsdl", "2.0.50727.3038")> _
  <XmlType(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
  Public Class InstalledProductCountRequest
    Inherits ServiceRequest

  End Class

  ''' <summary>
  ''' The class carries only what ServiceRequest defines, and the type name identifies the call.
  ''' </summary>
  <Serializable(), DebuggerStepThrough(), DesignerCategory("code")> _
  <GeneratedCode("wsdl", "2.0.50727.3038")> _
  <XmlType(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
  Public Class GetInstalledProductListRequest
    Inherits ServiceRequest

  End Class

  ''' <summary>
  ''' The class carries only what ServiceRequest defines, and the type name identifies the call.
  ''' </summary>
  <Serializable(), DebuggerStepThrough(), DesignerCategory("code")> _
  <GeneratedCode("wsdl", "2.0.50727.3038")> _
  <XmlType(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
  Public Class AllProductsExpiredRequest
    Inherits ServiceRequest

  End Class
  <Serializable(), DebuggerStepThrough(), DesignerCategory("code")> _
  <GeneratedCode("wsdl", "2.0.50727.3038")> _
  <XmlType(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
  Public Class IDMapRequest

    Inherits ServiceRequest

    <XmlAttribute()> _
    Public IDMapperSpecCatalogID As Guid


    ''' <summary>
    ''' The enum is written as its member name, so renaming an IDMapSourceValue member changes what
    ''' goes on the wire. CurrentAppUserID is never written. A reader that finds the attribute
    ''' missing keeps the field initializer, so the initializer and the DefaultValue must name the
    ''' same member.
    ''' </summary>
    <XmlAttribute()> _
    <DefaultValue(IDMapSourceValue.CurrentAppUserID)> _
    Public SourceValueType As IDMapSourceValue = IDMapSourceValue.CurrentAppUserID


    <XmlAttribute()> _
    Public SourceID As String

  End Class


  <Serializable(), DebuggerStepThrough(), DesignerCategory("code")> _
  <GeneratedCode("wsdl", "2.0.50727.3038")> _
  <XmlType(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
  Public Class GlobalChangeSupportsWebUIRequest
    Inherits ServiceRequest

    <XmlAttribute()> _
    Public ID As Guid

    ''' <summary>
    ''' Flag passed true when the last catalog used doesn't have a webui.
    ''' </summary>
    <XmlAttribute()> _
    Public IgnoreCustomComponent As Boolean

    ''' <summary>
    ''' Both flags lack a DefaultValue, so they are always written, even when False.
    ''' </summary>
    <XmlAttribute()> _
    Public IsInstance As Boolean
  End Class

  <Serializable(), DebuggerStepThrough(), DesignerCategory("code")> _
  <GeneratedCode("wsdl", "2.0.50727.3038")> _
  <XmlType(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
  Public Class GlobalChangeParametersLoadRequest

    Inherits ServiceRequest


    Public InstanceID As Guid

  End Class


  ''' <summary>
  ''' The class carries only what ServiceRequest defines, and the type name identifies the call.
  ''' </summary>
  <Serializable(), DebuggerStepThrough(), DesignerCategory("code")> _
  <GeneratedCode("wsdl", "2.0.50727.3038")> _
  <XmlType(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
  Public Class GlobalChangeListRequest

    Inherits ServiceRequest

  End Class

  <Serializable(), DebuggerStepThrough(), DesignerCategory("code")> _
  <GeneratedCode("wsdl", "2.0.50727.3038")> _
  <XmlType(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
  Public Class GlobalChangeInformationRequest

    Inherits ServiceRequest

   
    Public CatalogID As Guid

  End Class

  <Serializable(), DebuggerStepThrough(), DesignerCategory("code")> _
  <GeneratedCode("wsdl", "2.0.50727.3038")> _
  <XmlType(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
  Public Class ExportDefinitionSaveRequest
    Inherits ServiceRequest

    ''' <summary>
    ''' GenerateViewForm has no DefaultValue, so it is always written as an element after
    ''' ExportDefinition.
    ''' </summary>
    Public ExportDefinition As ExportDefinition

    ''' <summary>
    ''' Flag to tell the export definition to create the underlying exportdefview filter form.
    ''' </summary>
    Public GenerateViewForm As Boolean
  End Class


  <Serializable(), DebuggerStepThrough(), DesignerCategory("code")> _
  <GeneratedCode("wsdl", "2.0.50727.3038")> _
  <XmlType(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
  Public Class ExportDefinitionLoadRequest
    Inherits ServiceRequest


    ''' <summary>
    ''' LoadQueryNodesUsed is written only when False. A request that omits it keeps True.
    ''' </summary>
    <XmlAttribute()> _
    Public ID As Guid

    ''' <summary>
    ''' Flag if the query nodes should be loaded/resolved from the export.queryviews.
    ''' </summary>
    <XmlAttribute()> _
    <DefaultValue(True)> _
    Public LoadQueryNodesUsed As Boolean = True
  End Class

  <Serializable(), DebuggerStepThrough(), DesignerCategory("code")> _
  <GeneratedCode("wsdl", "2.0.50727.3038")> _
  <XmlType(Namespace:="Eltelix.DorveTec.WebService.API.1")> _
  Public Class ExportDefinitionGetIDByNameRequest
    Inherits ServiceRequest


    ''' <summary>
    ''' Name is an element here, while the same member on KpiInstanceGetIDByNameRequest is an
    ''' attribute.
    ''' </summary>
    Public Name As String

  End Class

End Namespace

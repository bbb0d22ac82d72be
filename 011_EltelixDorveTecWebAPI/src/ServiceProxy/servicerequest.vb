' Defines the request messages a client sends to the web service as XML: one common base,
' ServiceRequest, and derived classes that each hold the fields of one operation. The base carries
' only the ClientAppInfo header. Its XmlInclude list tells XmlSerializer every derived type it may
' meet, so a message typed as ServiceRequest can hold any operation's request and is written with
' an xsi:type marker naming the concrete class. Classes with constructors set fields to the same
' values as their DefaultValue attributes, so an untouched instance writes none of those fields,
' and a receiver reading a message without them gets the constructor values back. All types share
' one XML namespace, which becomes part of every qualified type name on the wire.
Imports System.Xml.Serialization
Namespace ServiceProxy

    ''' <summary>
    ''' Base of every request. XmlSerializer only knows the derived types listed in XmlInclude, so
    ''' serializing a subclass that is missing from this list through a ServiceRequest reference
    ''' throws an InvalidOperationException. A new request class must therefore be added here as
    ''' well as inherit from this class. The order of the XmlInclude entries does not matter, and
    ''' they may be mixed in among the other attributes as they are here.
    ''' </summary>
    <System.Serializable(), _
    XmlInclude(GetType(AllProductsExpiredRequest)), _
    XmlInclude(GetType(KpiInstanceGetTreeRequest)), _
    XmlInclude(GetType(KpiInstanceSaveRequest)), _
    XmlInclude(GetType(CatalogBrowserGetCatalogResourceRequest)), _
    XmlInclude(GetType(CatalogBrowserGetDependencyTreeRequest)), _
    XmlInclude(GetType(BusinessProcessInformationRequest)), _
    XmlInclude(GetType(BusinessProcessGenerateActiveXScriptRequest)), _
    XmlInclude(GetType(BatchDefaultsLoadRequest)), _
    XmlInclude(GetType(BatchLoadRequest)), _
    XmlInclude(GetType(RSSGetFeedRequest)), _
    System.Xml.Serialization.XmlType([Namespace]:="Eltelix.DorveTec.WebService.API.1"), _
    System.ComponentModel.DesignerCategory("code"), _
    System.Diagnostics.DebuggerStepThrough(), _
    System.CodeDom.Compiler.GeneratedCode("wsdl", "2.0.50727.3038"), _
    XmlInclude(GetType(ReportRootFoldersGetListRequest)), _
    XmlInclude(GetType(ReportsExportRequest)), _
    XmlInclude(GetType(ReportsGenerateReportModelRequest)), _
    XmlInclude(GetType(ReportsGetDataSourceRequest)), _
    XmlInclude(GetType(ReportsGetReportParametersRequest)), _
    XmlInclude(GetType(ReportsGetReportSpecRequest)), _
    XmlInclude(GetType(ReportsGetReportSpecByNameRequest)), _
    XmlInclude(GetType(ReportsGetURLsRequest)), _
    XmlInclude(GetType(ReportsPublishServerReportToCatalogRequest)), _
    XmlInclude(GetType(ReportsSaveLinkedReportRequest)), _
    XmlInclude(GetType(SearchListFormSupportsWebUIRequest)), _
    XmlInclude(GetType(SearchListGetListRequest)), _
    XmlInclude(GetType(SearchListGetMetaDataRequest)), _
    XmlInclude(GetType(SearchListGetTranslationRequest)), _
    XmlInclude(GetType(GetADGroupSidRequest)), _
    XmlInclude(GetType(GetSiteHierarchyRequest)), _
    XmlInclude(GetType(SecurityGetRoleFeaturePermTreeRequest)), _
    XmlInclude(GetType(SecurityUserGrantedFeatureRequest)), _
    XmlInclude(GetType(SiteFilterGetRowsRequest)), _
    XmlInclude(GetType(SyncRoleUsersRequest)), _
    XmlInclude(GetType(SystemRoleAddWebLocalUserRequest)), _
    XmlInclude(GetType(SelectionGetQueryInfoRequest)), _
    XmlInclude(GetType(CurrentUserInfoGetRequest)), _
    XmlInclude(GetType(DataSourceGetLastUpdatedRequest)), _
    XmlInclude(GetType(GetAvailableREDatabasesRequest)), _
    XmlInclude(GetType(GetFiscalYearLastMonthRequest)), _
    XmlInclude(GetType(GetFormatPhonesSettingRequest)), _
    XmlInclude(GetType(InvokeServiceRequest)), _
    XmlInclude(GetType(PingRequest)), _
    XmlInclude(GetType(ServiceInfoGetRequest)), _
    XmlInclude(GetType(SessionEndOneWayRequest)), _
    XmlInclude(GetType(SessionEndRequest)), _
    XmlInclude(GetType(SessionStartRequest)), _
    XmlInclude(GetType(ShellFeatureSearchRequest)), _
    XmlInclude(GetType(ShellGetAllTasksRequest)), _
    XmlInclude(GetType(ShellGetBrandOptionsRequest)), _
    XmlInclude(GetType(ShellGetNavigationRequest)), _
    XmlInclude(GetType(ShellGetQuickFindTasksRequest)), _
    XmlInclude(GetType(ShellGetTaskRequest)), _
    XmlInclude(GetType(ShellGetTaskStatusRequest)), _
    XmlInclude(GetType(ShellGetTaskWizardRequest)), _
    XmlInclude(GetType(ShellGetUIWidgetRequest)), _
    XmlInclude(GetType(ShellGetUserAvailableUIWidgetsRequest)), _
    XmlInclude(GetType(SmartFieldInformationRequest)), _
    XmlInclude(GetType(SmartFieldListRequest)), _
    XmlInclude(GetType(SmartFieldParametersLoadRequest)), _
    XmlInclude(GetType(SmartFieldSupportsWebUIRequest)), _
    XmlInclude(GetType(SmartQueryGetListRequest)), _
    XmlInclude(GetType(SmartQueryGetMetaDataRequest)), _
    XmlInclude(GetType(SmartQueryInstanceDeleteRequest)), _
    XmlInclude(GetType(SmartQueryInstanceGetIDByNameRequest)), _
    XmlInclude(GetType(SmartQueryInstanceGetMetaDataRequest)), _
    XmlInclude(GetType(SmartQueryInstanceSaveRequest)), _
    XmlInclude(GetType(SmartQueryInstanceUserGrantedRequest)), _
    XmlInclude(GetType(SmartQueryRefreshStaticIDSetRequest)), _
    XmlInclude(GetType(SmartQuerySupportsWebUIRequest)), _
    XmlInclude(GetType(BatchSettingsGetRequest)), _
    XmlInclude(GetType(BatchSettingsSaveRequest)), _
    XmlInclude(GetType(ShellSettingsGetRequest)), _
    XmlInclude(GetType(ShellSettingsSaveRequest)), _
    XmlInclude(GetType(UserDataFormSettingsGetRequest)), _
    XmlInclude(GetType(UserDataFormSettingsUpdateRequest)), _
    XmlInclude(GetType(UserDataListSettingsGetRequest)), _
    XmlInclude(GetType(UserFavoritesGetRequest)), _
    XmlInclude(GetType(UserFavoritesSaveRequest)), _
    XmlInclude(GetType(UserHomePageGetRequest)), _
    XmlInclude(GetType(UserHomePageSaveRequest)), _
    XmlInclude(GetType(UserMultiPageHistoryGetRequest)), _
    XmlInclude(GetType(UserPageHistoryGetRequest)), _
    XmlInclude(GetType(UserPageHistoryUpdateRequest)), _
    XmlInclude(GetType(UserPrimarySiteGetRequest)), _
    XmlInclude(GetType(UserSearchListTaskHistoryGetRequest)), _
    XmlInclude(GetType(UserSearchListTaskHistoryGetListRequest)), _
    XmlInclude(GetType(AdHocQueryBuildReportDefinitionRequest)), _
    XmlInclude(GetType(AdHocQueryDeleteRequest)), _
    XmlInclude(GetType(AdHocQueryGetDefinitionRequest)), _
    XmlInclude(GetType(AdHocQueryGetDefinitionForDataListRequest)), _
    XmlInclude(GetType(AdHocQueryGetDefinitionForReportRequest)), _
    XmlInclude(GetType(AdHocQueryGetDefinitionForSmartQueryRequest)), _
    XmlInclude(GetType(AdHocQueryGetIDByNameRequest)), _
    XmlInclude(GetType(AdHocQueryGetSettingsRequest)), _
    XmlInclude(GetType(AdHocQueryRefreshStaticIDSetRequest)), _
    XmlInclude(GetType(AdHocQuerySaveRequest)), _
    XmlInclude(GetType(AdHocQuerySaveDataListRequest)), _
    XmlInclude(GetType(AdHocQuerySaveReportRequest)), _
    XmlInclude(GetType(AdHocQuerySaveReportToCatalogAndReportServerRequest)), _
    XmlInclude(GetType(AdHocQuerySaveSmartQueryRequest)), _
    XmlInclude(GetType(AdHocQueryUserGrantedRequest)), _
    XmlInclude(GetType(BatchSaveRequest)), _
    XmlInclude(GetType(BatchTemplateGetMetaDataRequest)), _
    XmlInclude(GetType(BatchValidateRequest)), _
    XmlInclude(GetType(BusinessProcessOutputLoadRequest)), _
    XmlInclude(GetType(CatalogBrowserGetCatalogItemRequest)), _
    XmlInclude(GetType(CatalogBrowserGetItemByIDRequest)), _
    XmlInclude(GetType(CatalogBrowserGetItemsRequest)), _
    XmlInclude(GetType(CatalogBrowserLoadCatalogItemRequest)), _
    XmlInclude(GetType(CodeTableEntryAddRequest)), _
    XmlInclude(GetType(CodeTableEntryDeleteRequest)), _
    XmlInclude(GetType(CodeTableEntryGetDataRequest)), _
    XmlInclude(GetType(CodeTableEntryGetDescriptionRequest)), _
    XmlInclude(GetType(CodeTableEntryGetIDRequest)), _
    XmlInclude(GetType(CodeTableEntryGetListRequest)), _
    XmlInclude(GetType(CodeTableEntryUpdateRequest)), _
    XmlInclude(GetType(CodeTableGetDescriptionRequest)), _
    XmlInclude(GetType(CodeTableGetLookupInfoRequest)), _
    XmlInclude(GetType(ConditionSettingExistsRequest)), _
    XmlInclude(GetType(ConfigurationDataInformationRequest)), _
    XmlInclude(GetType(ConfigurationDataListRequest)), _
    XmlInclude(GetType(CountryGetFormatsRequest)), _
    XmlInclude(GetType(CountryStateGetIDRequest)), _
    XmlInclude(GetType(CreditCardVaultRequest)), _
    XmlInclude(GetType(CurrencyExchangeRateGetRequest)), _
    XmlInclude(GetType(CurrencyExchangeRateGetLatestRequest)), _
    XmlInclude(GetType(CurrencyGetRequest)), _
    XmlInclude(GetType(DashboardGetMetaDataRequest)), _
    XmlInclude(GetType(DataFormGetDropDownValueListRequest)), _
    XmlInclude(GetType(DataFormInstanceGetMetaDataRequest)), _
    XmlInclude(GetType(DataFormLoadRequest)), _
    XmlInclude(GetType(DataFormSaveRequest)), _
    XmlInclude(GetType(DataFormSupportsWebUIRequest)), _
    XmlInclude(GetType(DataListGetMetaDataRequest)), _
    XmlInclude(GetType(DataListLoadMoreRequest)), _
    XmlInclude(GetType(SimpleDataListGetMetaDataRequest)), _
    XmlInclude(GetType(SimpleDataListGetTranslationRequest)), _
    XmlInclude(GetType(SimpleDataListLoadRequest)), _
    XmlInclude(GetType(EmailGetDbMailConfigInfoRequest)), _
    XmlInclude(GetType(EmailSendToAppUserRequest)), _
    XmlInclude(GetType(GetGeneralPurposeEmailStatusRequest)), _
    XmlInclude(GetType(SendGeneralPurposeEmailRequest)), _
    XmlInclude(GetType(ExportDefinitionGetIDByNameRequest)), _
    XmlInclude(GetType(ExportDefinitionLoadRequest)), _
    XmlInclude(GetType(ExportDefinitionSaveRequest)), _
    XmlInclude(GetType(GlobalChangeInformationRequest)), _
    XmlInclude(GetType(GlobalChangeListRequest)), _
    XmlInclude(GetType(GlobalChangeParametersLoadRequest)), _
    XmlInclude(GetType(GlobalChangeSupportsWebUIRequest)), _
    XmlInclude(GetType(IDMapRequest)), _
    XmlInclude(GetType(GetInstalledProductListRequest)), _
    XmlInclude(GetType(InstalledProductCountRequest)), _
    XmlInclude(GetType(ProductIsRequest)), _
    XmlInclude(GetType(UnlockModuleRequest)), _
    XmlInclude(GetType(UpdateProductsListRequest)), _
    XmlInclude(GetType(KpiDashboardGetMetaDataRequest)), _
    XmlInclude(GetType(KpiDashboardSaveRequest)), _
    XmlInclude(GetType(KpiGetMetaDataRequest)), _
    XmlInclude(GetType(KpiGetTreeRequest)), _
    XmlInclude(GetType(KpiInstanceDeleteRequest)), _
    XmlInclude(GetType(KpiInstanceGetDynamicGoalValueRequest)), _
    XmlInclude(GetType(KpiInstanceGetIDByNameRequest)), _
    XmlInclude(GetType(KpiInstanceGetListByKpiCatalogIDRequest)), _
    XmlInclude(GetType(KpiInstanceGetMetaDataRequest)), _
    XmlInclude(GetType(KpiInstanceGetStatusRequest)), _
    XmlInclude(GetType(KpiSupportsWebUIRequest)), _
    XmlInclude(GetType(MergeTaskGetMetaDataRequest)), _
    XmlInclude(GetType(NotificationGetByRecordTypeRequest)), _
    XmlInclude(GetType(NotificationListForRecordRequest)), _
    XmlInclude(GetType(PageDefinitionGetListByRecordTypeRequest)), _
    XmlInclude(GetType(PageDefinitionGetMetaDataRequest)), _
    XmlInclude(GetType(QueryViewGetLookUpValuesRequest)), _
    XmlInclude(GetType(QueryViewGetMetaDataRequest)), _
    XmlInclude(GetType(QueryViewGetRootListRequest)), _
    XmlInclude(GetType(QueryViewGetTreeRequest)), _
    XmlInclude(GetType(QueryViewGetTreeNodeRequest)), _
    XmlInclude(GetType(RecordOperationGetMetaDataRequest)), _
    XmlInclude(GetType(RecordOperationGetPromptRequest)), _
    XmlInclude(GetType(RecordOperationPerformRequest)), _
    XmlInclude(GetType(RecordOperationPerformGetDeferredResultRequest)), _
    XmlInclude(GetType(SearchListLoadRequest)), _
    XmlInclude(GetType(SmartQueryLoadRequest)), _
    XmlInclude(GetType(SmartQueryLoadGetDeferredResultRequest)), _
    XmlInclude(GetType(AdHocQueryProcessRequest)), _
    XmlInclude(GetType(AdHocQueryProcessGetDeferredResultRequest)), _
    XmlInclude(GetType(BusinessProcessLaunchRequest)), _
    XmlInclude(GetType(BusinessProcessLaunchGetDeferredResultRequest)), _
    XmlInclude(GetType(DashboardGetDataRequest)), _
    XmlInclude(GetType(DataListLoadRequest)), _
    XmlInclude(GetType(KpiGetDynamicGoalValueRequest)), _
    XmlInclude(GetType(KpiGetValueRequest)), _
    XmlInclude(GetType(MapEntityLoadRequest)) _
    > Public Class ServiceRequest

        ''' <summary>
        ''' Every subclass inherits this header, so every request carries it. When it is left
        ''' Nothing, the serializer writes no ClientAppInfo element at all. Its type is declared in
        ''' serviceresponse.vb, where the constructor fills in a default application name and
        ''' cultures.
        ''' </summary>
        Public ClientAppInfo As ClientAppInfoHeader

    End Class

    ''' <summary>
    ''' There is no constructor, so the String fields start as Nothing and are left out of the XML
    ''' until set. The Guid and Boolean fields are value types and are written in every message,
    ''' even when unset.
    ''' </summary>
    <System.Serializable(), _
     System.CodeDom.Compiler.GeneratedCode("wsdl", "2.0.50727.3038"), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.Xml.Serialization.XmlType([Namespace]:="Eltelix.DorveTec.WebService.API.1"), _
     System.ComponentModel.DesignerCategory("code")> _
    Public Class RSSGetFeedRequest
        Inherits ServiceRequest

        Public DataListID As System.Guid

        Public ContextRecordID As String

        ''' <summary>
        ''' The parameter values travel as a single DataFormItem element, which is omitted when
        ''' Nothing.
        ''' </summary>
        Public Parameters As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem

        ''' <summary>
        ''' The four page and tab IDs, like ItemID, are Guids with no declared default, so each one
        ''' is always written.
        ''' </summary>
        Public FeedPageID As System.Guid

        Public FeedTabID As System.Guid

        Public ItemPageID As System.Guid

        Public ItemTabID As System.Guid

        Public ItemIDField As String

        Public ItemID As System.Guid

        Public LinkUrl As String

        ''' <summary>
        ''' No DefaultValue is declared, so this is written as true or false in every message.
        ''' </summary>
        Public RenderForShell As Boolean

    End Class

    ''' <summary>
    ''' Request carrying a map entity's ID and name, an address ID and a context record ID.
    ''' </summary>
    <System.Serializable(), _
     System.ComponentModel.DesignerCategory("code"), _
     System.CodeDom.Compiler.GeneratedCode("wsdl", "2.0.50727.3038"), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.Xml.Serialization.XmlType([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class MapEntityLoadRequest
        Inherits ServiceRequest

        ''' <summary>
        ''' Both strings are set to the empty string, matching their DefaultValue attributes. A new
        ''' instance therefore serializes with neither a MapEntityName nor a ContextRecordID
        ''' element, and deserializing such XML leaves them as "" rather than Nothing.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.MapEntityName = ""
            Me.ContextRecordID = ""
        End Sub

        ''' <summary>
        ''' Guid with no declared default, so it is always written, like AddressID.
        ''' </summary>
        Public MapEntityID As System.Guid

        <System.ComponentModel.DefaultValueAttribute("")> _
        Public MapEntityName As String

        Public AddressID As System.Guid

        <System.ComponentModel.DefaultValueAttribute("")> _
        Public ContextRecordID As String

    End Class

    ''' <summary>
    ''' The catalog ID and the as-of date travel as XML attributes on the request element rather
    ''' than as child elements, while Parameters stays an element.
    ''' </summary>
    <System.Serializable(), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.CodeDom.Compiler.GeneratedCode("wsdl", "2.0.50727.3038"), _
     System.Xml.Serialization.XmlType([Namespace]:="Eltelix.DorveTec.WebService.API.1"), _
     System.ComponentModel.DesignerCategory("code")> _
    Public Class KpiGetValueRequest
        Inherits ServiceRequest

        Public Parameters As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public KpiCatalogID As System.Guid

        ''' <summary>
        ''' Written as an xs:dateTime attribute. An unset field holds Date.MinValue and is still
        ''' written, because no default is declared.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public AsOfDate As Date

    End Class

    ''' <summary>
    ''' Same shape as KpiGetValueRequest without the as-of date: the catalog ID is an attribute and
    ''' the parameters are a child element.
    ''' </summary>
    <System.Serializable(), _
     System.CodeDom.Compiler.GeneratedCode("wsdl", "2.0.50727.3038"), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.Xml.Serialization.XmlType([Namespace]:="Eltelix.DorveTec.WebService.API.1"), _
     System.ComponentModel.DesignerCategory("code")> _
    Public Class KpiGetDynamicGoalValueRequest
        Inherits ServiceRequest

        Public Parameters As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public KpiCatalogID As System.Guid

    End Class

    ''' <summary>
    ''' Request carrying a data list's ID and name, a context record, parameters, row limits and
    ''' sort settings. Eight of its fields get defaults through the constructor below.
    ''' </summary>
    <System.Serializable(), _
     System.CodeDom.Compiler.GeneratedCode("wsdl", "2.0.50727.3038"), _
     System.Xml.Serialization.XmlType([Namespace]:="Eltelix.DorveTec.WebService.API.1"), _
     System.ComponentModel.DesignerCategory("code"), _
     System.Diagnostics.DebuggerStepThrough()> _
    Public Class DataListLoadRequest
        Inherits ServiceRequest

        ''' <summary>
        ''' Each assignment mirrors the field's DefaultValue attribute, and XmlSerializer skips any
        ''' field whose value equals that default. For example, a fresh instance writes no
        ''' RecordIDColumn element; setting it to "RecordKey" makes the element appear, and setting
        ''' it back to "ID" drops it again. If a constructor value and its attribute ever differed,
        ''' an unchanged field would be written, and the two ends could disagree on what an absent
        ''' element means.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.DataListName = ""
            Me.ContextRecordID = ""
            Me.MaxRows = 0
            Me.MaxTotalRecords = 0
            Me.RecordIDColumn = "ID"
            Me.IncludeMetaData = False
            Me.IgnoreInvalidFilters = False
            Me.ResultsAsXml = False
        End Sub

        ''' <summary>
        ''' Guid with no declared default, so it is written in every message, set or not.
        ''' </summary>
        Public DataListID As Guid

        <System.ComponentModel.DefaultValueAttribute("")> _
        Public DataListName As String

        <System.ComponentModel.DefaultValueAttribute("")> _
        Public ContextRecordID As String

        Public Parameters As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem

        ''' <summary>
        ''' 0 is both the constructor value and the declared default, so the element appears only
        ''' for a non-zero value. The same holds for MaxTotalRecords.
        ''' </summary>
        <System.ComponentModel.DefaultValueAttribute(CType(0, Integer))> _
        Public MaxRows As Integer

        <System.ComponentModel.DefaultValueAttribute(CType(0, Integer))> _
        Public MaxTotalRecords As Integer

        ''' <summary>
        ''' No default is declared, so this is always written.
        ''' </summary>
        Public ViewFormID As Guid

        <System.ComponentModel.DefaultValueAttribute("ID")> _
        Public RecordIDColumn As String

        <System.ComponentModel.DefaultValueAttribute(False)> _
        Public IncludeMetaData As Boolean

        ''' <summary>
        ''' Reference type with no default, so it is omitted while Nothing.
        ''' </summary>
        Public SecurityContext As RequestSecurityContext

        <System.ComponentModel.DefaultValueAttribute(False)> _
        Public IgnoreInvalidFilters As Boolean

        <System.ComponentModel.DefaultValueAttribute(False)> _
        Public ResultsAsXml As Boolean

        ''' <summary>
        ''' Unlike DataListName and ContextRecordID, this field and SortFieldID get no constructor
        ''' value. They start as Nothing and are omitted until set.
        ''' </summary>
        Public UserSettingsPath As String

        Public SortFieldID As String

        ''' <summary>
        ''' Enum with no DefaultValue, so it is always written.
        ''' </summary>
        Public SortDirection As DataListSortDirection

    End Class

    ''' <summary>
    ''' Dashboard data request whose parameters are an array of DashboardParameter rather than a
    ''' single DataFormItem.
    ''' </summary>
    <System.Serializable(), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.CodeDom.Compiler.GeneratedCode("wsdl", "2.0.50727.3038"), _
     System.ComponentModel.DesignerCategory("code"), _
     System.Xml.Serialization.XmlType([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
    Public Class DashboardGetDataRequest
        Inherits ServiceRequest

        Public DashboardID As System.Guid

        Public ContextRecordID As String

        Public XmlDataItemName As String

        ''' <summary>
        ''' Each array item is written as a param element inside a Parameters wrapper. A Nothing
        ''' array omits the wrapper, while an empty array writes an empty wrapper.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("param")> _
        Public Parameters() As DashboardParameter

    End Class

    ''' <summary>
    ''' Request carrying nothing but a deferred-result key. The field has the same name and type as
    ''' the one on BusinessProcessLaunchRequest.
    ''' </summary>
    <System.Serializable(), _
     System.Xml.Serialization.XmlType([Namespace]:="Eltelix.DorveTec.WebService.API.1"), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.CodeDom.Compiler.GeneratedCode("wsdl", "2.0.50727.3038"), _
     System.ComponentModel.DesignerCategory("code")> _
    Public Class BusinessProcessLaunchGetDeferredResultRequest
        Inherits ServiceRequest

        Public DeferredResultKey As Guid

    End Class

    ''' <summary>
    ''' Each Guid field here is always written, while DataItem and SecurityContext are left out when
    ''' Nothing.
    ''' </summary>
    <System.Serializable(), _
     System.Xml.Serialization.XmlType([Namespace]:="Eltelix.DorveTec.WebService.API.1"), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.CodeDom.Compiler.GeneratedCode("wsdl", "2.0.50727.3038"), _
     System.ComponentModel.DesignerCategory("code")> _
    Public Class BusinessProcessLaunchRequest
        Inherits ServiceRequest

        Public BusinessProcessID As Guid

        Public ParameterSetID As Guid

        Public BusinessProcessStatusID As Guid

        Public FileUploadKey As Guid

        Public DataItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem

        Public SecurityContext As RequestSecurityContext

        Public DeferredResultKey As Guid

    End Class

    ''' <summary>
    ''' Same single-field shape as BusinessProcessLaunchGetDeferredResultRequest.
    ''' </summary>
    <System.Serializable(), _
     System.CodeDom.Compiler.GeneratedCode("wsdl", "2.0.50727.3038"), _
     System.Xml.Serialization.XmlType([Namespace]:="Eltelix.DorveTec.WebService.API.1"), _
     System.ComponentModel.DesignerCategory("code"), _
     System.Diagnostics.DebuggerStepThrough()> _
    Public Class AdHocQueryProcessGetDeferredResultRequest
        Inherits ServiceRequest

        Public DeferredResultKey As System.Guid

    End Class

End Namespace

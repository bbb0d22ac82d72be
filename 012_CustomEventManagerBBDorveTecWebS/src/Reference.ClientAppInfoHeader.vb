''' <summary>
''' These classes define request objects that XmlSerializer turns into XML in the namespace named by
''' each XmlTypeAttribute. ClientAppInfoHeader carries per-call client data (licence, database,
''' session, run-as user, cultures, timeout). ServiceRequest is the base that holds one such header
''' as its first element, and RSSGetFeedRequest and MapEntityLoadRequest add their own ordered
''' elements after it. Every property setter stores the value and then raises PropertyChanged with
''' the property's own name, so observers see each assignment. Where a constructor seeds a value
''' that a DefaultValueAttribute repeats, that value is left out of the XML and comes back from the
''' constructor when the XML is read.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class ClientAppInfoHeader
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Backing field for the header's only child element; every other header member is written as
    ''' an XML attribute instead.
    ''' </summary>
    Private clientAppLicenseIDField As String

    ''' <summary>
    ''' Nothing until assigned; XmlSerializer writes no attribute for a Nothing string, so an unset
    ''' database name does not appear in the XML.
    ''' </summary>
    Private rEDatabaseToUseField As String

    Private clientAppNameField As String

    Private sessionKeyField As String

    ''' <summary>
    ''' An Integer with no DefaultValueAttribute, so it is written on every serialization, as
    ''' TimeOutSeconds="0" when never set.
    ''' </summary>
    Private timeOutSecondsField As Integer

    Private runAsUserNameField As String

    ''' <summary>
    ''' A Guid is a value type with no DefaultValueAttribute, so this attribute is written even when
    ''' the caller never set a user ID.
    ''' </summary>
    Private runAsUserIDField As System.Guid

    ''' <summary>
    ''' Seeded by the constructor with the same text that the property's DefaultValueAttribute
    ''' names; the two must stay equal.
    ''' </summary>
    Private clientUICultureField As String

    ''' <summary>
    ''' Same pairing with the constructor and DefaultValueAttribute as clientUICultureField, kept
    ''' separately so UI language and data formatting can differ.
    ''' </summary>
    Private clientCultureField As String

    ''' <summary>
    ''' Seeds three fields directly instead of through their setters, so no PropertyChanged is
    ''' raised here; no handler could be attached yet anyway. The seeded values match each
    ''' DefaultValueAttribute, so a new header serializes without those three attributes, and
    ''' reading XML that lacks them leaves these values in place.
    ''' </summary>
    Public Sub New()
        MyBase.New
        Me.clientAppNameField = "Eltelix Enterprise"
        ' Both culture fields start as "en-US"; changing one here without changing its
        ' DefaultValueAttribute means the "en-US" value is written out while the new default is
        ' silently dropped.
        Me.clientUICultureField = "en-US"
        Me.clientCultureField = "en-US"
    End Sub

    ''' <summary>
    ''' Written as a child element, not an attribute, so a Nothing value drops the element from the
    ''' output. Order 0 is given because, once any element in a class uses Order, XmlSerializer
    ''' requires it on all of that class's elements.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ClientAppLicenseID() As String
        Get
            Return Me.clientAppLicenseIDField
        End Get
        Set
            ' The event fires on every assignment, even when the new value equals the old one;
            ' listeners must tolerate repeated notifications.
            Me.clientAppLicenseIDField = value
            Me.RaisePropertyChanged("ClientAppLicenseID")
        End Set
    End Property

    ''' <summary>
    ''' Serialized as an attribute; only simple values such as strings, numbers and Guids can be
    ''' attributes.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property REDatabaseToUse() As String
        Get
            Return Me.rEDatabaseToUseField
        End Get
        Set
            Me.rEDatabaseToUseField = value
            ' The name passed must match the property name exactly; a mismatch would leave bound
            ' controls showing stale values.
            Me.RaisePropertyChanged("REDatabaseToUse")
        End Set
    End Property

    ''' <summary>
    ''' With this DefaultValue, a name equal to "Eltelix Enterprise" is left out of the XML.
    ''' Any other value, including an empty string, is written. Changing the default here
    ''' without also changing the constructor makes the serialized output differ from the
    ''' object's real value.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("Eltelix Enterprise")>  _
    Public Property ClientAppName() As String
        Get
            Return Me.clientAppNameField
        End Get
        Set
            ' Assigning Nothing drops the attribute. When that XML is read back, the constructor's
            ' default name is restored, so Nothing does not survive a round trip.
            Me.clientAppNameField = value
            Me.RaisePropertyChanged("ClientAppName")
        End Set
    End Property

    ''' <summary>
    ''' Plain string attribute with no default; Nothing drops it. Its value is whatever the caller
    ''' puts here, as nothing in these classes sets it.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property SessionKey() As String
        Get
            Return Me.sessionKeyField
        End Get
        Set
            Me.sessionKeyField = value
            Me.RaisePropertyChanged("SessionKey")
        End Set
    End Property

    ''' <summary>
    ''' No range check: negative or zero values are stored and serialized as given.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property TimeOutSeconds() As Integer
        Get
            Return Me.timeOutSecondsField
        End Get
        Set
            Me.timeOutSecondsField = value
            Me.RaisePropertyChanged("TimeOutSeconds")
        End Set
    End Property

    ''' <summary>
    ''' String attribute, dropped from the XML when Nothing, sent beside RunAsUserID. The two values
    ''' are never checked against each other here.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property RunAsUserName() As String
        Get
            Return Me.runAsUserNameField
        End Get
        Set
            Me.runAsUserNameField = value
            Me.RaisePropertyChanged("RunAsUserName")
        End Set
    End Property

    ''' <summary>
    ''' Always present in the output because Guid cannot be Nothing and carries no
    ''' DefaultValueAttribute.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property RunAsUserID() As System.Guid
        Get
            Return Me.runAsUserIDField
        End Get
        Set
            Me.runAsUserIDField = value
            Me.RaisePropertyChanged("RunAsUserID")
        End Set
    End Property

    ''' <summary>
    ''' Example: a caller sets "fr-FR" and the attribute ClientUICulture="fr-FR" is written. If the
    ''' caller sets "en-US", or Nothing, no attribute is written, and reading that XML yields
    ''' "en-US" from the constructor.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("en-US")>  _
    Public Property ClientUICulture() As String
        Get
            Return Me.clientUICultureField
        End Get
        Set
            Me.clientUICultureField = value
            Me.RaisePropertyChanged("ClientUICulture")
        End Set
    End Property

    ''' <summary>
    ''' Behaves like ClientUICulture: "en-US" and Nothing both leave the attribute out, and both
    ''' read back as "en-US".
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(),  _
     System.ComponentModel.DefaultValueAttribute("en-US")>  _
    Public Property ClientCulture() As String
        Get
            Return Me.clientCultureField
        End Get
        Set
            Me.clientCultureField = value
            Me.RaisePropertyChanged("ClientCulture")
        End Set
    End Property

    ''' <summary>
    ''' Raised by RaisePropertyChanged; VB's RaiseEvent does nothing when no handler is attached, so
    ''' setters work without subscribers.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Protected so derived header types could reuse it; it always passes this header as the
    ''' sender.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' A new PropertyChangedEventArgs is built per call, carrying only the property name, not
        ' the old or new value.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Base type for every request. Each XmlIncludeAttribute tells XmlSerializer about a derived type
''' in advance, so an instance of it can be written where a ServiceRequest is declared, tagged with
''' its real type. A new request subclass sent through a ServiceRequest-typed member needs its own
''' XmlInclude line here. Without it, serialization fails because the type was not expected.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(GlobalChangeListRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(DataFormSupportsWebUIRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(DataListGetMetaDataRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(BatchValidateRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(BusinessProcessGenerateActiveXScriptRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(BatchTypeGetMetaDataRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(BatchSaveRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(BatchTemplateGetMetaDataRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(BatchDefaultsLoadRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(BatchLoadRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(RSSGetFeedRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(RecordOperationPerformRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(ReportRootFoldersGetListRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(ReportsExportRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(ReportsGenerateReportModelRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(ReportsGetDataSourceRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(ReportsGetReportParametersRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(ReportsGetReportSpecRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(ReportsGetReportSpecByNameRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(ReportsGetURLsRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(ReportsPublishServerReportToCatalogRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(ReportsSaveLinkedReportRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(SearchListFormSupportsWebUIRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(SearchListGetListRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(SearchListGetMetaDataRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(SearchListGetTranslationRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(SearchListReplacementGetRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(GetADGroupSidRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(GetSiteHierarchyRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(SecurityGetRoleFeaturePermTreeRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(SecurityUserGrantedFeatureRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(SiteFilterGetRowsRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(SyncRoleUsersRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(SystemRoleAddWebLocalUserRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(SelectionGetQueryInfoRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(CurrentUserInfoGetRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(DataSourceGetLastUpdatedRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(GetAvailableREDatabasesRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(GetFiscalYearLastMonthRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(GetFormatPhonesSettingRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(InvokeServiceRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(PingRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(ServiceInfoGetRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(SessionEndOneWayRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(SessionEndRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(SessionStartRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(ShellFeatureSearchRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(ShellGetAllTasksRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(ShellGetBrandOptionsRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(ShellGetNavigationRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(ShellGetQuickFindTasksRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(ShellGetTaskRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(ShellGetTaskStatusRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(ShellGetTaskWizardRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(ShellGetUIWidgetRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(ShellGetUserAvailableUIWidgetsRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(SmartFieldInformationRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(SmartFieldListRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(SmartFieldParametersLoadRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(SmartFieldSupportsWebUIRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(SmartQueryGetListRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(SmartQueryGetMetaDataRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(SmartQueryInstanceDeleteRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(SmartQueryInstanceGetIDByNameRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(SmartQueryInstanceGetMetaDataRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(SmartQueryInstanceSaveRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(SmartQueryInstanceUserGrantedRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(SmartQueryRefreshStaticIDSetRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(SmartQuerySupportsWebUIRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(BatchSettingsGetRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(BatchSettingsSaveRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(ShellSettingsGetRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(ShellSettingsSaveRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(UserDataFormSettingsGetRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(UserDataFormSettingsUpdateRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(UserDataListSettingsGetRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(UserFavoritesGetRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(UserFavoritesSaveRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(UserHomePageGetRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(UserHomePageSaveRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(UserMultiPageHistoryGetRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(UserPageHistoryGetRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(UserPageHistoryUpdateRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(UserPrimarySiteGetRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(UserSearchListTaskHistoryGetRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(UserSearchListTaskHistoryGetListRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(AdHocQueryBuildReportDefinitionRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(AdHocQueryDeleteRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(AdHocQueryGetDefinitionRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(AdHocQueryGetDefinitionForDataListRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(AdHocQueryGetDefinitionForReportRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(AdHocQueryGetDefinitionForSmartQueryRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(AdHocQueryGetIDByNameRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(AdHocQueryGetSettingsRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(AdHocQueryRefreshStaticIDSetRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(AdHocQuerySaveRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(AdHocQuerySaveDataListRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(AdHocQuerySaveReportRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(AdHocQuerySaveReportToCatalogAndReportServerRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(AdHocQuerySaveSmartQueryRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(AdHocQueryUserGrantedRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(BusinessProcessInformationRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(BusinessProcessOutputLoadRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(CatalogBrowserGetCatalogItemRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(CatalogBrowserGetCatalogResourceRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(CatalogBrowserGetDependencyTreeRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(CatalogBrowserGetItemByIDRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(CatalogBrowserGetItemsRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(CatalogBrowserLoadCatalogItemRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(CodeTableEntryAddRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(CodeTableEntryDeleteRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(CodeTableEntryGetDataRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(CodeTableEntryGetDescriptionRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(CodeTableEntryGetIDRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(CodeTableEntryGetListRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(CodeTableEntryUpdateRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(CodeTableGetDescriptionRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(CodeTableGetLookupInfoRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(ConditionSettingExistsRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(ConfigurationDataInformationRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(ConfigurationDataListRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(CountryGetFormatsRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(CountryStateGetIDRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(CreditCardVaultRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(CurrencyExchangeRateGetRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(CurrencyExchangeRateGetLatestRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(CurrencyGetRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(DashboardGetMetaDataRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(DataFormGetDropDownValueListRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(DataFormInstanceGetMetaDataRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(DataFormLoadRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(DataFormSaveRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(DataListLoadMoreRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(SimpleDataListGetMetaDataRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(SimpleDataListGetTranslationRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(SimpleDataListLoadRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(EmailGetDbMailConfigInfoRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(EmailSendToAppUserRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(GetGeneralPurposeEmailStatusRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(SendGeneralPurposeEmailRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(ExportDefinitionGetIDByNameRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(ExportDefinitionLoadRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(ExportDefinitionSaveRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(GlobalChangeInformationRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(GlobalChangeParametersLoadRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(GlobalChangeSupportsWebUIRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(IDMapRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(AllProductsExpiredRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(GetInstalledProductListRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(InstalledProductCountRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(ProductIsRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(UnlockModuleRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(UpdateProductsListRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(KpiDashboardGetMetaDataRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(KpiDashboardSaveRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(KpiGetMetaDataRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(KpiGetTreeRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(KpiInstanceDeleteRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(KpiInstanceGetDynamicGoalValueRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(KpiInstanceGetIDByNameRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(KpiInstanceGetListByKpiCatalogIDRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(KpiInstanceGetMetaDataRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(KpiInstanceGetStatusRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(KpiInstanceGetTreeRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(KpiInstanceSaveRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(KpiSupportsWebUIRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(MergeTaskGetMetaDataRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(NotificationGetByRecordTypeRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(NotificationListForRecordRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(PageDefinitionGetListByRecordTypeRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(PageDefinitionGetMetaDataRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(QueryViewGetLookUpValuesRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(QueryViewGetMetaDataRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(QueryViewGetRootListRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(QueryViewGetTreeRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(QueryViewGetTreeNodeRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(RecordOperationGetMetaDataRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(RecordOperationGetPromptRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(RecordOperationPerformGetDeferredResultRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(SearchListLoadRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(SmartQueryLoadRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(SmartQueryLoadGetDeferredResultRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(AdHocQueryProcessRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(AdHocQueryProcessGetDeferredResultRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(BusinessProcessLaunchRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(BusinessProcessLaunchGetDeferredResultRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(DashboardGetDataRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(DataListLoadRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(KpiGetDynamicGoalValueRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(KpiGetValueRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(MapEntityLoadRequest))>  _
Public Class ServiceRequest
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Holds a reference to a shared-shape header; Nothing until assigned, since no code here
    ''' creates one.
    ''' </summary>
    Private clientAppInfoField As ClientAppInfoHeader

    ''' <summary>
    ''' Creates no ClientAppInfoHeader, so ClientAppInfo stays Nothing and its element is omitted
    ''' until a caller assigns a header.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub

    ''' <summary>
    ''' The header is the first element of every request. Assigning the same header object to
    ''' several requests shares it, so a later change to it shows in all of them.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ClientAppInfo() As ClientAppInfoHeader
        Get
            Return Me.clientAppInfoField
        End Get
        Set
            ' Only a change of which header object is referenced raises this event; edits to the
            ' header's own properties raise the header's PropertyChanged instead.
            Me.clientAppInfoField = value
            Me.RaisePropertyChanged("ClientAppInfo")
        End Set
    End Property

    ''' <summary>
    ''' A separate event from the header's own; listeners on a request do not hear header property
    ''' changes.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Protected, not Private, because the derived request classes below call this inherited method
    ''' from their setters instead of declaring their own event.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Adds eleven elements, Order 0 through 10, after the inherited header. Guid and Boolean members
''' are always written; String and DataFormItem members are dropped when Nothing. No member here has
''' a DefaultValueAttribute, and the constructor sets nothing.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class RSSGetFeedRequest
    Inherits ServiceRequest

    ''' <summary>
    ''' Value-type Guid fields such as this one start as Guid.Empty and are always serialized.
    ''' </summary>
    Private dataListIDField As System.Guid

    ''' <summary>
    ''' Unlike the same-named field in MapEntityLoadRequest, this one starts as Nothing, so its
    ''' element is omitted until set.
    ''' </summary>
    Private contextRecordIDField As String

    ''' <summary>
    ''' Element of type DataFormItem, whose shape is defined elsewhere; Nothing omits the element.
    ''' </summary>
    Private parametersField As DataFormItem

    Private feedPageIDField As System.Guid

    Private feedTabIDField As System.Guid

    Private itemPageIDField As System.Guid

    Private itemTabIDField As System.Guid

    ''' <summary>
    ''' Backs the ItemIDField property, a string element that is distinct from the Guid ItemID.
    ''' </summary>
    Private itemIDFieldField As String

    ''' <summary>
    ''' Carries a leading underscore because VB names are case-insensitive: a field named
    ''' itemIDField would clash with the ItemIDField property above.
    ''' </summary>
    Private _itemIDField As System.Guid

    Private linkUrlField As String

    ''' <summary>
    ''' False by default and always serialized, since Boolean has no Nothing state and no
    ''' DefaultValueAttribute here.
    ''' </summary>
    Private renderForShellField As Boolean

    ''' <summary>
    ''' Only runs the base constructor, so the inherited header is Nothing and every field holds its
    ''' type's default.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub

    ''' <summary>
    ''' Element orders in this class run from 0 up and must stay unique and complete when members
    ''' are added.
    ''' </summary>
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
    ''' String element, dropped from the XML when Nothing.
    ''' </summary>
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

    ''' <summary>
    ''' The element holds whatever object graph is assigned. The reference is stored as given, so
    ''' later changes to that object show up when the request is serialized.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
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
    ''' The four page and tab Guids are independent elements; nothing here checks that a feed pair
    ''' or an item pair is set together.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property FeedPageID() As System.Guid
        Get
            Return Me.feedPageIDField
        End Get
        Set
            Me.feedPageIDField = value
            Me.RaisePropertyChanged("FeedPageID")
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
    Public Property FeedTabID() As System.Guid
        Get
            Return Me.feedTabIDField
        End Get
        Set
            Me.feedTabIDField = value
            Me.RaisePropertyChanged("FeedTabID")
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
    Public Property ItemPageID() As System.Guid
        Get
            Return Me.itemPageIDField
        End Get
        Set
            Me.itemPageIDField = value
            Me.RaisePropertyChanged("ItemPageID")
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
    Public Property ItemTabID() As System.Guid
        Get
            Return Me.itemTabIDField
        End Get
        Set
            Me.itemTabIDField = value
            Me.RaisePropertyChanged("ItemTabID")
        End Set
    End Property

    ''' <summary>
    ''' A String element holding a name, not the Guid that ItemID holds; the two are set and
    ''' serialized independently.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
    Public Property ItemIDField() As String
        Get
            Return Me.itemIDFieldField
        End Get
        Set
            Me.itemIDFieldField = value
            Me.RaisePropertyChanged("ItemIDField")
        End Set
    End Property

    ''' <summary>
    ''' Serialized under the element name ItemID; the field behind it is _itemIDField.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
    Public Property ItemID() As System.Guid
        Get
            Return Me._itemIDField
        End Get
        Set
            Me._itemIDField = value
            Me.RaisePropertyChanged("ItemID")
        End Set
    End Property

    ''' <summary>
    ''' Stored and serialized as plain text; nothing here parses or validates it as a URL.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
    Public Property LinkUrl() As String
        Get
            Return Me.linkUrlField
        End Get
        Set
            Me.linkUrlField = value
            Me.RaisePropertyChanged("LinkUrl")
        End Set
    End Property

    ''' <summary>
    ''' Written as "false" when never set, so the receiver cannot tell an unset flag from an
    ''' explicit False.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
    Public Property RenderForShell() As Boolean
        Get
            Return Me.renderForShellField
        End Get
        Set
            Me.renderForShellField = value
            Me.RaisePropertyChanged("RenderForShell")
        End Set
    End Property
End Class

''' <summary>
''' Adds four elements, Order 0 to 3, after the inherited header. Its two strings start as empty
''' text and are omitted from the XML while empty.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
Public Class MapEntityLoadRequest
    Inherits ServiceRequest

    ''' <summary>
    ''' Both Guid members of this class are always serialized, because Guid has no Nothing state.
    ''' </summary>
    Private mapEntityIDField As System.Guid

    ''' <summary>
    ''' Starts as "" rather than Nothing, so a request read from XML without this element still has
    ''' an empty string.
    ''' </summary>
    Private mapEntityNameField As String

    Private addressIDField As System.Guid

    Private contextRecordIDField As String

    ''' <summary>
    ''' Seeds the two strings to "" to match their DefaultValueAttribute, so a new request writes
    ''' neither element.
    ''' </summary>
    Public Sub New()
        MyBase.New
        ' Setting the strings directly skips PropertyChanged during construction.
        Me.mapEntityNameField = ""
        Me.contextRecordIDField = ""
    End Sub

    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property MapEntityID() As System.Guid
        Get
            Return Me.mapEntityIDField
        End Get
        Set
            Me.mapEntityIDField = value
            Me.RaisePropertyChanged("MapEntityID")
        End Set
    End Property

    ''' <summary>
    ''' Example: a value of "" writes no element. "Office" writes an element holding Office.
    ''' Assigning Nothing also writes no element, and reading it back yields "".
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1),  _
     System.ComponentModel.DefaultValueAttribute("")>  _
    Public Property MapEntityName() As String
        Get
            Return Me.mapEntityNameField
        End Get
        Set
            Me.mapEntityNameField = value
            Me.RaisePropertyChanged("MapEntityName")
        End Set
    End Property

    ''' <summary>
    ''' Sits between the two string elements in the XML, at Order 2.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property AddressID() As System.Guid
        Get
            Return Me.addressIDField
        End Get
        Set
            Me.addressIDField = value
            Me.RaisePropertyChanged("AddressID")
        End Set
    End Property

    ''' <summary>
    ''' Same empty-string default as MapEntityName, so callers reading a request never get Nothing
    ''' here from deserialization.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=3),  _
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
End Class

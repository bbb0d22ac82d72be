Option Strict On
Option Explicit On



''' <summary>
''' This is the client-side contract for the SOAP service. The GeneratedCode attribute marks the
''' interface as tool-produced, and updating the service reference rewrites this file, so hand
''' edits here do not last.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ServiceModel.ServiceContractAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1", ConfigurationName:="BBDorveTecWebSvc.DorveTecWebServiceSoap")>  _
Public Interface DorveTecWebServiceSoap
    
    ''' <summary>
    ''' Every operation in this interface carries the same four attributes, explained once here.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/RecordOperationPerform", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function RecordOperationPerform(ByVal request As RecordOperationPerformRequest1) As RecordOperationPerformResponse
    
    ''' <summary>
    ''' The Action is given explicitly here and on every other operation, so renaming the Visual
    ''' Basic method leaves the SOAPAction sent to the server unchanged. Changing the Action
    ''' string itself breaks the call, and that failure appears only at run time as a fault from
    ''' the server, not at compile time.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/ReportRootFoldersGetList", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function ReportRootFoldersGetList(ByVal request As ReportRootFoldersGetListRequest1) As ReportRootFoldersGetListResponse
    
    ''' <summary>
    ''' The whole exported content comes back inside a single reply. It must fit within the
    ''' binding's maximum received message size, and the call blocks until it has been read.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/ReportsExport", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function ReportsExport(ByVal request As ReportsExportRequest1) As ReportsExportResponse
    
    ''' <summary>
    ''' The four attributes work as follows. Each ServiceKnownType lets the serializer accept
    ''' _WSDLInclude or ServiceRequest wherever a base type is declared in this operation's
    ''' messages. OperationContract binds the method to a SOAPAction made of the contract namespace,
    ''' a slash and the operation name, and ReplyAction "*" makes the client accept a reply whatever
    ''' its action header says. XmlSerializerFormat makes XmlSerializer, not DataContractSerializer,
    ''' write and read the bodies, and SupportFaults extends that to SOAP faults.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/ReportsGenerateReportModel", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function ReportsGenerateReportModel(ByVal request As ReportsGenerateReportModelRequest1) As ReportsGenerateReportModelResponse
    
    ''' <summary>
    ''' ReportsGetDataSource exists only in this synchronous form. The interface declares no
    ''' Begin/End pair and no Task-returning variant for any operation, so a caller that must not
    ''' block has to move the call onto another thread itself.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/ReportsGetDataSource", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function ReportsGetDataSource(ByVal request As ReportsGetDataSourceRequest1) As ReportsGetDataSourceResponse
    
    ''' <summary>
    ''' As in most operations here, the request type ends in 1 and the response type has no suffix.
    ''' Code that builds this request must name ReportsGetReportParametersRequest1 exactly, because
    ''' the unsuffixed name is not a type this method accepts.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/ReportsGetReportParameters", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function ReportsGetReportParameters(ByVal request As ReportsGetReportParametersRequest1) As ReportsGetReportParametersResponse
    
    ''' <summary>
    ''' ReportsGetReportSpec and ReportsGetReportSpecByName just below travel under different
    ''' actions with different request types, so they are two operations on the wire. A request
    ''' object built for one cannot be passed to the other.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/ReportsGetReportSpec", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function ReportsGetReportSpec(ByVal request As ReportsGetReportSpecRequest1) As ReportsGetReportSpecResponse
    
    ''' <summary>
    ''' The action string is the same for every call to this method. Whatever tells one lookup from
    ''' another exists only inside ReportsGetReportSpecByNameRequest1, and neither the headers nor
    ''' the endpoint address carries any part of it.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/ReportsGetReportSpecByName", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function ReportsGetReportSpecByName(ByVal request As ReportsGetReportSpecByNameRequest1) As ReportsGetReportSpecByNameResponse
    
    ''' <summary>
    ''' ReplyAction is the wildcard, so the client never compares the reply's action header with an
    ''' expected value. A reply that does not fit ReportsGetURLsResponse is caught only when its
    ''' body is deserialized, not by action matching.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/ReportsGetURLs", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function ReportsGetURLs(ByVal request As ReportsGetURLsRequest1) As ReportsGetURLsResponse
    
    ''' <summary>
    ''' A SOAP fault from the server is thrown from this call as a FaultException. A
    ''' ReportsPublishServerReportToCatalogResponse is returned only when the reply was an ordinary
    ''' message, so reaching the next statement means no fault came back.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/ReportsPublishServerReportToCatalog", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function ReportsPublishServerReportToCatalog(ByVal request As ReportsPublishServerReportToCatalogRequest1) As ReportsPublishServerReportToCatalogResponse
    
    ''' <summary>
    ''' No TransactionFlow or reliable-session attribute appears on this or any operation here, so a
    ''' retry after a timeout is a new message unrelated to the first. Whether
    ''' ReportsSaveLinkedReport tolerates being repeated is up to the server.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/ReportsSaveLinkedReport", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function ReportsSaveLinkedReport(ByVal request As ReportsSaveLinkedReportRequest1) As ReportsSaveLinkedReportResponse
    
    ''' <summary>
    ''' SupportsWebUI also ends the names of SmartField, SmartQuery, DataForm, GlobalChange and Kpi
    ''' operations, but each of those has its own action and message types. Code that checks several
    ''' of them has to call each method separately.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/SearchListFormSupportsWebUI", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function SearchListFormSupportsWebUI(ByVal request As SearchListFormSupportsWebUIRequest1) As SearchListFormSupportsWebUIResponse
    
    ''' <summary>
    ''' Under XmlSerializerFormat, the element names in this exchange follow the public members of
    ''' SearchListGetListRequest1 and SearchListGetListResponse, or the XML attributes on those
    ''' members. Renaming such a member without keeping its XML name changes the wire format the
    ''' server sees.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/SearchListGetList", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function SearchListGetList(ByVal request As SearchListGetListRequest1) As SearchListGetListResponse
    
    ''' <summary>
    ''' XmlSerializer skips reply elements that SearchListGetMetaDataResponse does not declare. A
    ''' server that adds fields therefore does not break this call, and the extra data is simply
    ''' dropped on the client.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/SearchListGetMetaData", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function SearchListGetMetaData(ByVal request As SearchListGetMetaDataRequest1) As SearchListGetMetaDataResponse
    
    ''' <summary>
    ''' If the reply leaves out an element, XmlSerializer leaves the matching member of
    ''' SearchListGetTranslationResponse at its default instead of raising an error. For reference
    ''' types that default is Nothing, so readers should check members before using them.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/SearchListGetTranslation", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function SearchListGetTranslation(ByVal request As SearchListGetTranslationRequest1) As SearchListGetTranslationResponse
    
    ''' <summary>
    ''' The two ServiceKnownType entries tell the serializer that _WSDLInclude and ServiceRequest
    ''' may appear where a base type is declared in this operation's messages. Without them, an
    ''' instance of either type placed where only its base type is declared could not be serialized
    ''' for this operation.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/SearchListReplacementGet", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function SearchListReplacementGet(ByVal request As SearchListReplacementGetRequest1) As SearchListReplacementGetResponse
    
    ''' <summary>
    ''' The action is the contract namespace, a slash, and GetADGroupSid. No action literal is
    ''' computed from the ServiceContract namespace, so changing that namespace means editing this
    ''' string and every other Action in the interface by hand.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/GetADGroupSid", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function GetADGroupSid(ByVal request As GetADGroupSidRequest1) As GetADGroupSidResponse
    
    ''' <summary>
    ''' The order of operations in this interface has no effect on the wire, because each call is
    ''' matched by its action. GetSiteHierarchy can move within the interface without changing what
    ''' is sent.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/GetSiteHierarchy", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function GetSiteHierarchy(ByVal request As GetSiteHierarchyRequest1) As GetSiteHierarchyResponse
    
    ''' <summary>
    ''' Address, binding and credentials for this call all come from the endpoint whose contract
    ''' name in configuration is BBDorveTecWebSvc.DorveTecWebServiceSoap. Nothing on the method
    ''' chooses them, so the same call can reach different servers under different configuration.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/SecurityGetRoleFeaturePermTree", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function SecurityGetRoleFeaturePermTree(ByVal request As SecurityGetRoleFeaturePermTreeRequest1) As SecurityGetRoleFeaturePermTreeResponse
    
    ''' <summary>
    ''' How long this call may wait is set by the binding's send and receive timeouts in
    ''' configuration, not here. When a timeout expires, the call throws a TimeoutException instead
    ''' of returning a SecurityUserGrantedFeatureResponse.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/SecurityUserGrantedFeature", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function SecurityUserGrantedFeature(ByVal request As SecurityUserGrantedFeatureRequest1) As SecurityUserGrantedFeatureResponse
    
    ''' <summary>
    ''' A FaultException leaves the channel usable, but a transport failure or a timeout can leave
    ''' it faulted. A faulted channel rejects every later call, including calls to this method,
    ''' until it is aborted and a new one is created.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/SiteFilterGetRows", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function SiteFilterGetRows(ByVal request As SiteFilterGetRowsRequest1) As SiteFilterGetRowsResponse
    
    ''' <summary>
    ''' SyncRoleUsers is one request and one reply, and no transaction attribute is declared. If the
    ''' call fails with a communication error, the client cannot tell from the contract whether the
    ''' server acted on the request.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/SyncRoleUsers", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function SyncRoleUsers(ByVal request As SyncRoleUsersRequest1) As SyncRoleUsersResponse
    
    ''' <summary>
    ''' Sending this request twice produces two separate messages. The contract declares nothing
    ''' that detects or suppresses a duplicate, so the effect of a repeat is decided entirely by the
    ''' server.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/SystemRoleAddWebLocalUser", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function SystemRoleAddWebLocalUser(ByVal request As SystemRoleAddWebLocalUserRequest1) As SystemRoleAddWebLocalUserResponse
    
    ''' <summary>
    ''' The request object is serialized at the moment the method is called, so changes made to a
    ''' SelectionGetQueryInfoRequest1 after the call returns do not alter what was sent. Reusing one
    ''' request object for several calls sends its state as it stands at each call.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/SelectionGetQueryInfo", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function SelectionGetQueryInfo(ByVal request As SelectionGetQueryInfoRequest1) As SelectionGetQueryInfoResponse
    
    ''' <summary>
    ''' No caller identity appears in the method signature. Anything that identifies the user must
    ''' come from the request body or from credentials that the configured binding attaches to each
    ''' message.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/CurrentUserInfoGet", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function CurrentUserInfoGet(ByVal request As CurrentUserInfoGetRequest1) As CurrentUserInfoGetResponse
    
    ''' <summary>
    ''' This interface has no callback contract, so the server cannot push a later change to the
    ''' client. The reply reflects the server's state when it answered, and noticing a change means
    ''' calling again.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/DataSourceGetLastUpdated", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function DataSourceGetLastUpdated(ByVal request As DataSourceGetLastUpdatedRequest1) As DataSourceGetLastUpdatedResponse
    
    ''' <summary>
    ''' XmlSerializer turns an absent array element into Nothing and an empty one into a zero-length
    ''' array. Any list in GetAvailableREDatabasesResponse may therefore come back either way, and
    ''' handling both avoids a null reference on an empty result.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/GetAvailableREDatabases", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function GetAvailableREDatabases(ByVal request As GetAvailableREDatabasesRequest1) As GetAvailableREDatabasesResponse
    
    ''' <summary>
    ''' Value-type members missing from the reply keep their default, which is zero for numbers. A
    ''' zero in GetFiscalYearLastMonthResponse cannot, on its own, be told apart from a value the
    ''' server did not send.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/GetFiscalYearLastMonth", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function GetFiscalYearLastMonth(ByVal request As GetFiscalYearLastMonthRequest1) As GetFiscalYearLastMonthResponse
    
    ''' <summary>
    ''' No caching is declared for this or any other settings read, such as ShellSettingsGet,
    ''' BatchSettingsGet or UserDataFormSettingsGet. Each call is a full round trip, so callers that
    ''' read often pay for every read.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/GetFormatPhonesSetting", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function GetFormatPhonesSetting(ByVal request As GetFormatPhonesSettingRequest1) As GetFormatPhonesSettingResponse
    
    ''' <summary>
    ''' The Action and the request and response types are as fixed as in any other operation.
    ''' Whatever the request asks the server to do is expressed only inside the request body.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/InvokeService", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function InvokeService(ByVal request As InvokeServiceRequest1) As InvokeServiceResponse
    
    ''' <summary>
    ''' Unlike most operations here, the request type name has no numeric suffix. Refer to this
    ''' exact type name; a matching name ending in Request1 is not implied.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/PingSimple", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function PingSimple(ByVal request As PingSimpleRequest) As PingSimpleResponse
    
    ''' <summary>
    ''' Ping and PingSimple are separate operations with different actions and different request
    ''' types. Neither one stands in for the other on the wire.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/Ping", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function Ping(ByVal request As PingRequest1) As PingResponse
    
    ''' <summary>
    ''' The request type name has no numeric suffix, unlike most operations in this interface.
    ''' Use the name exactly as declared.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/ServiceInfoGetVersionNumber", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function ServiceInfoGetVersionNumber(ByVal request As ServiceInfoGetVersionNumberRequest) As ServiceInfoGetVersionNumberResponse
    
    ''' <summary>
    ''' The request type name has no numeric suffix, unlike most operations in this interface.
    ''' Use the name exactly as declared.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/ServiceInfoGetVersionInfo", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function ServiceInfoGetVersionInfo(ByVal request As ServiceInfoGetVersionInfoRequest) As ServiceInfoGetVersionInfoResponse
    
    ''' <summary>
    ''' Unlike ServiceInfoGetVersionNumber and ServiceInfoGetVersionInfo just above, this request
    ''' type does carry the 1 suffix. The three ServiceInfo operations do not share one naming
    ''' pattern for their requests.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/ServiceInfoGet", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function ServiceInfoGet(ByVal request As ServiceInfoGetRequest1) As ServiceInfoGetResponse
    
    ''' <summary>
    ''' This operation is one-way, so no reply is read. A failure on the server never returns to
    ''' the caller as a fault or exception, and the call returns once the transport has accepted
    ''' the message.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(IsOneWay:=true, Action:="Eltelix.DorveTec.WebService.API.1/SessionEndOneWay"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Sub SessionEndOneWay(ByVal request As SessionEndOneWay)
    
    ''' <summary>
    ''' This is the request-reply counterpart of SessionEndOneWay. The caller waits for the
    ''' reply, and a server-side failure comes back as a FaultException instead of being lost.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/SessionEnd", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function SessionEnd(ByVal request As SessionEndRequest1) As SessionEndResponse
    
    ''' <summary>
    ''' Starting a session here does not change how later calls travel. Each following operation
    ''' is still its own request-reply exchange, and the binding in configuration alone decides
    ''' whether calls share a transport session.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/SessionStart", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function SessionStart(ByVal request As SessionStartRequest1) As SessionStartResponse
    
    ''' <summary>
    ''' A run of operations whose names start with Shell begins here. The prefix is only part of the
    ''' name: each operation has its own action and message types, and no shared state is declared
    ''' between them.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/ShellFeatureSearch", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function ShellFeatureSearch(ByVal request As ShellFeatureSearchRequest1) As ShellFeatureSearchResponse
    
    ''' <summary>
    ''' ShellGetAllTasks, ShellGetQuickFindTasks and ShellGetTask are three separate actions.
    ''' Fetching a single task through ShellGetTask is its own exchange, not a filter applied to the
    ''' reply from this call.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/ShellGetAllTasks", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function ShellGetAllTasks(ByVal request As ShellGetAllTasksRequest1) As ShellGetAllTasksResponse
    
    ''' <summary>
    ''' The ServiceKnownType entries are attached to each operation, not to the interface, so every
    ''' method needs its own pair. Dropping them here would change serialization for
    ''' ShellGetBrandOptions only.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/ShellGetBrandOptions", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function ShellGetBrandOptions(ByVal request As ShellGetBrandOptionsRequest1) As ShellGetBrandOptionsResponse
    
    ''' <summary>
    ''' Called from a user-interface thread, this blocks that thread for the whole round trip, since
    ''' the interface declares only the synchronous form.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/ShellGetNavigation", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function ShellGetNavigation(ByVal request As ShellGetNavigationRequest1) As ShellGetNavigationResponse
    
    ''' <summary>
    ''' Whatever search input this call takes travels inside ShellGetQuickFindTasksRequest1. The
    ''' action and endpoint stay the same for every query, so two different searches differ only in
    ''' the body.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/ShellGetQuickFindTasks", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function ShellGetQuickFindTasks(ByVal request As ShellGetQuickFindTasksRequest1) As ShellGetQuickFindTasksResponse
    
    ''' <summary>
    ''' ShellGetTask, ShellGetTaskStatus and ShellGetTaskWizard are unrelated exchanges at the
    ''' contract level. Any value that links them has to be copied by the caller from one reply into
    ''' the next request.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/ShellGetTask", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function ShellGetTask(ByVal request As ShellGetTaskRequest1) As ShellGetTaskResponse
    
    ''' <summary>
    ''' Each status check is a fresh round trip. With no callback contract, the only way to see a
    ''' newer status through this interface is to call again.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/ShellGetTaskStatus", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function ShellGetTaskStatus(ByVal request As ShellGetTaskStatusRequest1) As ShellGetTaskStatusResponse
    
    ''' <summary>
    ''' The request type carries the 1 suffix and the response does not, matching most operations
    ''' here. ShellGetTaskWizardRequest1 is the only request type this method accepts.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/ShellGetTaskWizard", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function ShellGetTaskWizard(ByVal request As ShellGetTaskWizardRequest1) As ShellGetTaskWizardResponse
    
    ''' <summary>
    ''' ShellGetUIWidget and ShellGetUserAvailableUIWidgets below are distinct operations with their
    ''' own actions. As far as the contract shows, neither reply depends on the other call having
    ''' been made.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/ShellGetUIWidget", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function ShellGetUIWidget(ByVal request As ShellGetUIWidgetRequest1) As ShellGetUIWidgetResponse
    
    ''' <summary>
    ''' Every operation here takes exactly one request parameter. Extra input for this call belongs
    ''' inside ShellGetUserAvailableUIWidgetsRequest1, because adding a second parameter would
    ''' change the message shape the server expects.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/ShellGetUserAvailableUIWidgets", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function ShellGetUserAvailableUIWidgets(ByVal request As ShellGetUserAvailableUIWidgetsRequest1) As ShellGetUserAvailableUIWidgetsResponse
    
    ''' <summary>
    ''' SmartFieldInformation, SmartFieldList, SmartFieldParametersLoad and SmartFieldSupportsWebUI
    ''' share a name prefix and nothing more. Each is dispatched under its own action, and the
    ''' contract does not require any one of them to run before another.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/SmartFieldInformation", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function SmartFieldInformation(ByVal request As SmartFieldInformationRequest1) As SmartFieldInformationResponse
    
    ''' <summary>
    ''' The signature has no paging arguments, so any paging for this list has to be expressed
    ''' inside SmartFieldListRequest1. The reply arrives whole in one message.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/SmartFieldList", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function SmartFieldList(ByVal request As SmartFieldListRequest1) As SmartFieldListResponse
    
    ''' <summary>
    ''' The operation returns whatever SmartFieldParametersLoadResponse declares. The contract
    ''' states nothing about server-side storage, so Load here names the action and does not
    ''' describe any effect the client can see.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/SmartFieldParametersLoad", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function SmartFieldParametersLoad(ByVal request As SmartFieldParametersLoadRequest1) As SmartFieldParametersLoadResponse
    
    ''' <summary>
    ''' This is one of the SupportsWebUI operations. Like the others, it is an ordinary blocking
    ''' call with its own action and request type, and it shares no result with the other families.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/SmartFieldSupportsWebUI", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function SmartFieldSupportsWebUI(ByVal request As SmartFieldSupportsWebUIRequest1) As SmartFieldSupportsWebUIResponse
    
    ''' <summary>
    ''' SmartQueryGetList opens the SmartQuery operations. Those whose names start with
    ''' SmartQueryInstance each carry a separate action, and SmartQueryLoad with its deferred-result
    ''' companion appears further down.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/SmartQueryGetList", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function SmartQueryGetList(ByVal request As SmartQueryGetListRequest1) As SmartQueryGetListResponse
    
    ''' <summary>
    ''' SmartQueryGetMetaData and SmartQueryInstanceGetMetaData are different actions with different
    ''' request types. A request built for one cannot be sent through the other.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/SmartQueryGetMetaData", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function SmartQueryGetMetaData(ByVal request As SmartQueryGetMetaDataRequest1) As SmartQueryGetMetaDataResponse
    
    ''' <summary>
    ''' If this call times out and is retried, the second message may reach the server after the
    ''' first one has already succeeded. No idempotency is declared, so the outcome of the retry is
    ''' up to the server.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/SmartQueryInstanceDelete", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function SmartQueryInstanceDelete(ByVal request As SmartQueryInstanceDeleteRequest1) As SmartQueryInstanceDeleteResponse
    
    ''' <summary>
    ''' The name to look up travels in SmartQueryInstanceGetIDByNameRequest1. The same lookup
    ''' pattern appears in AdHocQueryGetIDByName, KpiInstanceGetIDByName and
    ''' ExportDefinitionGetIDByName, each under its own action and message types.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/SmartQueryInstanceGetIDByName", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function SmartQueryInstanceGetIDByName(ByVal request As SmartQueryInstanceGetIDByNameRequest1) As SmartQueryInstanceGetIDByNameResponse
    
    ''' <summary>
    ''' This is the instance-level metadata call, separate in action and types from
    ''' SmartQueryGetMetaData above. The two cannot be swapped, because their request types differ
    ''' and the compiler rejects one passed to the other.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/SmartQueryInstanceGetMetaData", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function SmartQueryInstanceGetMetaData(ByVal request As SmartQueryInstanceGetMetaDataRequest1) As SmartQueryInstanceGetMetaDataResponse
    
    ''' <summary>
    ''' SmartQueryInstanceSave and SmartQueryInstanceDelete are separate exchanges, and no
    ''' transaction flow is declared. The client cannot undo a completed save through any
    ''' transaction on this contract.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/SmartQueryInstanceSave", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function SmartQueryInstanceSave(ByVal request As SmartQueryInstanceSaveRequest1) As SmartQueryInstanceSaveResponse
    
    ''' <summary>
    ''' Several operations check grants: this one, AdHocQueryUserGranted and
    ''' SecurityUserGrantedFeature. They use different actions and message types, so a result from
    ''' one cannot stand in for another.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/SmartQueryInstanceUserGranted", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function SmartQueryInstanceUserGranted(ByVal request As SmartQueryInstanceUserGrantedRequest1) As SmartQueryInstanceUserGrantedResponse
    
    ''' <summary>
    ''' SmartQueryRefreshStaticIDSet and AdHocQueryRefreshStaticIDSet share a name ending but not an
    ''' action. Each must be called through its own method with its own request type.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/SmartQueryRefreshStaticIDSet", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function SmartQueryRefreshStaticIDSet(ByVal request As SmartQueryRefreshStaticIDSetRequest1) As SmartQueryRefreshStaticIDSetResponse
    
    ''' <summary>
    ''' Like the other SupportsWebUI operations, this is one blocking round trip. Calling it
    ''' repeatedly costs a call each time, since the contract declares no caching.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/SmartQuerySupportsWebUI", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function SmartQuerySupportsWebUI(ByVal request As SmartQuerySupportsWebUIRequest1) As SmartQuerySupportsWebUIResponse
    
    ''' <summary>
    ''' BatchSettingsGet and BatchSettingsSave below are independent calls. The contract imposes no
    ''' order between them and holds no lock, so another client may change the settings between a
    ''' read here and a later save.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/BatchSettingsGet", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function BatchSettingsGet(ByVal request As BatchSettingsGetRequest1) As BatchSettingsGetResponse
    
    ''' <summary>
    ''' Two clients that each read with BatchSettingsGet and then save here are not coordinated by
    ''' the contract. Any check for a conflicting earlier save would have to be carried in the
    ''' message bodies.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/BatchSettingsSave", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function BatchSettingsSave(ByVal request As BatchSettingsSaveRequest1) As BatchSettingsSaveResponse
    
    ''' <summary>
    ''' ShellSettingsGet pairs by name with ShellSettingsSave below. As with the batch settings
    ''' pair, the two exchanges share no declared state and no ordering rule.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/ShellSettingsGet", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function ShellSettingsGet(ByVal request As ShellSettingsGetRequest1) As ShellSettingsGetResponse
    
    ''' <summary>
    ''' A fault from this save surfaces as a FaultException. A normal return delivers
    ''' ShellSettingsSaveResponse, and the contract gives no other signal of success.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/ShellSettingsSave", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function ShellSettingsSave(ByVal request As ShellSettingsSaveRequest1) As ShellSettingsSaveResponse
    
    ''' <summary>
    ''' The write partner for this read is UserDataFormSettingsUpdate, not a Save operation. Code
    ''' that pairs Get with Save by name will not find it.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/UserDataFormSettingsGet", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function UserDataFormSettingsGet(ByVal request As UserDataFormSettingsGetRequest1) As UserDataFormSettingsGetResponse
    
    ''' <summary>
    ''' This operation uses Update where the batch and shell settings pairs use Save. It is still a
    ''' plain request-reply call, independent at the contract level from UserDataFormSettingsGet.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/UserDataFormSettingsUpdate", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function UserDataFormSettingsUpdate(ByVal request As UserDataFormSettingsUpdateRequest1) As UserDataFormSettingsUpdateResponse
    
    ''' <summary>
    ''' Unlike the UserDataFormSettings pair, this settings read has no Update or Save partner in
    ''' the interface. These values can be read through this contract but not written back through
    ''' it.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/UserDataListSettingsGet", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function UserDataListSettingsGet(ByVal request As UserDataListSettingsGetRequest1) As UserDataListSettingsGetResponse
    
    ''' <summary>
    ''' UserFavoritesGet and UserFavoritesSave below are a read and a write with separate actions.
    ''' Nothing in the contract carries a version or a lock between them.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/UserFavoritesGet", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function UserFavoritesGet(ByVal request As UserFavoritesGetRequest1) As UserFavoritesGetResponse
    
    ''' <summary>
    ''' Everything this save sends comes from UserFavoritesSaveRequest1 as it stands when the method
    ''' is called. Any merging with data returned by UserFavoritesGet happens outside this contract.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/UserFavoritesSave", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function UserFavoritesSave(ByVal request As UserFavoritesSaveRequest1) As UserFavoritesSaveResponse
    
    ''' <summary>
    ''' UserHomePageGet pairs by name with UserHomePageSave below, and each is its own round trip.
    ''' Reading after saving is the contract's way to see what the server kept.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/UserHomePageGet", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function UserHomePageGet(ByVal request As UserHomePageGetRequest1) As UserHomePageGetResponse
    
    ''' <summary>
    ''' A timeout on this save leaves its result unknown to the client, because the message may or
    ''' may not have been processed. The contract declares no way to find out except another read.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/UserHomePageSave", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function UserHomePageSave(ByVal request As UserHomePageSaveRequest1) As UserHomePageSaveResponse
    
    ''' <summary>
    ''' UserMultiPageHistoryGet and UserPageHistoryGet below are separate actions with separate
    ''' types. Only the single-page history has a write partner, UserPageHistoryUpdate.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/UserMultiPageHistoryGet", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function UserMultiPageHistoryGet(ByVal request As UserMultiPageHistoryGetRequest1) As UserMultiPageHistoryGetResponse
    
    ''' <summary>
    ''' This read pairs by name with UserPageHistoryUpdate below. Each runs under its own action,
    ''' and the contract imposes no order between the read and the update.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/UserPageHistoryGet", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function UserPageHistoryGet(ByVal request As UserPageHistoryGetRequest1) As UserPageHistoryGetResponse
    
    ''' <summary>
    ''' The update is a two-way call, so the caller waits for UserPageHistoryUpdateResponse even if
    ''' it does not use it. Only SessionEndOneWay in this interface returns without a reply.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/UserPageHistoryUpdate", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function UserPageHistoryUpdate(ByVal request As UserPageHistoryUpdateRequest1) As UserPageHistoryUpdateResponse
    
    ''' <summary>
    ''' The interface has no write partner for this value, so UserPrimarySiteGet only reads.
    ''' GetSiteHierarchy and SiteFilterGetRows are separate calls with their own actions.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/UserPrimarySiteGet", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function UserPrimarySiteGet(ByVal request As UserPrimarySiteGetRequest1) As UserPrimarySiteGetResponse
    
    ''' <summary>
    ''' UserSearchListTaskHistoryGet and UserSearchListTaskHistoryGetList below have distinct
    ''' actions and request types. The two cannot be swapped.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/UserSearchListTaskHistoryGet", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function UserSearchListTaskHistoryGet(ByVal request As UserSearchListTaskHistoryGetRequest1) As UserSearchListTaskHistoryGetResponse
    
    ''' <summary>
    ''' The whole list returns in one UserSearchListTaskHistoryGetListResponse. The signature offers
    ''' no paging or cursor, so anything of that kind has to live in the request and response
    ''' bodies.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/UserSearchListTaskHistoryGetList", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function UserSearchListTaskHistoryGetList(ByVal request As UserSearchListTaskHistoryGetListRequest1) As UserSearchListTaskHistoryGetListResponse
    
    ''' <summary>
    ''' The AdHocQuery operations begin here. Each of them, including AdHocQueryProcess and its
    ''' deferred-result companion further down, is a separate blocking exchange with its own action.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/AdHocQueryBuildReportDefinition", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function AdHocQueryBuildReportDefinition(ByVal request As AdHocQueryBuildReportDefinitionRequest1) As AdHocQueryBuildReportDefinitionResponse
    
    ''' <summary>
    ''' Like SmartQueryInstanceDelete and KpiInstanceDelete, this delete declares no idempotency or
    ''' transaction. A retry after a lost reply is a new request, and the server alone decides its
    ''' effect.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/AdHocQueryDelete", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function AdHocQueryDelete(ByVal request As AdHocQueryDeleteRequest1) As AdHocQueryDeleteResponse
    
    ''' <summary>
    ''' AdHocQueryGetDefinition has three siblings, ForDataList, ForReport and ForSmartQuery, each
    ''' under its own action with its own request type. This general form does not dispatch to any
    ''' of them on the client.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/AdHocQueryGetDefinition", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function AdHocQueryGetDefinition(ByVal request As AdHocQueryGetDefinitionRequest1) As AdHocQueryGetDefinitionResponse
    
    ''' <summary>
    ''' This read pairs by name with AdHocQuerySaveDataList. The contract does not require one
    ''' before the other, and any link between a definition read here and a later save exists only
    ''' in the bodies.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/AdHocQueryGetDefinitionForDataList", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function AdHocQueryGetDefinitionForDataList(ByVal request As AdHocQueryGetDefinitionForDataListRequest1) As AdHocQueryGetDefinitionForDataListResponse
    
    ''' <summary>
    ''' This read pairs by name with AdHocQuerySaveReport and with
    ''' AdHocQuerySaveReportToCatalogAndReportServer. All three have separate actions and types, and
    ''' nothing in the contract ties a read here to either save.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/AdHocQueryGetDefinitionForReport", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function AdHocQueryGetDefinitionForReport(ByVal request As AdHocQueryGetDefinitionForReportRequest1) As AdHocQueryGetDefinitionForReportResponse
    
    ''' <summary>
    ''' This read pairs by name with AdHocQuerySaveSmartQuery. Like the other ForDataList and
    ''' ForReport reads, it is a standalone exchange with its own action.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/AdHocQueryGetDefinitionForSmartQuery", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function AdHocQueryGetDefinitionForSmartQuery(ByVal request As AdHocQueryGetDefinitionForSmartQueryRequest1) As AdHocQueryGetDefinitionForSmartQueryResponse
    
    ''' <summary>
    ''' The name to look up travels inside AdHocQueryGetIDByNameRequest1. No FaultContract is
    ''' declared, so a name with no match is reported however the server chooses, either in the
    ''' response body or as an untyped fault.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/AdHocQueryGetIDByName", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function AdHocQueryGetIDByName(ByVal request As AdHocQueryGetIDByNameRequest1) As AdHocQueryGetIDByNameResponse
    
    ''' <summary>
    ''' This interface has no AdHocQuery settings save, so these settings can only be read through
    ''' this contract.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/AdHocQueryGetSettings", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function AdHocQueryGetSettings(ByVal request As AdHocQueryGetSettingsRequest1) As AdHocQueryGetSettingsResponse
    
    ''' <summary>
    ''' This operation is separate from SmartQueryRefreshStaticIDSet despite the shared name ending.
    ''' Each uses its own action and request type.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/AdHocQueryRefreshStaticIDSet", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function AdHocQueryRefreshStaticIDSet(ByVal request As AdHocQueryRefreshStaticIDSetRequest1) As AdHocQueryRefreshStaticIDSetResponse
    
    ''' <summary>
    ''' AdHocQuerySave and the four more specific saves below, DataList, Report,
    ''' ReportToCatalogAndReportServer and SmartQuery, each use a different action. Choosing one
    ''' method over another changes the action sent to the server.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/AdHocQuerySave", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function AdHocQuerySave(ByVal request As AdHocQuerySaveRequest1) As AdHocQuerySaveResponse
    
    ''' <summary>
    ''' At the contract level this save is unrelated to AdHocQuerySave above.
    ''' AdHocQuerySaveDataListRequest1 alone fixes what this call sends.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/AdHocQuerySaveDataList", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function AdHocQuerySaveDataList(ByVal request As AdHocQuerySaveDataListRequest1) As AdHocQuerySaveDataListResponse
    
    ''' <summary>
    ''' AdHocQuerySaveReport and AdHocQuerySaveReportToCatalogAndReportServer below are distinct
    ''' actions. Calling this one does not also perform the other.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/AdHocQuerySaveReport", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function AdHocQuerySaveReport(ByVal request As AdHocQuerySaveReportRequest1) As AdHocQuerySaveReportResponse
    
    ''' <summary>
    ''' This is one call with one reply. Whatever the server does for the request is reported back
    ''' only through AdHocQuerySaveReportToCatalogAndReportServerResponse or a fault, and the
    ''' contract says nothing about what remains after a failure.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/AdHocQuerySaveReportToCatalogAndReportServer", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function AdHocQuerySaveReportToCatalogAndReportServer(ByVal request As AdHocQuerySaveReportToCatalogAndReportServerRequest1) As AdHocQuerySaveReportToCatalogAndReportServerResponse
    
    ''' <summary>
    ''' This save is distinct in action from SmartQueryInstanceSave, even though both names mention
    ''' smart queries. Each method takes only its own request type.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/AdHocQuerySaveSmartQuery", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function AdHocQuerySaveSmartQuery(ByVal request As AdHocQuerySaveSmartQueryRequest1) As AdHocQuerySaveSmartQueryResponse
    
    ''' <summary>
    ''' This is a separate exchange from SmartQueryInstanceUserGranted and
    ''' SecurityUserGrantedFeature. Through the contract, a grant checked here implies nothing about
    ''' the other two.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/AdHocQueryUserGranted", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function AdHocQueryUserGranted(ByVal request As AdHocQueryUserGrantedRequest1) As AdHocQueryUserGrantedResponse
    
    ''' <summary>
    ''' BatchDefaultsLoad, BatchLoad, BatchSave and BatchValidate are four separate actions. The
    ''' contract sets no order among them, so a caller that needs defaults before loading must make
    ''' those calls in that order itself.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/BatchDefaultsLoad", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function BatchDefaultsLoad(ByVal request As BatchDefaultsLoadRequest1) As BatchDefaultsLoadResponse
    
    ''' <summary>
    ''' The reply is read into BatchLoadResponse in full before the call returns. Its size is
    ''' bounded only by the binding's message limits in configuration.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/BatchLoad", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function BatchLoad(ByVal request As BatchLoadRequest1) As BatchLoadResponse
    
    ''' <summary>
    ''' A save is one message. No transaction, reliable session or duplicate detection is declared,
    ''' so a BatchSave retried after a lost reply is a second, independent request.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/BatchSave", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function BatchSave(ByVal request As BatchSaveRequest1) As BatchSaveResponse
    
    ''' <summary>
    ''' BatchTemplateGetMetaData and BatchTypeGetMetaData below have different actions and request
    ''' types, so neither can be used in place of the other.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/BatchTemplateGetMetaData", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function BatchTemplateGetMetaData(ByVal request As BatchTemplateGetMetaDataRequest1) As BatchTemplateGetMetaDataResponse
    
    ''' <summary>
    ''' Metadata reads such as this one are plain blocking calls like any other. The contract
    ''' neither caches nor versions the result, so a caller that wants fresh metadata calls again.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/BatchTypeGetMetaData", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function BatchTypeGetMetaData(ByVal request As BatchTypeGetMetaDataRequest1) As BatchTypeGetMetaDataResponse
    
    ''' <summary>
    ''' Nothing in the contract ties BatchValidate to BatchSave. Calling BatchSave does not imply
    ''' that this call has run, so a caller that relies on validation must make this call itself.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/BatchValidate", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function BatchValidate(ByVal request As BatchValidateRequest1) As BatchValidateResponse
    
    ''' <summary>
    ''' The reply is whatever BusinessProcessGenerateActiveXScriptResponse declares. It passes
    ''' through XmlSerializer like every other body, so any text in it is XML-escaped on the wire
    ''' and unescaped on arrival.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/BusinessProcessGenerateActiveXScript", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function BusinessProcessGenerateActiveXScript(ByVal request As BusinessProcessGenerateActiveXScriptRequest1) As BusinessProcessGenerateActiveXScriptResponse
    
    ''' <summary>
    ''' BusinessProcessInformation, BusinessProcessOutputLoad and BusinessProcessLaunch further down
    ''' share a name prefix but no declared state. Each call carries its own context in its body.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/BusinessProcessInformation", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function BusinessProcessInformation(ByVal request As BusinessProcessInformationRequest1) As BusinessProcessInformationResponse
    
    ''' <summary>
    ''' This call is independent of BusinessProcessLaunch and its deferred-result call below. Any
    ''' link between an output load and an earlier launch has to travel inside
    ''' BusinessProcessOutputLoadRequest1.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/BusinessProcessOutputLoad", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function BusinessProcessOutputLoad(ByVal request As BusinessProcessOutputLoadRequest1) As BusinessProcessOutputLoadResponse
    
    ''' <summary>
    ''' CatalogBrowserGetCatalogItem, CatalogBrowserGetItemByID and CatalogBrowserLoadCatalogItem
    ''' are three distinct actions with distinct request types. The method called decides the action
    ''' sent, and their replies are different types.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/CatalogBrowserGetCatalogItem", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function CatalogBrowserGetCatalogItem(ByVal request As CatalogBrowserGetCatalogItemRequest1) As CatalogBrowserGetCatalogItemResponse
    
    ''' <summary>
    ''' The resource comes back inside the reply body and must fit within the binding's maximum
    ''' received message size.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/CatalogBrowserGetCatalogResource", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function CatalogBrowserGetCatalogResource(ByVal request As CatalogBrowserGetCatalogResourceRequest1) As CatalogBrowserGetCatalogResourceResponse
    
    ''' <summary>
    ''' The tree comes back in a single CatalogBrowserGetDependencyTreeResponse. XmlSerializer
    ''' rebuilds nested elements as nested objects, so a deeper tree adds to message size and
    ''' deserialization time within the same binding limits.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/CatalogBrowserGetDependencyTree", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function CatalogBrowserGetDependencyTree(ByVal request As CatalogBrowserGetDependencyTreeRequest1) As CatalogBrowserGetDependencyTreeResponse
    
    ''' <summary>
    ''' The identifier travels inside CatalogBrowserGetItemByIDRequest1, and the action does not
    ''' vary with it. Every lookup through this method looks the same at the transport level apart
    ''' from its body.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/CatalogBrowserGetItemByID", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function CatalogBrowserGetItemByID(ByVal request As CatalogBrowserGetItemByIDRequest1) As CatalogBrowserGetItemByIDResponse
    
    ''' <summary>
    ''' The reply comes back in one message with no declared paging. A large result is limited only
    ''' by the binding's configured message sizes.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/CatalogBrowserGetItems", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function CatalogBrowserGetItems(ByVal request As CatalogBrowserGetItemsRequest1) As CatalogBrowserGetItemsResponse
    
    ''' <summary>
    ''' This operation is separate from CatalogBrowserGetCatalogItem above, even though both names
    ''' mention a catalog item. The actions differ, and so do the request types each one accepts.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/CatalogBrowserLoadCatalogItem", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function CatalogBrowserLoadCatalogItem(ByVal request As CatalogBrowserLoadCatalogItemRequest1) As CatalogBrowserLoadCatalogItemResponse
    
    ''' <summary>
    ''' The CodeTable operations start here: Entry operations for Add, Delete, GetData,
    ''' GetDescription, GetID, GetList and Update, then table-level GetDescription and
    ''' GetLookupInfo. Each one has its own action.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/CodeTableEntryAdd", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function CodeTableEntryAdd(ByVal request As CodeTableEntryAddRequest1) As CodeTableEntryAddResponse
    
    ''' <summary>
    ''' A delete that times out may still have reached the server. No duplicate detection is
    ''' declared, so a retry sends a fresh request whose result the server decides.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/CodeTableEntryDelete", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function CodeTableEntryDelete(ByVal request As CodeTableEntryDeleteRequest1) As CodeTableEntryDeleteResponse
    
    ''' <summary>
    ''' CodeTableEntryGetData, GetDescription, GetID and GetList are separate round trips. Reading
    ''' several of them for one entry takes several calls, and the replies share no snapshot.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/CodeTableEntryGetData", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function CodeTableEntryGetData(ByVal request As CodeTableEntryGetDataRequest1) As CodeTableEntryGetDataResponse
    
    ''' <summary>
    ''' CodeTableEntryGetDescription and CodeTableGetDescription below differ in action and request
    ''' type, so the entry-level call and the table-level call cannot be swapped.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/CodeTableEntryGetDescription", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function CodeTableEntryGetDescription(ByVal request As CodeTableEntryGetDescriptionRequest1) As CodeTableEntryGetDescriptionResponse
    
    ''' <summary>
    ''' The result comes back in CodeTableEntryGetIDResponse. If the server sends no value,
    ''' XmlSerializer leaves the matching member at its default rather than failing.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/CodeTableEntryGetID", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function CodeTableEntryGetID(ByVal request As CodeTableEntryGetIDRequest1) As CodeTableEntryGetIDResponse
    
    ''' <summary>
    ''' The list is one reply. After CodeTableEntryAdd or CodeTableEntryUpdate, a fresh read is
    ''' needed to see the change, since nothing in the contract pushes it to the client.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/CodeTableEntryGetList", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function CodeTableEntryGetList(ByVal request As CodeTableEntryGetListRequest1) As CodeTableEntryGetListResponse
    
    ''' <summary>
    ''' Update and Add are separate actions, and the contract does not combine them into an upsert.
    ''' Calling the wrong one sends a request that the server handles under that other action.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/CodeTableEntryUpdate", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function CodeTableEntryUpdate(ByVal request As CodeTableEntryUpdateRequest1) As CodeTableEntryUpdateResponse
    
    ''' <summary>
    ''' This is the table-level description call, distinct from CodeTableEntryGetDescription in both
    ''' action and request type. Passing an entry-level request here does not compile, since the
    ''' parameter type is CodeTableGetDescriptionRequest1.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/CodeTableGetDescription", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function CodeTableGetDescription(ByVal request As CodeTableGetDescriptionRequest1) As CodeTableGetDescriptionResponse
    
    ''' <summary>
    ''' Like the other reads in this interface, it blocks until the reply is deserialized. No
    ''' caching is declared, so every lookup is a round trip to the server.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/CodeTableGetLookupInfo", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function CodeTableGetLookupInfo(ByVal request As CodeTableGetLookupInfoRequest1) As CodeTableGetLookupInfoResponse
    
    ''' <summary>
    ''' Whatever answer this check gives arrives in ConditionSettingExistsResponse, while a server
    ''' error arrives as a FaultException instead. An exception from this call is therefore not
    ''' itself an answer.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/ConditionSettingExists", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function ConditionSettingExists(ByVal request As ConditionSettingExistsRequest1) As ConditionSettingExistsResponse
    
    ''' <summary>
    ''' ConfigurationDataInformation and ConfigurationDataList below are separate actions with
    ''' separate types. Neither call depends on the other through the contract.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/ConfigurationDataInformation", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function ConfigurationDataInformation(ByVal request As ConfigurationDataInformationRequest1) As ConfigurationDataInformationResponse
    
    ''' <summary>
    ''' The list returns whole in ConfigurationDataListResponse, and the signature has no paging
    ''' parameter.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/ConfigurationDataList", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function ConfigurationDataList(ByVal request As ConfigurationDataListRequest1) As ConfigurationDataListResponse
    
    ''' <summary>
    ''' CountryGetFormats and CountryStateGetID below are independent. An identifier that one of
    ''' them needs has to be copied by the caller into the other's request body.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/CountryGetFormats", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function CountryGetFormats(ByVal request As CountryGetFormatsRequest1) As CountryGetFormatsResponse
    
    ''' <summary>
    ''' The lookup values travel in CountryStateGetIDRequest1. No FaultContract is declared on this
    ''' or any operation, so a lookup that finds nothing is reported however the server chooses.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/CountryStateGetID", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function CountryStateGetID(ByVal request As CountryStateGetIDRequest1) As CountryStateGetIDResponse
    
    ''' <summary>
    ''' Here the response type, not only the request type, carries a numeric suffix. Code that
    ''' reads the reply must use this exact type name.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/CreditCardVault", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function CreditCardVault(ByVal request As CreditCardVaultRequest1) As CreditCardVaultResponse1
    
    ''' <summary>
    ''' CurrencyExchangeRateGet and CurrencyExchangeRateGetLatest below are separate actions. The
    ''' method called and the request body decide which rate is asked for, not any header.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/CurrencyExchangeRateGet", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function CurrencyExchangeRateGet(ByVal request As CurrencyExchangeRateGetRequest1) As CurrencyExchangeRateGetResponse
    
    ''' <summary>
    ''' Each call asks the server afresh, so two calls a moment apart may return different values.
    ''' The contract declares no caching or versioning between them.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/CurrencyExchangeRateGetLatest", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function CurrencyExchangeRateGetLatest(ByVal request As CurrencyExchangeRateGetLatestRequest1) As CurrencyExchangeRateGetLatestResponse
    
    ''' <summary>
    ''' This is a plain blocking read with its own action. CurrencyGet shares no declared state with
    ''' the exchange-rate operations above.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/CurrencyGet", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function CurrencyGet(ByVal request As CurrencyGetRequest1) As CurrencyGetResponse
    
    ''' <summary>
    ''' DashboardGetMetaData, KpiDashboardGetMetaData and DashboardGetData further down are three
    ''' separate actions. Reading the metadata here does not fetch the data, which takes a call of
    ''' its own.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/DashboardGetMetaData", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function DashboardGetMetaData(ByVal request As DashboardGetMetaDataRequest1) As DashboardGetMetaDataResponse
    
    ''' <summary>
    ''' Each drop-down list is fetched by its own round trip. The action is the same for every list,
    ''' so only the request body says which one is meant.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/DataFormGetDropDownValueList", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function DataFormGetDropDownValueList(ByVal request As DataFormGetDropDownValueListRequest1) As DataFormGetDropDownValueListResponse
    
    ''' <summary>
    ''' DataFormInstanceGetMetaData, DataFormLoad, DataFormSave and DataFormSupportsWebUI are
    ''' independent exchanges. The contract requires none of them to come before another.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/DataFormInstanceGetMetaData", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function DataFormInstanceGetMetaData(ByVal request As DataFormInstanceGetMetaDataRequest1) As DataFormInstanceGetMetaDataResponse
    
    ''' <summary>
    ''' The loaded values arrive in DataFormLoadResponse. Passing them on to DataFormSave is the
    ''' caller's job, since the contract keeps no state between the two calls.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/DataFormLoad", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function DataFormLoad(ByVal request As DataFormLoadRequest1) As DataFormLoadResponse
    
    ''' <summary>
    ''' This is one save with one reply, and no transaction or duplicate detection is declared. A
    ''' retry after a lost reply is a second request, and the server decides its effect.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/DataFormSave", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function DataFormSave(ByVal request As DataFormSaveRequest1) As DataFormSaveResponse
    
    ''' <summary>
    ''' This is the DataForm member of the SupportsWebUI family. Its own action and types keep it
    ''' separate from SearchListFormSupportsWebUI despite the similar name.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/DataFormSupportsWebUI", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function DataFormSupportsWebUI(ByVal request As DataFormSupportsWebUIRequest1) As DataFormSupportsWebUIResponse
    
    ''' <summary>
    ''' DataListGetMetaData pairs by name with DataListLoad and DataListLoadMore further down. Each
    ''' is a separate exchange with its own action.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/DataListGetMetaData", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function DataListGetMetaData(ByVal request As DataListGetMetaDataRequest1) As DataListGetMetaDataResponse
    
    ''' <summary>
    ''' This is a request-reply call of its own, separate from DataListLoad. The contract does
    ''' not link the two, so any paging state must travel in the request and response bodies.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/DataListLoadMore", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function DataListLoadMore(ByVal request As DataListLoadMoreRequest1) As DataListLoadMoreResponse
    
    ''' <summary>
    ''' SimpleDataListGetMetaData and DataListGetMetaData differ in action and request type. The
    ''' Simple prefix makes them separate operations, not variants chosen by a flag.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/SimpleDataListGetMetaData", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function SimpleDataListGetMetaData(ByVal request As SimpleDataListGetMetaDataRequest1) As SimpleDataListGetMetaDataResponse
    
    ''' <summary>
    ''' SimpleDataListGetTranslation and SearchListGetTranslation are distinct actions with distinct
    ''' types, so a request for one cannot be sent through the other.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/SimpleDataListGetTranslation", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function SimpleDataListGetTranslation(ByVal request As SimpleDataListGetTranslationRequest1) As SimpleDataListGetTranslationResponse
    
    ''' <summary>
    ''' SimpleDataListLoad is distinct from DataListLoad in action and types, and this interface has
    ''' no LoadMore companion for the Simple form.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/SimpleDataListLoad", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function SimpleDataListLoad(ByVal request As SimpleDataListLoadRequest1) As SimpleDataListLoadResponse
    
    ''' <summary>
    ''' This is a blocking read with its own action. It shares no declared state with
    ''' EmailSendToAppUser or SendGeneralPurposeEmail below.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/EmailGetDbMailConfigInfo", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function EmailGetDbMailConfigInfo(ByVal request As EmailGetDbMailConfigInfoRequest1) As EmailGetDbMailConfigInfoResponse
    
    ''' <summary>
    ''' A FaultException from this call means only that the server rejected the request. The
    ''' contract reports no delivery status beyond what the response body carries.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/EmailSendToAppUser", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function EmailSendToAppUser(ByVal request As EmailSendToAppUserRequest1) As EmailSendToAppUserResponse
    
    ''' <summary>
    ''' This operation sits before SendGeneralPurposeEmail in the interface, but that position has
    ''' no effect on the wire. As far as the contract goes, the status call and the send can be made
    ''' in either order.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/GetGeneralPurposeEmailStatus", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function GetGeneralPurposeEmailStatus(ByVal request As GetGeneralPurposeEmailStatusRequest1) As GetGeneralPurposeEmailStatusResponse
    
    ''' <summary>
    ''' GetGeneralPurposeEmailStatus is a separate exchange with its own action. Nothing in the
    ''' contract links a status request to this send, except what the message bodies carry.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/SendGeneralPurposeEmail", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function SendGeneralPurposeEmail(ByVal request As SendGeneralPurposeEmailRequest1) As SendGeneralPurposeEmailResponse
    
    ''' <summary>
    ''' The name to look up travels in ExportDefinitionGetIDByNameRequest1. No FaultContract is
    ''' declared, so how a missing name is reported depends on the server.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/ExportDefinitionGetIDByName", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function ExportDefinitionGetIDByName(ByVal request As ExportDefinitionGetIDByNameRequest1) As ExportDefinitionGetIDByNameResponse
    
    ''' <summary>
    ''' ExportDefinitionLoad and ExportDefinitionSave below are independent calls. An edit made
    ''' between them exists only on the client until the save returns normally.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/ExportDefinitionLoad", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function ExportDefinitionLoad(ByVal request As ExportDefinitionLoadRequest1) As ExportDefinitionLoadResponse
    
    ''' <summary>
    ''' A fault from this save is thrown as a FaultException. A normal return delivers
    ''' ExportDefinitionSaveResponse, and nothing else in the contract signals success.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/ExportDefinitionSave", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function ExportDefinitionSave(ByVal request As ExportDefinitionSaveRequest1) As ExportDefinitionSaveResponse
    
    ''' <summary>
    ''' GlobalChangeInformation, GlobalChangeList, GlobalChangeParametersLoad and
    ''' GlobalChangeSupportsWebUI are independent actions. The contract sets no order among them.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/GlobalChangeInformation", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function GlobalChangeInformation(ByVal request As GlobalChangeInformationRequest1) As GlobalChangeInformationResponse
    
    ''' <summary>
    ''' The list arrives in one GlobalChangeListResponse, and the signature has no paging parameter.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/GlobalChangeList", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function GlobalChangeList(ByVal request As GlobalChangeListRequest1) As GlobalChangeListResponse
    
    ''' <summary>
    ''' The data comes back in GlobalChangeParametersLoadResponse. Nothing here ties it to a later
    ''' call, so whatever the caller does next must carry it in that call's body.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/GlobalChangeParametersLoad", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function GlobalChangeParametersLoad(ByVal request As GlobalChangeParametersLoadRequest1) As GlobalChangeParametersLoadResponse
    
    ''' <summary>
    ''' This is the GlobalChange member of the SupportsWebUI family. Like the rest, it is a separate
    ''' blocking call under its own action.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/GlobalChangeSupportsWebUI", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function GlobalChangeSupportsWebUI(ByVal request As GlobalChangeSupportsWebUIRequest1) As GlobalChangeSupportsWebUIResponse
    
    ''' <summary>
    ''' The contract shows only the action and the two message types for IDMap. Everything else
    ''' about the call lives in IDMapRequest1, IDMapResponse and on the server.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/IDMap", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function IDMap(ByVal request As IDMapRequest1) As IDMapResponse
    
    ''' <summary>
    ''' AllProductsExpired, GetInstalledProductList, InstalledProductCount, ProductIs, UnlockModule
    ''' and UpdateProductsList sit together here but share no declared state. Each is its own
    ''' exchange.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/AllProductsExpired", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function AllProductsExpired(ByVal request As AllProductsExpiredRequest1) As AllProductsExpiredResponse
    
    ''' <summary>
    ''' The list arrives in one reply. The count from InstalledProductCount below comes from a
    ''' separate call made at a different moment, so the two results need not agree if the server
    ''' changes in between.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/GetInstalledProductList", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function GetInstalledProductList(ByVal request As GetInstalledProductListRequest1) As GetInstalledProductListResponse
    
    ''' <summary>
    ''' This is a separate round trip from GetInstalledProductList, and the count is not derived on
    ''' the client from that list. The two can differ when they are read at different times.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/InstalledProductCount", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function InstalledProductCount(ByVal request As InstalledProductCountRequest1) As InstalledProductCountResponse
    
    ''' <summary>
    ''' ProductIs takes ProductIsRequest1 and returns ProductIsResponse. The action is the same for
    ''' every call, so whatever is asked travels in the body.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/ProductIs", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function ProductIs(ByVal request As ProductIsRequest1) As ProductIsResponse
    
    ''' <summary>
    ''' UnlockModule is a two-way call, so the caller learns of a server fault as a FaultException.
    ''' A normal reply is the only success signal the contract provides.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/UnlockModule", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function UnlockModule(ByVal request As UnlockModuleRequest1) As UnlockModuleResponse
    
    ''' <summary>
    ''' Sending this request twice sends two messages. No duplicate detection is declared, so a
    ''' repeat after a timeout leaves the outcome to the server.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/UpdateProductsList", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function UpdateProductsList(ByVal request As UpdateProductsListRequest1) As UpdateProductsListResponse
    
    ''' <summary>
    ''' KpiDashboardGetMetaData and KpiDashboardSave below are independent calls with separate
    ''' actions. The contract carries no version or lock between a read and a save.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/KpiDashboardGetMetaData", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function KpiDashboardGetMetaData(ByVal request As KpiDashboardGetMetaDataRequest1) As KpiDashboardGetMetaDataResponse
    
    ''' <summary>
    ''' As with the other saves here, a lost reply leaves the result unknown to the client. Another
    ''' read through KpiDashboardGetMetaData can show what the server holds.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/KpiDashboardSave", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function KpiDashboardSave(ByVal request As KpiDashboardSaveRequest1) As KpiDashboardSaveResponse
    
    ''' <summary>
    ''' KpiGetMetaData and KpiInstanceGetMetaData differ in action and request type. The Kpi
    ''' operations and the KpiInstance operations form two separate sets throughout this interface.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/KpiGetMetaData", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function KpiGetMetaData(ByVal request As KpiGetMetaDataRequest1) As KpiGetMetaDataResponse
    
    ''' <summary>
    ''' KpiGetTree and KpiInstanceGetTree are distinct actions. The tree arrives whole in one reply,
    ''' and XmlSerializer rebuilds its nested elements as nested objects.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/KpiGetTree", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function KpiGetTree(ByVal request As KpiGetTreeRequest1) As KpiGetTreeResponse
    
    ''' <summary>
    ''' A delete retried after a lost reply is a new, independent request. The contract declares no
    ''' idempotency, so the server alone decides how a second delete is treated.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/KpiInstanceDelete", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function KpiInstanceDelete(ByVal request As KpiInstanceDeleteRequest1) As KpiInstanceDeleteResponse
    
    ''' <summary>
    ''' KpiInstanceGetDynamicGoalValue and KpiGetDynamicGoalValue near the end of the interface
    ''' differ in action and request type, so they cannot be swapped.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/KpiInstanceGetDynamicGoalValue", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function KpiInstanceGetDynamicGoalValue(ByVal request As KpiInstanceGetDynamicGoalValueRequest1) As KpiInstanceGetDynamicGoalValueResponse
    
    ''' <summary>
    ''' This is another GetIDByName operation, and the name travels in
    ''' KpiInstanceGetIDByNameRequest1. With no FaultContract declared, a missing name is reported
    ''' however the server chooses.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/KpiInstanceGetIDByName", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function KpiInstanceGetIDByName(ByVal request As KpiInstanceGetIDByNameRequest1) As KpiInstanceGetIDByNameResponse
    
    ''' <summary>
    ''' The identifier named in the operation travels inside the request body. The list returns in
    ''' one reply, and the signature has no paging parameter.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/KpiInstanceGetListByKpiCatalogID", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function KpiInstanceGetListByKpiCatalogID(ByVal request As KpiInstanceGetListByKpiCatalogIDRequest1) As KpiInstanceGetListByKpiCatalogIDResponse
    
    ''' <summary>
    ''' This is the instance-level metadata call, separate in action and types from KpiGetMetaData
    ''' above. Passing a request built for one to the other does not compile.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/KpiInstanceGetMetaData", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function KpiInstanceGetMetaData(ByVal request As KpiInstanceGetMetaDataRequest1) As KpiInstanceGetMetaDataResponse
    
    ''' <summary>
    ''' Each status check is its own round trip. With no callback contract, a change in status is
    ''' seen only by calling again.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/KpiInstanceGetStatus", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function KpiInstanceGetStatus(ByVal request As KpiInstanceGetStatusRequest1) As KpiInstanceGetStatusResponse
    
    ''' <summary>
    ''' By name this is the instance-level counterpart of KpiGetTree. The two are separate actions,
    ''' and their replies are different types.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/KpiInstanceGetTree", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function KpiInstanceGetTree(ByVal request As KpiInstanceGetTreeRequest1) As KpiInstanceGetTreeResponse
    
    ''' <summary>
    ''' KpiInstanceSave and KpiInstanceDelete are separate exchanges with no transaction flow. A
    ''' save cannot be undone through a client transaction on this contract.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/KpiInstanceSave", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function KpiInstanceSave(ByVal request As KpiInstanceSaveRequest1) As KpiInstanceSaveResponse
    
    ''' <summary>
    ''' This is the Kpi member of the SupportsWebUI family, one blocking call under its own action
    ''' like the others.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/KpiSupportsWebUI", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function KpiSupportsWebUI(ByVal request As KpiSupportsWebUIRequest1) As KpiSupportsWebUIResponse
    
    ''' <summary>
    ''' MergeTaskGetMetaData is the only operation in this interface whose name starts with
    ''' MergeTask. It stands alone, with no Load or Save partner.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/MergeTaskGetMetaData", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function MergeTaskGetMetaData(ByVal request As MergeTaskGetMetaDataRequest1) As MergeTaskGetMetaDataResponse
    
    ''' <summary>
    ''' NotificationGetByRecordType and NotificationListForRecord below are distinct actions.
    ''' Whatever each call refers to travels inside its own request body.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/NotificationGetByRecordType", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function NotificationGetByRecordType(ByVal request As NotificationGetByRecordTypeRequest1) As NotificationGetByRecordTypeResponse
    
    ''' <summary>
    ''' This is a separate exchange from NotificationGetByRecordType. Its list returns whole, and
    ''' the signature has no paging parameter.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/NotificationListForRecord", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function NotificationListForRecord(ByVal request As NotificationListForRecordRequest1) As NotificationListForRecordResponse
    
    ''' <summary>
    ''' PageDefinitionGetListByRecordType and PageDefinitionGetMetaData below are independent. A
    ''' value taken from this list has to be copied into the next request by the caller.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/PageDefinitionGetListByRecordType", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function PageDefinitionGetListByRecordType(ByVal request As PageDefinitionGetListByRecordTypeRequest1) As PageDefinitionGetListByRecordTypeResponse
    
    ''' <summary>
    ''' This is a blocking read with its own action. Nothing in the contract ties it to
    ''' PageDefinitionGetListByRecordType beyond what the caller puts in the body.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/PageDefinitionGetMetaData", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function PageDefinitionGetMetaData(ByVal request As PageDefinitionGetMetaDataRequest1) As PageDefinitionGetMetaDataResponse
    
    ''' <summary>
    ''' The QueryView operations start here: GetLookUpValues, GetMetaData, GetRootList, GetTree and
    ''' GetTreeNode. Each is a separate action and a separate round trip.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/QueryViewGetLookUpValues", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function QueryViewGetLookUpValues(ByVal request As QueryViewGetLookUpValuesRequest1) As QueryViewGetLookUpValuesResponse
    
    ''' <summary>
    ''' The metadata arrives whole in QueryViewGetMetaDataResponse. No caching is declared, so every
    ''' call reaches the server.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/QueryViewGetMetaData", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function QueryViewGetMetaData(ByVal request As QueryViewGetMetaDataRequest1) As QueryViewGetMetaDataResponse
    
    ''' <summary>
    ''' QueryViewGetRootList, QueryViewGetTree and QueryViewGetTreeNode are distinct actions. A
    ''' caller that walks a tree through QueryViewGetTreeNode makes one round trip per call.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/QueryViewGetRootList", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function QueryViewGetRootList(ByVal request As QueryViewGetRootListRequest1) As QueryViewGetRootListResponse
    
    ''' <summary>
    ''' The whole tree comes back in one reply, so its size is bounded by the binding's message
    ''' limits. A deeper tree means more nested objects to deserialize before the call returns.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/QueryViewGetTree", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function QueryViewGetTree(ByVal request As QueryViewGetTreeRequest1) As QueryViewGetTreeResponse
    
    ''' <summary>
    ''' Each call is a separate round trip. The action is the same for every node, so only the
    ''' request body says which node is meant.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/QueryViewGetTreeNode", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function QueryViewGetTreeNode(ByVal request As QueryViewGetTreeNodeRequest1) As QueryViewGetTreeNodeResponse
    
    ''' <summary>
    ''' RecordOperationGetMetaData, RecordOperationGetPrompt, RecordOperationPerform and its
    ''' deferred-result call are four independent actions. The contract sets no order among them.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/RecordOperationGetMetaData", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function RecordOperationGetMetaData(ByVal request As RecordOperationGetMetaDataRequest1) As RecordOperationGetMetaDataResponse
    
    ''' <summary>
    ''' This is a blocking read with its own action. The contract does not require it before
    ''' RecordOperationPerform, so a caller that needs this reply first must make this call first.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/RecordOperationGetPrompt", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function RecordOperationGetPrompt(ByVal request As RecordOperationGetPromptRequest1) As RecordOperationGetPromptResponse
    
    ''' <summary>
    ''' This is a separate request-reply call with its own action. Nothing in the contract ties
    ''' it to RecordOperationPerform, so whatever identifies the earlier work has to travel
    ''' inside the request body.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/RecordOperationPerformGetDeferredResult", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function RecordOperationPerformGetDeferredResult(ByVal request As RecordOperationPerformGetDeferredResultRequest1) As RecordOperationPerformGetDeferredResultResponse
    
    ''' <summary>
    ''' SearchListLoad is separate in action and types from SearchListGetList and
    ''' SearchListGetMetaData near the top. The interface groups operations by name only, not by
    ''' where they are placed.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/SearchListLoad", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function SearchListLoad(ByVal request As SearchListLoadRequest1) As SearchListLoadResponse
    
    ''' <summary>
    ''' SmartQueryLoad has a companion, SmartQueryLoadGetDeferredResult, below. The two are
    ''' unrelated at the contract level, and each call blocks only for its own reply.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/SmartQueryLoad", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function SmartQueryLoad(ByVal request As SmartQueryLoadRequest1) As SmartQueryLoadResponse
    
    ''' <summary>
    ''' This is an independent call from SmartQueryLoad with its own action. The contract
    ''' carries no link between the two, so any reference to the earlier load must be carried in
    ''' the request body.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/SmartQueryLoadGetDeferredResult", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function SmartQueryLoadGetDeferredResult(ByVal request As SmartQueryLoadGetDeferredResultRequest1) As SmartQueryLoadGetDeferredResultResponse
    
    ''' <summary>
    ''' AdHocQueryProcess has a companion, AdHocQueryProcessGetDeferredResult, below. Each call
    ''' is an ordinary blocking request-reply exchange.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/AdHocQueryProcess", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function AdHocQueryProcess(ByVal request As AdHocQueryProcessRequest1) As AdHocQueryProcessResponse
    
    ''' <summary>
    ''' This is an independent call from AdHocQueryProcess. Both are plain request-reply
    ''' exchanges, and any link between them exists only in the message bodies.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/AdHocQueryProcessGetDeferredResult", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function AdHocQueryProcessGetDeferredResult(ByVal request As AdHocQueryProcessGetDeferredResultRequest1) As AdHocQueryProcessGetDeferredResultResponse
    
    ''' <summary>
    ''' BusinessProcessLaunch has a companion, BusinessProcessLaunchGetDeferredResult, below.
    ''' Each call is an ordinary blocking request-reply exchange.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/BusinessProcessLaunch", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function BusinessProcessLaunch(ByVal request As BusinessProcessLaunchRequest1) As BusinessProcessLaunchResponse
    
    ''' <summary>
    ''' This is an independent call from BusinessProcessLaunch with its own action. Nothing at
    ''' the contract level connects the two exchanges.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/BusinessProcessLaunchGetDeferredResult", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function BusinessProcessLaunchGetDeferredResult(ByVal request As BusinessProcessLaunchGetDeferredResultRequest1) As BusinessProcessLaunchGetDeferredResultResponse
    
    ''' <summary>
    ''' Like every request-reply call here, this blocks until the whole reply has been read and
    ''' deserialized. A large reply counts against the binding's message size limits and send
    ''' timeout.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/DashboardGetData", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function DashboardGetData(ByVal request As DashboardGetDataRequest1) As DashboardGetDataResponse
    
    ''' <summary>
    ''' The whole reply is read and deserialized before the call returns. A reply larger than
    ''' the binding's configured maximum message size is rejected on the client.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/DataListLoad", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function DataListLoad(ByVal request As DataListLoadRequest1) As DataListLoadResponse
    
    ''' <summary>
    ''' By name, KpiGetDynamicGoalValue is the non-instance counterpart of
    ''' KpiInstanceGetDynamicGoalValue. The two have different actions and request types.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/KpiGetDynamicGoalValue", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function KpiGetDynamicGoalValue(ByVal request As KpiGetDynamicGoalValueRequest1) As KpiGetDynamicGoalValueResponse
    
    ''' <summary>
    ''' KpiGetValue is a blocking round trip like every two-way call here. No caching is declared,
    ''' so every value read comes fresh from the server.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/KpiGetValue", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function KpiGetValue(ByVal request As KpiGetValueRequest1) As KpiGetValueResponse
    
    ''' <summary>
    ''' MapEntityLoad has its own action and message types. A fault from the server arrives as a
    ''' FaultException, and a normal reply arrives as MapEntityLoadResponse.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/MapEntityLoad", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function MapEntityLoad(ByVal request As MapEntityLoadRequest1) As MapEntityLoadResponse
    
    ''' <summary>
    ''' RSSGetFeed is the last operation in the contract. Whatever it returns comes back inside the
    ''' SOAP reply body as RSSGetFeedResponse and is deserialized by XmlSerializer like every other
    ''' reply, not fetched as a separate download.
    ''' </summary>
    <System.ServiceModel.ServiceKnownTypeAttribute(GetType(_WSDLInclude)),  _
     System.ServiceModel.ServiceKnownTypeAttribute(GetType(ServiceRequest)),  _
     System.ServiceModel.OperationContractAttribute(Action:="Eltelix.DorveTec.WebService.API.1/RSSGetFeed", ReplyAction:="*"),  _
     System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
    Function RSSGetFeed(ByVal request As RSSGetFeedRequest1) As RSSGetFeedResponse
    
End Interface


' Gives the program a synchronous WCF client for the DorveTecWebServiceSoap contract, built on
' ClientBase; its only state is the channel and endpoint that the base class holds. Each
' convenience method puts the caller's bare request into a new wrapper and calls itself through
' the contract interface. That call lands on the matching wrapper method, which hands the wrapper
' to MyBase.Channel and returns the channel's response unchanged. Control then returns to the
' convenience method, which writes the reply body into the caller's ByRef variable and returns the
' response's error header. A constructor fixes the binding and address before any call, ClientBase
' opens the channel on first use, and a faulted client cannot be reused, so a new instance is
' needed.
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
Partial Public Class DorveTecWebServiceSoapClient
    Inherits System.ServiceModel.ClientBase(Of CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap)
    Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap
    
    ''' <summary>
    ''' Typed client for the DorveTecWebServiceSoap contract. Every service operation comes in two
    ''' forms. One implements the interface and takes and returns the message-contract wrappers
    ''' (the types ending in 1 and the Response types); it is hidden from IntelliSense by
    ''' EditorBrowsable Advanced. The other is a public convenience overload that builds the
    ''' wrapper, sends it, and splits the response into a ByRef reply body and a returned
    ''' ResponseErrorHeader. The class is Partial, so extra members can live in a separate file.
    ''' DebuggerStepThrough makes the debugger step over these members instead of into them.
    ''' This constructor takes binding and address from the one client endpoint in the
    ''' application configuration for this contract; ClientBase throws if there is none or more
    ''' than one.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Picks the client endpoint element whose name equals endpointConfigurationName. Use it when
    ''' the configuration holds several endpoints for this contract and the parameterless
    ''' constructor cannot choose between them.
    ''' </summary>
    Public Sub New(ByVal endpointConfigurationName As String)
        MyBase.New(endpointConfigurationName)
    End Sub
    
    ''' <summary>
    ''' Takes the named endpoint's binding and behaviors from configuration but sends to
    ''' remoteAddress instead of the configured address. ClientBase turns the string into an
    ''' EndpointAddress, so it must be a valid absolute URI.
    ''' </summary>
    Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
        MyBase.New(endpointConfigurationName, remoteAddress)
    End Sub
    
    ''' <summary>
    ''' Same as the string form, for callers that already hold an EndpointAddress, for example one
    ''' that carries an identity or address headers.
    ''' </summary>
    Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
        MyBase.New(endpointConfigurationName, remoteAddress)
    End Sub
    
    ''' <summary>
    ''' Builds the client wholly in code and reads no configuration. Both binding and remoteAddress
    ''' must be supplied and must agree, for example an http address with an HTTP-based binding.
    ''' </summary>
    Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
        MyBase.New(binding, remoteAddress)
    End Sub
    
    ''' <summary>
    ''' Contract implementation for RecordOperationPerform. It hands the whole wrapper to the
    ''' channel, which serializes it as the SOAP message and blocks until the reply arrives or the
    ''' binding's send timeout passes. Faults and transport errors come out of this call as
    ''' exceptions, not as a returned header.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function RecordOperationPerform(ByVal request As CustomEventManager.BBDorveTecWebSvc.RecordOperationPerformRequest1) As CustomEventManager.BBDorveTecWebSvc.RecordOperationPerformResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.RecordOperationPerform
        Return MyBase.Channel.RecordOperationPerform(request)
    End Function
    
    ''' <summary>
    ''' Convenience form of RecordOperationPerform. Example: given request r and a reply variable v,
    ''' it sends a wrapper holding r; if the service answers with reply p and header h, v becomes p
    ''' and h is returned. If the call throws, v keeps whatever it held before, because it is
    ''' written only after the response arrives.
    ''' </summary>
    Public Function RecordOperationPerform(ByVal RecordOperationPerformRequest As CustomEventManager.BBDorveTecWebSvc.RecordOperationPerformRequest, ByRef RecordOperationPerformReply As CustomEventManager.BBDorveTecWebSvc.RecordOperationPerformReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        ' A new wrapper is made for every call, so concurrent calls on one client share no request
        ' object here.
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.RecordOperationPerformRequest1 = New CustomEventManager.BBDorveTecWebSvc.RecordOperationPerformRequest1()
        inValue.RecordOperationPerformRequest = RecordOperationPerformRequest
        ' Calling through the DorveTecWebServiceSoap interface lands on the wrapper method above,
        ' the same path taken by a caller that holds only the interface.
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.RecordOperationPerformResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).RecordOperationPerform(inValue)
        RecordOperationPerformReply = retVal.RecordOperationPerformReply
        ' The header is returned without being inspected. The caller decides whether it reports an
        ' error; this method neither throws on it nor clears the reply when it is set.
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' Wrapper-level entry for ReportRootFoldersGetList. ClientBase creates and opens
    ''' MyBase.Channel on first use, so the first operation called on a new client, whichever it is,
    ''' also pays the cost of opening the channel.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function ReportRootFoldersGetList(ByVal request As CustomEventManager.BBDorveTecWebSvc.ReportRootFoldersGetListRequest1) As CustomEventManager.BBDorveTecWebSvc.ReportRootFoldersGetListResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.ReportRootFoldersGetList
        Return MyBase.Channel.ReportRootFoldersGetList(request)
    End Function
    
    ''' <summary>
    ''' Splits the ReportRootFoldersGetList response in two: the reply body goes to the ByRef
    ''' argument and the error header is the return value. A caller must keep both to see the whole
    ''' answer.
    ''' </summary>
    Public Function ReportRootFoldersGetList(ByVal ReportRootFoldersGetListRequest As CustomEventManager.BBDorveTecWebSvc.ReportRootFoldersGetListRequest, ByRef ReportRootFoldersGetListReply As CustomEventManager.BBDorveTecWebSvc.ReportRootFoldersGetListReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.ReportRootFoldersGetListRequest1 = New CustomEventManager.BBDorveTecWebSvc.ReportRootFoldersGetListRequest1()
        inValue.ReportRootFoldersGetListRequest = ReportRootFoldersGetListRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.ReportRootFoldersGetListResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).ReportRootFoldersGetList(inValue)
        ReportRootFoldersGetListReply = retVal.ReportRootFoldersGetListReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' Forwards the ReportsExport wrapper untouched. The call is synchronous and holds the calling
    ''' thread until the service answers, the send timeout passes, or an exception is thrown.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function ReportsExport(ByVal request As CustomEventManager.BBDorveTecWebSvc.ReportsExportRequest1) As CustomEventManager.BBDorveTecWebSvc.ReportsExportResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.ReportsExport
        Return MyBase.Channel.ReportsExport(request)
    End Function
    
    ''' <summary>
    ''' ReportsExportRequest goes into the wrapper without any check, so a Nothing request is sent
    ''' as whatever the serializer makes of it, and any rejection comes from the service.
    ''' </summary>
    Public Function ReportsExport(ByVal ReportsExportRequest As CustomEventManager.BBDorveTecWebSvc.ReportsExportRequest, ByRef ReportsExportReply As CustomEventManager.BBDorveTecWebSvc.ReportsExportReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.ReportsExportRequest1 = New CustomEventManager.BBDorveTecWebSvc.ReportsExportRequest1()
        inValue.ReportsExportRequest = ReportsExportRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.ReportsExportResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).ReportsExport(inValue)
        ' This line runs only after the channel returns, so an exception from the call above
        ' leaves the caller's ReportsExportReply variable as it was.
        ReportsExportReply = retVal.ReportsExportReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' ReportsGenerateReportModel over the channel. A SOAP fault from the service surfaces here as
    ''' a FaultException and never reaches the convenience overload's return value.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function ReportsGenerateReportModel(ByVal request As CustomEventManager.BBDorveTecWebSvc.ReportsGenerateReportModelRequest1) As CustomEventManager.BBDorveTecWebSvc.ReportsGenerateReportModelResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.ReportsGenerateReportModel
        Return MyBase.Channel.ReportsGenerateReportModel(request)
    End Function
    
    ''' <summary>
    ''' Follows the same three steps as the other convenience methods: wrap, call through the
    ''' interface, unpack. The wrapper's property has the same name as the request type,
    ''' ReportsGenerateReportModelRequest.
    ''' </summary>
    Public Function ReportsGenerateReportModel(ByVal ReportsGenerateReportModelRequest As CustomEventManager.BBDorveTecWebSvc.ReportsGenerateReportModelRequest, ByRef ReportsGenerateReportModelReply As CustomEventManager.BBDorveTecWebSvc.ReportsGenerateReportModelReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.ReportsGenerateReportModelRequest1 = New CustomEventManager.BBDorveTecWebSvc.ReportsGenerateReportModelRequest1()
        inValue.ReportsGenerateReportModelRequest = ReportsGenerateReportModelRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.ReportsGenerateReportModelResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).ReportsGenerateReportModel(inValue)
        ReportsGenerateReportModelReply = retVal.ReportsGenerateReportModelReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' Returns the ReportsGetDataSourceResponse exactly as the channel produced it; nothing here
    ''' caches or checks it.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function ReportsGetDataSource(ByVal request As CustomEventManager.BBDorveTecWebSvc.ReportsGetDataSourceRequest1) As CustomEventManager.BBDorveTecWebSvc.ReportsGetDataSourceResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.ReportsGetDataSource
        Return MyBase.Channel.ReportsGetDataSource(request)
    End Function
    
    ''' <summary>
    ''' A property can be passed as the ReportsGetDataSourceReply argument. Visual Basic copies the
    ''' value back into the property after a normal return and skips that copy if an exception is
    ''' thrown.
    ''' </summary>
    Public Function ReportsGetDataSource(ByVal ReportsGetDataSourceRequest As CustomEventManager.BBDorveTecWebSvc.ReportsGetDataSourceRequest, ByRef ReportsGetDataSourceReply As CustomEventManager.BBDorveTecWebSvc.ReportsGetDataSourceReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.ReportsGetDataSourceRequest1 = New CustomEventManager.BBDorveTecWebSvc.ReportsGetDataSourceRequest1()
        inValue.ReportsGetDataSourceRequest = ReportsGetDataSourceRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.ReportsGetDataSourceResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).ReportsGetDataSource(inValue)
        ReportsGetDataSourceReply = retVal.ReportsGetDataSourceReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' ReportsGetReportParameters through the channel. If an earlier failure left the client
    ''' Faulted, this call throws before anything is sent; abort the client and construct a new one
    ''' to recover.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function ReportsGetReportParameters(ByVal request As CustomEventManager.BBDorveTecWebSvc.ReportsGetReportParametersRequest1) As CustomEventManager.BBDorveTecWebSvc.ReportsGetReportParametersResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.ReportsGetReportParameters
        Return MyBase.Channel.ReportsGetReportParameters(request)
    End Function
    
    ''' <summary>
    ''' Returns the header whatever it describes, and the reply body is assigned either way. The
    ''' caller decides how to treat the two together.
    ''' </summary>
    Public Function ReportsGetReportParameters(ByVal ReportsGetReportParametersRequest As CustomEventManager.BBDorveTecWebSvc.ReportsGetReportParametersRequest, ByRef ReportsGetReportParametersReply As CustomEventManager.BBDorveTecWebSvc.ReportsGetReportParametersReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.ReportsGetReportParametersRequest1 = New CustomEventManager.BBDorveTecWebSvc.ReportsGetReportParametersRequest1()
        inValue.ReportsGetReportParametersRequest = ReportsGetReportParametersRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.ReportsGetReportParametersResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).ReportsGetReportParameters(inValue)
        ReportsGetReportParametersReply = retVal.ReportsGetReportParametersReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' ReportsGetReportSpec. The channel maps the wrapper's members onto the SOAP message, so this
    ''' method only has to pass the single object along.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function ReportsGetReportSpec(ByVal request As CustomEventManager.BBDorveTecWebSvc.ReportsGetReportSpecRequest1) As CustomEventManager.BBDorveTecWebSvc.ReportsGetReportSpecResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.ReportsGetReportSpec
        Return MyBase.Channel.ReportsGetReportSpec(request)
    End Function
    
    ''' <summary>
    ''' Builds a ReportsGetReportSpecRequest1 around the caller's request. A caller that already
    ''' holds a wrapper can call the interface form directly and skip this step.
    ''' </summary>
    Public Function ReportsGetReportSpec(ByVal ReportsGetReportSpecRequest As CustomEventManager.BBDorveTecWebSvc.ReportsGetReportSpecRequest, ByRef ReportsGetReportSpecReply As CustomEventManager.BBDorveTecWebSvc.ReportsGetReportSpecReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.ReportsGetReportSpecRequest1 = New CustomEventManager.BBDorveTecWebSvc.ReportsGetReportSpecRequest1()
        inValue.ReportsGetReportSpecRequest = ReportsGetReportSpecRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.ReportsGetReportSpecResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).ReportsGetReportSpec(inValue)
        ReportsGetReportSpecReply = retVal.ReportsGetReportSpecReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' ReportsGetReportSpecByName, forwarded as a whole message contract. A TimeoutException or
    ''' CommunicationException from the transport passes straight out to the caller.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function ReportsGetReportSpecByName(ByVal request As CustomEventManager.BBDorveTecWebSvc.ReportsGetReportSpecByNameRequest1) As CustomEventManager.BBDorveTecWebSvc.ReportsGetReportSpecByNameResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.ReportsGetReportSpecByName
        Return MyBase.Channel.ReportsGetReportSpecByName(request)
    End Function
    
    ''' <summary>
    ''' Example: for request q, the wrapper sent has ReportsGetReportSpecByNameRequest set to q. The
    ''' response's ReportsGetReportSpecByNameReply lands in the ByRef argument and its
    ''' ResponseErrorHeader is returned.
    ''' </summary>
    Public Function ReportsGetReportSpecByName(ByVal ReportsGetReportSpecByNameRequest As CustomEventManager.BBDorveTecWebSvc.ReportsGetReportSpecByNameRequest, ByRef ReportsGetReportSpecByNameReply As CustomEventManager.BBDorveTecWebSvc.ReportsGetReportSpecByNameReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.ReportsGetReportSpecByNameRequest1 = New CustomEventManager.BBDorveTecWebSvc.ReportsGetReportSpecByNameRequest1()
        inValue.ReportsGetReportSpecByNameRequest = ReportsGetReportSpecByNameRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.ReportsGetReportSpecByNameResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).ReportsGetReportSpecByName(inValue)
        ReportsGetReportSpecByNameReply = retVal.ReportsGetReportSpecByNameReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' ReportsGetURLs. Each call is one request and one reply on the channel, with no retry here,
    ''' so the caller must repeat a failed call itself.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function ReportsGetURLs(ByVal request As CustomEventManager.BBDorveTecWebSvc.ReportsGetURLsRequest1) As CustomEventManager.BBDorveTecWebSvc.ReportsGetURLsResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.ReportsGetURLs
        Return MyBase.Channel.ReportsGetURLs(request)
    End Function
    
    ''' <summary>
    ''' Keeps no state between calls; the only thing it shares with other operations is the base
    ''' class's channel.
    ''' </summary>
    Public Function ReportsGetURLs(ByVal ReportsGetURLsRequest As CustomEventManager.BBDorveTecWebSvc.ReportsGetURLsRequest, ByRef ReportsGetURLsReply As CustomEventManager.BBDorveTecWebSvc.ReportsGetURLsReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.ReportsGetURLsRequest1 = New CustomEventManager.BBDorveTecWebSvc.ReportsGetURLsRequest1()
        inValue.ReportsGetURLsRequest = ReportsGetURLsRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.ReportsGetURLsResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).ReportsGetURLs(inValue)
        ReportsGetURLsReply = retVal.ReportsGetURLsReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' ReportsPublishServerReportToCatalog uses the same channel as every other operation, so its
    ''' binding, address and credentials are whatever the constructor set up.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function ReportsPublishServerReportToCatalog(ByVal request As CustomEventManager.BBDorveTecWebSvc.ReportsPublishServerReportToCatalogRequest1) As CustomEventManager.BBDorveTecWebSvc.ReportsPublishServerReportToCatalogResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.ReportsPublishServerReportToCatalog
        Return MyBase.Channel.ReportsPublishServerReportToCatalog(request)
    End Function
    
    ''' <summary>
    ''' The ResponseErrorHeader is the only part of the response this method returns directly; the
    ''' reply body comes back only through the ByRef argument.
    ''' </summary>
    Public Function ReportsPublishServerReportToCatalog(ByVal ReportsPublishServerReportToCatalogRequest As CustomEventManager.BBDorveTecWebSvc.ReportsPublishServerReportToCatalogRequest, ByRef ReportsPublishServerReportToCatalogReply As CustomEventManager.BBDorveTecWebSvc.ReportsPublishServerReportToCatalogReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.ReportsPublishServerReportToCatalogRequest1 = New CustomEventManager.BBDorveTecWebSvc.ReportsPublishServerReportToCatalogRequest1()
        inValue.ReportsPublishServerReportToCatalogRequest = ReportsPublishServerReportToCatalogRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.ReportsPublishServerReportToCatalogResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).ReportsPublishServerReportToCatalog(inValue)
        ReportsPublishServerReportToCatalogReply = retVal.ReportsPublishServerReportToCatalogReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' ReportsSaveLinkedReport over the channel. Because the call is synchronous, calling it on a
    ''' UI thread blocks that thread for the whole round trip.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function ReportsSaveLinkedReport(ByVal request As CustomEventManager.BBDorveTecWebSvc.ReportsSaveLinkedReportRequest1) As CustomEventManager.BBDorveTecWebSvc.ReportsSaveLinkedReportResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.ReportsSaveLinkedReport
        Return MyBase.Channel.ReportsSaveLinkedReport(request)
    End Function
    
    ''' <summary>
    ''' Unpacking reads retVal twice, once for each of the response's two members, first the reply
    ''' and then the header.
    ''' </summary>
    Public Function ReportsSaveLinkedReport(ByVal ReportsSaveLinkedReportRequest As CustomEventManager.BBDorveTecWebSvc.ReportsSaveLinkedReportRequest, ByRef ReportsSaveLinkedReportReply As CustomEventManager.BBDorveTecWebSvc.ReportsSaveLinkedReportReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.ReportsSaveLinkedReportRequest1 = New CustomEventManager.BBDorveTecWebSvc.ReportsSaveLinkedReportRequest1()
        inValue.ReportsSaveLinkedReportRequest = ReportsSaveLinkedReportRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.ReportsSaveLinkedReportResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).ReportsSaveLinkedReport(inValue)
        ReportsSaveLinkedReportReply = retVal.ReportsSaveLinkedReportReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' SearchListFormSupportsWebUI. The response type carries both the reply body and the
    ''' ResponseErrorHeader, so callers of this form must read both members themselves.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function SearchListFormSupportsWebUI(ByVal request As CustomEventManager.BBDorveTecWebSvc.SearchListFormSupportsWebUIRequest1) As CustomEventManager.BBDorveTecWebSvc.SearchListFormSupportsWebUIResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.SearchListFormSupportsWebUI
        Return MyBase.Channel.SearchListFormSupportsWebUI(request)
    End Function
    
    ''' <summary>
    ''' Convenience form. When the call succeeds, the caller's SearchListFormSupportsWebUIReply
    ''' variable is overwritten, whatever it held before.
    ''' </summary>
    Public Function SearchListFormSupportsWebUI(ByVal SearchListFormSupportsWebUIRequest As CustomEventManager.BBDorveTecWebSvc.SearchListFormSupportsWebUIRequest, ByRef SearchListFormSupportsWebUIReply As CustomEventManager.BBDorveTecWebSvc.SearchListFormSupportsWebUIReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.SearchListFormSupportsWebUIRequest1 = New CustomEventManager.BBDorveTecWebSvc.SearchListFormSupportsWebUIRequest1()
        inValue.SearchListFormSupportsWebUIRequest = SearchListFormSupportsWebUIRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.SearchListFormSupportsWebUIResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).SearchListFormSupportsWebUI(inValue)
        SearchListFormSupportsWebUIReply = retVal.SearchListFormSupportsWebUIReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' SearchListGetList over the channel; WCF serializes the wrapper according to its message
    ''' contract.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function SearchListGetList(ByVal request As CustomEventManager.BBDorveTecWebSvc.SearchListGetListRequest1) As CustomEventManager.BBDorveTecWebSvc.SearchListGetListResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.SearchListGetList
        Return MyBase.Channel.SearchListGetList(request)
    End Function
    
    ''' <summary>
    ''' This overload and the interface form share the name SearchListGetList and differ by
    ''' parameter types: the bare request plus a ByRef reply here, the wrapper there.
    ''' </summary>
    Public Function SearchListGetList(ByVal SearchListGetListRequest As CustomEventManager.BBDorveTecWebSvc.SearchListGetListRequest, ByRef SearchListGetListReply As CustomEventManager.BBDorveTecWebSvc.SearchListGetListReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.SearchListGetListRequest1 = New CustomEventManager.BBDorveTecWebSvc.SearchListGetListRequest1()
        inValue.SearchListGetListRequest = SearchListGetListRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.SearchListGetListResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).SearchListGetList(inValue)
        SearchListGetListReply = retVal.SearchListGetListReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' SearchListGetMetaData. On the first call of a new client, exceptions raised while the
    ''' channel opens also come out of here.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function SearchListGetMetaData(ByVal request As CustomEventManager.BBDorveTecWebSvc.SearchListGetMetaDataRequest1) As CustomEventManager.BBDorveTecWebSvc.SearchListGetMetaDataResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.SearchListGetMetaData
        Return MyBase.Channel.SearchListGetMetaData(request)
    End Function
    
    ''' <summary>
    ''' Nothing happens to the request between the caller and the wrapper, and nothing happens to
    ''' the reply between the response and the ByRef argument.
    ''' </summary>
    Public Function SearchListGetMetaData(ByVal SearchListGetMetaDataRequest As CustomEventManager.BBDorveTecWebSvc.SearchListGetMetaDataRequest, ByRef SearchListGetMetaDataReply As CustomEventManager.BBDorveTecWebSvc.SearchListGetMetaDataReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.SearchListGetMetaDataRequest1 = New CustomEventManager.BBDorveTecWebSvc.SearchListGetMetaDataRequest1()
        inValue.SearchListGetMetaDataRequest = SearchListGetMetaDataRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.SearchListGetMetaDataResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).SearchListGetMetaData(inValue)
        SearchListGetMetaDataReply = retVal.SearchListGetMetaDataReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' SearchListGetTranslation, passed straight to MyBase.Channel.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function SearchListGetTranslation(ByVal request As CustomEventManager.BBDorveTecWebSvc.SearchListGetTranslationRequest1) As CustomEventManager.BBDorveTecWebSvc.SearchListGetTranslationResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.SearchListGetTranslation
        Return MyBase.Channel.SearchListGetTranslation(request)
    End Function
    
    ''' <summary>
    ''' Returns the ResponseErrorHeader from the response built for this call, never a value left
    ''' over from an earlier call, because retVal is local.
    ''' </summary>
    Public Function SearchListGetTranslation(ByVal SearchListGetTranslationRequest As CustomEventManager.BBDorveTecWebSvc.SearchListGetTranslationRequest, ByRef SearchListGetTranslationReply As CustomEventManager.BBDorveTecWebSvc.SearchListGetTranslationReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.SearchListGetTranslationRequest1 = New CustomEventManager.BBDorveTecWebSvc.SearchListGetTranslationRequest1()
        inValue.SearchListGetTranslationRequest = SearchListGetTranslationRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.SearchListGetTranslationResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).SearchListGetTranslation(inValue)
        SearchListGetTranslationReply = retVal.SearchListGetTranslationReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' SearchListReplacementGet, forwarded unchanged.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function SearchListReplacementGet(ByVal request As CustomEventManager.BBDorveTecWebSvc.SearchListReplacementGetRequest1) As CustomEventManager.BBDorveTecWebSvc.SearchListReplacementGetResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.SearchListReplacementGet
        Return MyBase.Channel.SearchListReplacementGet(request)
    End Function
    
    ''' <summary>
    ''' Because the reply is a ByRef parameter, the caller must declare a
    ''' SearchListReplacementGetReply variable to receive it. Its starting value is ignored and
    ''' replaced when the call succeeds.
    ''' </summary>
    Public Function SearchListReplacementGet(ByVal SearchListReplacementGetRequest As CustomEventManager.BBDorveTecWebSvc.SearchListReplacementGetRequest, ByRef SearchListReplacementGetReply As CustomEventManager.BBDorveTecWebSvc.SearchListReplacementGetReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.SearchListReplacementGetRequest1 = New CustomEventManager.BBDorveTecWebSvc.SearchListReplacementGetRequest1()
        inValue.SearchListReplacementGetRequest = SearchListReplacementGetRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.SearchListReplacementGetResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).SearchListReplacementGet(inValue)
        SearchListReplacementGetReply = retVal.SearchListReplacementGetReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' GetADGroupSid via the channel. A caller that holds this client typed as
    ''' DorveTecWebServiceSoap can reach only this form, because the convenience overload below does
    ''' not implement the interface.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function GetADGroupSid(ByVal request As CustomEventManager.BBDorveTecWebSvc.GetADGroupSidRequest1) As CustomEventManager.BBDorveTecWebSvc.GetADGroupSidResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.GetADGroupSid
        Return MyBase.Channel.GetADGroupSid(request)
    End Function
    
    ''' <summary>
    ''' Wraps GetADGroupSidRequest as given. The GetADGroupSidReply argument receives the response
    ''' body and the header is returned.
    ''' </summary>
    Public Function GetADGroupSid(ByVal GetADGroupSidRequest As CustomEventManager.BBDorveTecWebSvc.GetADGroupSidRequest, ByRef GetADGroupSidReply As CustomEventManager.BBDorveTecWebSvc.GetADGroupSidReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.GetADGroupSidRequest1 = New CustomEventManager.BBDorveTecWebSvc.GetADGroupSidRequest1()
        inValue.GetADGroupSidRequest = GetADGroupSidRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.GetADGroupSidResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).GetADGroupSid(inValue)
        GetADGroupSidReply = retVal.GetADGroupSidReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' GetSiteHierarchy. Code written against the DorveTecWebServiceSoap interface calls this form.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function GetSiteHierarchy(ByVal request As CustomEventManager.BBDorveTecWebSvc.GetSiteHierarchyRequest1) As CustomEventManager.BBDorveTecWebSvc.GetSiteHierarchyResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.GetSiteHierarchy
        Return MyBase.Channel.GetSiteHierarchy(request)
    End Function
    
    ''' <summary>
    ''' Reaches the channel only through the interface form above, so both ways of calling
    ''' GetSiteHierarchy send the same kind of message.
    ''' </summary>
    Public Function GetSiteHierarchy(ByVal GetSiteHierarchyRequest As CustomEventManager.BBDorveTecWebSvc.GetSiteHierarchyRequest, ByRef GetSiteHierarchyReply As CustomEventManager.BBDorveTecWebSvc.GetSiteHierarchyReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.GetSiteHierarchyRequest1 = New CustomEventManager.BBDorveTecWebSvc.GetSiteHierarchyRequest1()
        inValue.GetSiteHierarchyRequest = GetSiteHierarchyRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.GetSiteHierarchyResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).GetSiteHierarchy(inValue)
        GetSiteHierarchyReply = retVal.GetSiteHierarchyReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' SecurityGetRoleFeaturePermTree over the channel. No credentials are set here; they come from
    ''' the binding and from ClientCredentials, which must be set before the channel opens.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function SecurityGetRoleFeaturePermTree(ByVal request As CustomEventManager.BBDorveTecWebSvc.SecurityGetRoleFeaturePermTreeRequest1) As CustomEventManager.BBDorveTecWebSvc.SecurityGetRoleFeaturePermTreeResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.SecurityGetRoleFeaturePermTree
        Return MyBase.Channel.SecurityGetRoleFeaturePermTree(request)
    End Function
    
    ''' <summary>
    ''' Unpacks SecurityGetRoleFeaturePermTreeReply into the ByRef argument and returns the header;
    ''' the response object itself is not kept.
    ''' </summary>
    Public Function SecurityGetRoleFeaturePermTree(ByVal SecurityGetRoleFeaturePermTreeRequest As CustomEventManager.BBDorveTecWebSvc.SecurityGetRoleFeaturePermTreeRequest, ByRef SecurityGetRoleFeaturePermTreeReply As CustomEventManager.BBDorveTecWebSvc.SecurityGetRoleFeaturePermTreeReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.SecurityGetRoleFeaturePermTreeRequest1 = New CustomEventManager.BBDorveTecWebSvc.SecurityGetRoleFeaturePermTreeRequest1()
        inValue.SecurityGetRoleFeaturePermTreeRequest = SecurityGetRoleFeaturePermTreeRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.SecurityGetRoleFeaturePermTreeResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).SecurityGetRoleFeaturePermTree(inValue)
        SecurityGetRoleFeaturePermTreeReply = retVal.SecurityGetRoleFeaturePermTreeReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' SecurityUserGrantedFeature, passed through with no caching, so every call is a separate
    ''' round trip to the service.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function SecurityUserGrantedFeature(ByVal request As CustomEventManager.BBDorveTecWebSvc.SecurityUserGrantedFeatureRequest1) As CustomEventManager.BBDorveTecWebSvc.SecurityUserGrantedFeatureResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.SecurityUserGrantedFeature
        Return MyBase.Channel.SecurityUserGrantedFeature(request)
    End Function
    
    ''' <summary>
    ''' A Nothing SecurityUserGrantedFeatureRequest is not rejected here; what the service does with
    ''' it decides the reply and header.
    ''' </summary>
    Public Function SecurityUserGrantedFeature(ByVal SecurityUserGrantedFeatureRequest As CustomEventManager.BBDorveTecWebSvc.SecurityUserGrantedFeatureRequest, ByRef SecurityUserGrantedFeatureReply As CustomEventManager.BBDorveTecWebSvc.SecurityUserGrantedFeatureReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.SecurityUserGrantedFeatureRequest1 = New CustomEventManager.BBDorveTecWebSvc.SecurityUserGrantedFeatureRequest1()
        inValue.SecurityUserGrantedFeatureRequest = SecurityUserGrantedFeatureRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.SecurityUserGrantedFeatureResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).SecurityUserGrantedFeature(inValue)
        SecurityUserGrantedFeatureReply = retVal.SecurityUserGrantedFeatureReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' SiteFilterGetRows through MyBase.Channel.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function SiteFilterGetRows(ByVal request As CustomEventManager.BBDorveTecWebSvc.SiteFilterGetRowsRequest1) As CustomEventManager.BBDorveTecWebSvc.SiteFilterGetRowsResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.SiteFilterGetRows
        Return MyBase.Channel.SiteFilterGetRows(request)
    End Function
    
    ''' <summary>
    ''' SiteFilterGetRowsReply carries the body back and the error header is the return value.
    ''' </summary>
    Public Function SiteFilterGetRows(ByVal SiteFilterGetRowsRequest As CustomEventManager.BBDorveTecWebSvc.SiteFilterGetRowsRequest, ByRef SiteFilterGetRowsReply As CustomEventManager.BBDorveTecWebSvc.SiteFilterGetRowsReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.SiteFilterGetRowsRequest1 = New CustomEventManager.BBDorveTecWebSvc.SiteFilterGetRowsRequest1()
        inValue.SiteFilterGetRowsRequest = SiteFilterGetRowsRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.SiteFilterGetRowsResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).SiteFilterGetRows(inValue)
        SiteFilterGetRowsReply = retVal.SiteFilterGetRowsReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' SyncRoleUsers via the channel. A TimeoutException here says only that no reply arrived in
    ''' time, not whether the service acted on the request.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function SyncRoleUsers(ByVal request As CustomEventManager.BBDorveTecWebSvc.SyncRoleUsersRequest1) As CustomEventManager.BBDorveTecWebSvc.SyncRoleUsersResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.SyncRoleUsers
        Return MyBase.Channel.SyncRoleUsers(request)
    End Function
    
    ''' <summary>
    ''' Wraps SyncRoleUsersRequest and unpacks SyncRoleUsersReply; the caller sees the outcome only
    ''' through that reply and the returned header.
    ''' </summary>
    Public Function SyncRoleUsers(ByVal SyncRoleUsersRequest As CustomEventManager.BBDorveTecWebSvc.SyncRoleUsersRequest, ByRef SyncRoleUsersReply As CustomEventManager.BBDorveTecWebSvc.SyncRoleUsersReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.SyncRoleUsersRequest1 = New CustomEventManager.BBDorveTecWebSvc.SyncRoleUsersRequest1()
        inValue.SyncRoleUsersRequest = SyncRoleUsersRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.SyncRoleUsersResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).SyncRoleUsers(inValue)
        SyncRoleUsersReply = retVal.SyncRoleUsersReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' SystemRoleAddWebLocalUser, forwarded as one message contract.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function SystemRoleAddWebLocalUser(ByVal request As CustomEventManager.BBDorveTecWebSvc.SystemRoleAddWebLocalUserRequest1) As CustomEventManager.BBDorveTecWebSvc.SystemRoleAddWebLocalUserResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.SystemRoleAddWebLocalUser
        Return MyBase.Channel.SystemRoleAddWebLocalUser(request)
    End Function
    
    ''' <summary>
    ''' Calling this twice sends two separate requests; nothing here detects or suppresses a
    ''' repeated call.
    ''' </summary>
    Public Function SystemRoleAddWebLocalUser(ByVal SystemRoleAddWebLocalUserRequest As CustomEventManager.BBDorveTecWebSvc.SystemRoleAddWebLocalUserRequest, ByRef SystemRoleAddWebLocalUserReply As CustomEventManager.BBDorveTecWebSvc.SystemRoleAddWebLocalUserReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.SystemRoleAddWebLocalUserRequest1 = New CustomEventManager.BBDorveTecWebSvc.SystemRoleAddWebLocalUserRequest1()
        inValue.SystemRoleAddWebLocalUserRequest = SystemRoleAddWebLocalUserRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.SystemRoleAddWebLocalUserResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).SystemRoleAddWebLocalUser(inValue)
        SystemRoleAddWebLocalUserReply = retVal.SystemRoleAddWebLocalUserReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' SelectionGetQueryInfo to the channel.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function SelectionGetQueryInfo(ByVal request As CustomEventManager.BBDorveTecWebSvc.SelectionGetQueryInfoRequest1) As CustomEventManager.BBDorveTecWebSvc.SelectionGetQueryInfoResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.SelectionGetQueryInfo
        Return MyBase.Channel.SelectionGetQueryInfo(request)
    End Function
    
    ''' <summary>
    ''' Of the new wrapper's members, this method sets only SelectionGetQueryInfoRequest.
    ''' </summary>
    Public Function SelectionGetQueryInfo(ByVal SelectionGetQueryInfoRequest As CustomEventManager.BBDorveTecWebSvc.SelectionGetQueryInfoRequest, ByRef SelectionGetQueryInfoReply As CustomEventManager.BBDorveTecWebSvc.SelectionGetQueryInfoReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.SelectionGetQueryInfoRequest1 = New CustomEventManager.BBDorveTecWebSvc.SelectionGetQueryInfoRequest1()
        inValue.SelectionGetQueryInfoRequest = SelectionGetQueryInfoRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.SelectionGetQueryInfoResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).SelectionGetQueryInfo(inValue)
        SelectionGetQueryInfoReply = retVal.SelectionGetQueryInfoReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' CurrentUserInfoGet over the channel, with whatever client credentials the binding is
    ''' configured to send.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function CurrentUserInfoGet(ByVal request As CustomEventManager.BBDorveTecWebSvc.CurrentUserInfoGetRequest1) As CustomEventManager.BBDorveTecWebSvc.CurrentUserInfoGetResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.CurrentUserInfoGet
        Return MyBase.Channel.CurrentUserInfoGet(request)
    End Function
    
    ''' <summary>
    ''' Fills CurrentUserInfoGetReply and returns the header from the same response object, so the
    ''' two always belong to one reply.
    ''' </summary>
    Public Function CurrentUserInfoGet(ByVal CurrentUserInfoGetRequest As CustomEventManager.BBDorveTecWebSvc.CurrentUserInfoGetRequest, ByRef CurrentUserInfoGetReply As CustomEventManager.BBDorveTecWebSvc.CurrentUserInfoGetReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.CurrentUserInfoGetRequest1 = New CustomEventManager.BBDorveTecWebSvc.CurrentUserInfoGetRequest1()
        inValue.CurrentUserInfoGetRequest = CurrentUserInfoGetRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.CurrentUserInfoGetResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).CurrentUserInfoGet(inValue)
        CurrentUserInfoGetReply = retVal.CurrentUserInfoGetReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' DataSourceGetLastUpdated through the channel.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function DataSourceGetLastUpdated(ByVal request As CustomEventManager.BBDorveTecWebSvc.DataSourceGetLastUpdatedRequest1) As CustomEventManager.BBDorveTecWebSvc.DataSourceGetLastUpdatedResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.DataSourceGetLastUpdated
        Return MyBase.Channel.DataSourceGetLastUpdated(request)
    End Function
    
    ''' <summary>
    ''' Each call makes a new DataSourceGetLastUpdatedRequest1. Because the call is synchronous, the
    ''' caller may reuse or change its own request object once the method returns.
    ''' </summary>
    Public Function DataSourceGetLastUpdated(ByVal DataSourceGetLastUpdatedRequest As CustomEventManager.BBDorveTecWebSvc.DataSourceGetLastUpdatedRequest, ByRef DataSourceGetLastUpdatedReply As CustomEventManager.BBDorveTecWebSvc.DataSourceGetLastUpdatedReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.DataSourceGetLastUpdatedRequest1 = New CustomEventManager.BBDorveTecWebSvc.DataSourceGetLastUpdatedRequest1()
        inValue.DataSourceGetLastUpdatedRequest = DataSourceGetLastUpdatedRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.DataSourceGetLastUpdatedResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).DataSourceGetLastUpdated(inValue)
        DataSourceGetLastUpdatedReply = retVal.DataSourceGetLastUpdatedReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' GetAvailableREDatabases, passed to MyBase.Channel unchanged.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function GetAvailableREDatabases(ByVal request As CustomEventManager.BBDorveTecWebSvc.GetAvailableREDatabasesRequest1) As CustomEventManager.BBDorveTecWebSvc.GetAvailableREDatabasesResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.GetAvailableREDatabases
        Return MyBase.Channel.GetAvailableREDatabases(request)
    End Function
    
    ''' <summary>
    ''' Convenience form for GetAvailableREDatabases. The reply is written into the ByRef argument
    ''' before the header is returned.
    ''' </summary>
    Public Function GetAvailableREDatabases(ByVal GetAvailableREDatabasesRequest As CustomEventManager.BBDorveTecWebSvc.GetAvailableREDatabasesRequest, ByRef GetAvailableREDatabasesReply As CustomEventManager.BBDorveTecWebSvc.GetAvailableREDatabasesReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.GetAvailableREDatabasesRequest1 = New CustomEventManager.BBDorveTecWebSvc.GetAvailableREDatabasesRequest1()
        inValue.GetAvailableREDatabasesRequest = GetAvailableREDatabasesRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.GetAvailableREDatabasesResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).GetAvailableREDatabases(inValue)
        GetAvailableREDatabasesReply = retVal.GetAvailableREDatabasesReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' GetFiscalYearLastMonth over the channel.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function GetFiscalYearLastMonth(ByVal request As CustomEventManager.BBDorveTecWebSvc.GetFiscalYearLastMonthRequest1) As CustomEventManager.BBDorveTecWebSvc.GetFiscalYearLastMonthResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.GetFiscalYearLastMonth
        Return MyBase.Channel.GetFiscalYearLastMonth(request)
    End Function
    
    ''' <summary>
    ''' Wraps GetFiscalYearLastMonthRequest, calls through the interface, and hands back
    ''' GetFiscalYearLastMonthReply and the header separately.
    ''' </summary>
    Public Function GetFiscalYearLastMonth(ByVal GetFiscalYearLastMonthRequest As CustomEventManager.BBDorveTecWebSvc.GetFiscalYearLastMonthRequest, ByRef GetFiscalYearLastMonthReply As CustomEventManager.BBDorveTecWebSvc.GetFiscalYearLastMonthReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.GetFiscalYearLastMonthRequest1 = New CustomEventManager.BBDorveTecWebSvc.GetFiscalYearLastMonthRequest1()
        inValue.GetFiscalYearLastMonthRequest = GetFiscalYearLastMonthRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.GetFiscalYearLastMonthResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).GetFiscalYearLastMonth(inValue)
        GetFiscalYearLastMonthReply = retVal.GetFiscalYearLastMonthReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' GetFormatPhonesSetting through the channel.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function GetFormatPhonesSetting(ByVal request As CustomEventManager.BBDorveTecWebSvc.GetFormatPhonesSettingRequest1) As CustomEventManager.BBDorveTecWebSvc.GetFormatPhonesSettingResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.GetFormatPhonesSetting
        Return MyBase.Channel.GetFormatPhonesSetting(request)
    End Function
    
    ''' <summary>
    ''' Converts neither the request nor the reply; callers get the GetFormatPhonesSettingReply type
    ''' as the response carried it.
    ''' </summary>
    Public Function GetFormatPhonesSetting(ByVal GetFormatPhonesSettingRequest As CustomEventManager.BBDorveTecWebSvc.GetFormatPhonesSettingRequest, ByRef GetFormatPhonesSettingReply As CustomEventManager.BBDorveTecWebSvc.GetFormatPhonesSettingReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.GetFormatPhonesSettingRequest1 = New CustomEventManager.BBDorveTecWebSvc.GetFormatPhonesSettingRequest1()
        inValue.GetFormatPhonesSettingRequest = GetFormatPhonesSettingRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.GetFormatPhonesSettingResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).GetFormatPhonesSetting(inValue)
        GetFormatPhonesSettingReply = retVal.GetFormatPhonesSettingReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' InvokeService, forwarded as its InvokeServiceRequest1 wrapper.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function InvokeService(ByVal request As CustomEventManager.BBDorveTecWebSvc.InvokeServiceRequest1) As CustomEventManager.BBDorveTecWebSvc.InvokeServiceResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.InvokeService
        Return MyBase.Channel.InvokeService(request)
    End Function
    
    ''' <summary>
    ''' Passes the InvokeServiceRequest on as one value and adds nothing to it.
    ''' </summary>
    Public Function InvokeService(ByVal InvokeServiceRequest As CustomEventManager.BBDorveTecWebSvc.InvokeServiceRequest, ByRef InvokeServiceReply As CustomEventManager.BBDorveTecWebSvc.InvokeServiceReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.InvokeServiceRequest1 = New CustomEventManager.BBDorveTecWebSvc.InvokeServiceRequest1()
        inValue.InvokeServiceRequest = InvokeServiceRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.InvokeServiceResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).InvokeService(inValue)
        InvokeServiceReply = retVal.InvokeServiceReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' Implements PingSimple under a different member name than the public PingSimple(String).
    ''' It is reached through the DorveTecWebServiceSoap interface or by this full name.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function BBDorveTecWebSvc_DorveTecWebServiceSoap_PingSimple(ByVal request As CustomEventManager.BBDorveTecWebSvc.PingSimpleRequest) As CustomEventManager.BBDorveTecWebSvc.PingSimpleResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.PingSimple
        ' Returns the channel's PingSimpleResponse unchanged. Here the request type has no 1
        ' suffix because PingSimpleRequest is itself the wrapper.
        Return MyBase.Channel.PingSimple(request)
    End Function
    
    ''' <summary>
    ''' Unlike the other convenience methods, this one takes and returns plain strings and gives
    ''' back no error header. Example: PingSimple(s) puts s into the wrapper's PingSimpleRequest1
    ''' member and returns the response's PingSimpleReply string.
    ''' </summary>
    Public Function PingSimple(ByVal PingSimpleRequest1 As String) As String
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.PingSimpleRequest = New CustomEventManager.BBDorveTecWebSvc.PingSimpleRequest()
        inValue.PingSimpleRequest1 = PingSimpleRequest1
        ' The cast is required here. The implementing method has a different name, so a plain call
        ' to PingSimple on Me would find only this String overload, which does not accept the
        ' wrapper.
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.PingSimpleResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).PingSimple(inValue)
        Return retVal.PingSimpleReply
    End Function
End Class

' Client-side proxy that turns calls on the DorveTecWebServiceSoap contract into requests on the
' WCF channel held by ClientBase. Each public overload builds a message-contract wrapper around
' the caller's body object and calls the matching contract method through a cast of Me to the
' interface, and that path ends in a call on MyBase.Channel. The response wrapper is then split:
' its reply body goes out through a ByRef argument and its ResponseErrorHeader is the return
' value. The two version calls and SessionEndOneWay differ, returning one value or nothing. Option
' Strict is on, so every cast to the interface is written out with CType, and that cast always
' succeeds because the class implements the interface.
Option Strict On
Option Explicit On



Partial Public Class DorveTecWebServiceSoapClient
    Inherits System.ServiceModel.ClientBase(Of CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap)
    Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap
    
    ''' <summary>
    ''' Proxy over the DorveTecWebServiceSoap contract. Each operation appears in two forms. One is
    ''' the contract implementation, which takes and returns message-contract wrappers. The
    ''' other is a public overload that takes the plain request, returns the
    ''' ResponseErrorHeader, and hands back the reply through a ByRef argument. No method here
    ''' retries, caches or validates anything. Each call sends exactly one request over the one
    ''' channel this ClientBase instance holds.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function Ping(ByVal request As CustomEventManager.BBDorveTecWebSvc.PingRequest1) As CustomEventManager.BBDorveTecWebSvc.PingResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.Ping
        ' Channel is the contract proxy that ClientBase creates, and the first call through it
        ' opens this client if it is not open yet. If the channel ends up Faulted, for example
        ' after a communication error, later calls on the same instance fail as well, so the
        ' caller has to create a new client instead of calling again on this one.
        Return MyBase.Channel.Ping(request)
    End Function
    
    ''' <summary>
    ''' Worked trace: Ping(req, reply) builds a PingRequest1 whose PingRequest is req and sends it.
    ''' It gets back a PingResponse r, sets reply = r.PingReply and returns r.ResponseErrorHeader.
    ''' Nothing here reads the header, so the caller must check it even though reply has already
    ''' been set.
    ''' </summary>
    Public Function Ping(ByVal PingRequest As CustomEventManager.BBDorveTecWebSvc.PingRequest, ByRef PingReply As CustomEventManager.BBDorveTecWebSvc.PingReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        ' PingRequest1 is the wrapper the contract method expects, and the caller's PingRequest is
        ' the only member this code sets on it.
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.PingRequest1 = New CustomEventManager.BBDorveTecWebSvc.PingRequest1()
        inValue.PingRequest = PingRequest
        ' Calling through the interface, not the overload by name, routes the call through the
        ' Implements mapping to the contract method above, so any change to that method's body
        ' also applies to this overload.
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.PingResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).Ping(inValue)
        ' This assignment runs only after the channel call returns. If that call throws, the
        ' caller's PingReply variable keeps whatever it held before the call.
        PingReply = retVal.PingReply
        ' The header is read from the same response object as the reply, so both describe one
        ' round trip.
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' EditorBrowsable Advanced hides this form from IntelliSense, so callers normally see the
    ''' argument-free overload below. It still takes the request wrapper and returns the whole
    ''' response wrapper.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function ServiceInfoGetVersionNumber(ByVal request As CustomEventManager.BBDorveTecWebSvc.ServiceInfoGetVersionNumberRequest) As CustomEventManager.BBDorveTecWebSvc.ServiceInfoGetVersionNumberResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.ServiceInfoGetVersionNumber
        ' Forwards unchanged: whatever the channel returns goes straight back to the caller with
        ' no inspection.
        Return MyBase.Channel.ServiceInfoGetVersionNumber(request)
    End Function
    
    ''' <summary>
    ''' Takes no arguments. The request wrapper is created with no members set, and only
    ''' ServiceVersionNumber is taken from the response, so nothing else the response holds reaches
    ''' the caller through this overload.
    ''' </summary>
    Public Function ServiceInfoGetVersionNumber() As Integer
        ' No member of the wrapper is assigned, so the request goes out with the wrapper's default
        ' member values.
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.ServiceInfoGetVersionNumberRequest = New CustomEventManager.BBDorveTecWebSvc.ServiceInfoGetVersionNumberRequest()
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.ServiceInfoGetVersionNumberResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).ServiceInfoGetVersionNumber(inValue)
        ' Returned as an Integer straight from the response property, with no conversion or range
        ' check here.
        Return retVal.ServiceVersionNumber
    End Function
    
    ''' <summary>
    ''' Same shape as the version-number pair, except that the response carries a ServiceVersionInfo
    ''' object instead of an Integer.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function ServiceInfoGetVersionInfo(ByVal request As CustomEventManager.BBDorveTecWebSvc.ServiceInfoGetVersionInfoRequest) As CustomEventManager.BBDorveTecWebSvc.ServiceInfoGetVersionInfoResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.ServiceInfoGetVersionInfo
        Return MyBase.Channel.ServiceInfoGetVersionInfo(request)
    End Function
    
    ''' <summary>
    ''' Returns the ServiceVersionInfo reference held by the response as is. If the response holds
    ''' Nothing there, the caller receives Nothing.
    ''' </summary>
    Public Function ServiceInfoGetVersionInfo() As CustomEventManager.BBDorveTecWebSvc.ServiceVersionInfo
        ' As with the version number, the wrapper is sent without any member being set.
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.ServiceInfoGetVersionInfoRequest = New CustomEventManager.BBDorveTecWebSvc.ServiceInfoGetVersionInfoRequest()
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.ServiceInfoGetVersionInfoResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).ServiceInfoGetVersionInfo(inValue)
        Return retVal.ServiceVersionInfo
    End Function
    
    ''' <summary>
    ''' ServiceInfoGetRequest1 wraps the body type ServiceInfoGetRequest. The trailing 1 marks the
    ''' wrapper, and the unsuffixed name is the body that the public overload accepts.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function ServiceInfoGet(ByVal request As CustomEventManager.BBDorveTecWebSvc.ServiceInfoGetRequest1) As CustomEventManager.BBDorveTecWebSvc.ServiceInfoGetResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.ServiceInfoGet
        Return MyBase.Channel.ServiceInfoGet(request)
    End Function
    
    ''' <summary>
    ''' The reply and the header both come from one ServiceInfoGetResponse. The reply is written to
    ''' the ByRef argument before the header is returned, so even a header reporting an error leaves
    ''' the reply set to whatever the response held.
    ''' </summary>
    Public Function ServiceInfoGet(ByVal ServiceInfoGetRequest As CustomEventManager.BBDorveTecWebSvc.ServiceInfoGetRequest, ByRef ServiceInfoGetReply As CustomEventManager.BBDorveTecWebSvc.ServiceInfoGetReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.ServiceInfoGetRequest1 = New CustomEventManager.BBDorveTecWebSvc.ServiceInfoGetRequest1()
        ' The caller's request object is placed in the wrapper without a check, so a Nothing
        ' argument is sent inside the wrapper rather than rejected here.
        inValue.ServiceInfoGetRequest = ServiceInfoGetRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.ServiceInfoGetResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).ServiceInfoGet(inValue)
        ServiceInfoGetReply = retVal.ServiceInfoGetReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' This Sub is the one that actually reaches the channel for SessionEndOneWay. The Private Sub
    ''' named in the Implements clause delegates here, so a change to how this request is sent
    ''' belongs in this Sub.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Sub BBDorveTecWebSvc_DorveTecWebServiceSoap_SessionEndOneWay(ByVal request As CustomEventManager.BBDorveTecWebSvc.SessionEndOneWay)
        ' The channel call returns nothing, so this method tells the caller nothing about the
        ' outcome except by letting an exception propagate.
        MyBase.Channel.SessionEndOneWay(request)
    End Sub
    
    ''' <summary>
    ''' Private, so it can only be reached through a reference typed as the contract interface. That
    ''' is why the public Sub below casts Me before calling.
    ''' </summary>
    Private Sub CustomEventManager_BBDorveTecWebSvc_DorveTecWebServiceSoap_SessionEndOneWay(ByVal request As CustomEventManager.BBDorveTecWebSvc.SessionEndOneWay) Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.SessionEndOneWay
        ' Delegates to the Advanced-hidden Sub above instead of using the channel itself, so both
        ' routes send through one line.
        Me.BBDorveTecWebSvc_DorveTecWebServiceSoap_SessionEndOneWay(request)
    End Sub
    
    ''' <summary>
    ''' Unlike the other public overloads, this returns nothing: there is no reply body to hand back
    ''' ByRef and no ResponseErrorHeader to return. The wrapper type here is named SessionEndOneWay,
    ''' not SessionEndOneWayRequest1, so the suffix pattern used elsewhere does not apply.
    ''' </summary>
    Public Sub SessionEndOneWay(ByVal SessionEndOneWayRequest As CustomEventManager.BBDorveTecWebSvc.SessionEndOneWayRequest)
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.SessionEndOneWay = New CustomEventManager.BBDorveTecWebSvc.SessionEndOneWay()
        inValue.SessionEndOneWayRequest = SessionEndOneWayRequest
        ' The cast is needed here. The implementing Sub is Private and has a different name, so
        ' Me.SessionEndOneWay(inValue) would find only this public Sub, whose parameter is the
        ' body type rather than the wrapper.
        CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).SessionEndOneWay(inValue)
    End Sub
    
    ''' <summary>
    ''' SessionEnd, unlike SessionEndOneWay, has a response wrapper, so its public overload gives
    ''' the caller both a SessionEndReply and a ResponseErrorHeader.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function SessionEnd(ByVal request As CustomEventManager.BBDorveTecWebSvc.SessionEndRequest1) As CustomEventManager.BBDorveTecWebSvc.SessionEndResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.SessionEnd
        Return MyBase.Channel.SessionEnd(request)
    End Function
    
    ''' <summary>
    ''' Trace: SessionEnd(r, reply) wraps r into SessionEndRequest1 and sends it through the
    ''' interface to Channel.SessionEnd. It then sets reply from the response and returns that
    ''' response's header. If the channel call throws, reply is left as the caller had it.
    ''' </summary>
    Public Function SessionEnd(ByVal SessionEndRequest As CustomEventManager.BBDorveTecWebSvc.SessionEndRequest, ByRef SessionEndReply As CustomEventManager.BBDorveTecWebSvc.SessionEndReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.SessionEndRequest1 = New CustomEventManager.BBDorveTecWebSvc.SessionEndRequest1()
        inValue.SessionEndRequest = SessionEndRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.SessionEndResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).SessionEnd(inValue)
        SessionEndReply = retVal.SessionEndReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' Contract form for SessionStart, following the same wrapper-in, wrapper-out pattern as the
    ''' methods above.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function SessionStart(ByVal request As CustomEventManager.BBDorveTecWebSvc.SessionStartRequest1) As CustomEventManager.BBDorveTecWebSvc.SessionStartResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.SessionStart
        Return MyBase.Channel.SessionStart(request)
    End Function
    
    ''' <summary>
    ''' This method stores nothing from SessionStartReply; the reply goes only to the caller. Any
    ''' value from it that later requests need must be carried by the caller into those request
    ''' bodies.
    ''' </summary>
    Public Function SessionStart(ByVal SessionStartRequest As CustomEventManager.BBDorveTecWebSvc.SessionStartRequest, ByRef SessionStartReply As CustomEventManager.BBDorveTecWebSvc.SessionStartReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.SessionStartRequest1 = New CustomEventManager.BBDorveTecWebSvc.SessionStartRequest1()
        inValue.SessionStartRequest = SessionStartRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.SessionStartResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).SessionStart(inValue)
        SessionStartReply = retVal.SessionStartReply
        ' Returned for the caller to inspect; this method never branches on the header itself.
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' The overload below normally builds ShellFeatureSearchRequest1. When calling this form
    ''' directly, the caller must set ShellFeatureSearchRequest on the wrapper, because this method
    ''' passes the wrapper on without looking at it.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function ShellFeatureSearch(ByVal request As CustomEventManager.BBDorveTecWebSvc.ShellFeatureSearchRequest1) As CustomEventManager.BBDorveTecWebSvc.ShellFeatureSearchResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.ShellFeatureSearch
        Return MyBase.Channel.ShellFeatureSearch(request)
    End Function
    
    ''' <summary>
    ''' ShellFeatureSearchReply is ByRef, so the caller's variable is overwritten. Passing a
    ''' property gives VB copy-in/copy-out, and passing a non-assignable expression means the reply
    ''' is silently discarded.
    ''' </summary>
    Public Function ShellFeatureSearch(ByVal ShellFeatureSearchRequest As CustomEventManager.BBDorveTecWebSvc.ShellFeatureSearchRequest, ByRef ShellFeatureSearchReply As CustomEventManager.BBDorveTecWebSvc.ShellFeatureSearchReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.ShellFeatureSearchRequest1 = New CustomEventManager.BBDorveTecWebSvc.ShellFeatureSearchRequest1()
        inValue.ShellFeatureSearchRequest = ShellFeatureSearchRequest
        ' The overload issues one channel call; it does not combine or page several responses into
        ' one reply.
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.ShellFeatureSearchResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).ShellFeatureSearch(inValue)
        ShellFeatureSearchReply = retVal.ShellFeatureSearchReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' Contract form for ShellGetAllTasks. Any exception raised by the channel propagates unchanged
    ''' to whoever called either form.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function ShellGetAllTasks(ByVal request As CustomEventManager.BBDorveTecWebSvc.ShellGetAllTasksRequest1) As CustomEventManager.BBDorveTecWebSvc.ShellGetAllTasksResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.ShellGetAllTasks
        Return MyBase.Channel.ShellGetAllTasks(request)
    End Function
    
    ''' <summary>
    ''' The reply and the header come from the same ShellGetAllTasksResponse instance. The reply is
    ''' set even when the header reports a problem, so check the header before relying on the reply.
    ''' </summary>
    Public Function ShellGetAllTasks(ByVal ShellGetAllTasksRequest As CustomEventManager.BBDorveTecWebSvc.ShellGetAllTasksRequest, ByRef ShellGetAllTasksReply As CustomEventManager.BBDorveTecWebSvc.ShellGetAllTasksReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.ShellGetAllTasksRequest1 = New CustomEventManager.BBDorveTecWebSvc.ShellGetAllTasksRequest1()
        inValue.ShellGetAllTasksRequest = ShellGetAllTasksRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.ShellGetAllTasksResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).ShellGetAllTasks(inValue)
        ShellGetAllTasksReply = retVal.ShellGetAllTasksReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' Contract form for ShellGetBrandOptions; it passes the wrapper and the response through
    ''' without touching either.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function ShellGetBrandOptions(ByVal request As CustomEventManager.BBDorveTecWebSvc.ShellGetBrandOptionsRequest1) As CustomEventManager.BBDorveTecWebSvc.ShellGetBrandOptionsResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.ShellGetBrandOptions
        Return MyBase.Channel.ShellGetBrandOptions(request)
    End Function
    
    ''' <summary>
    ''' The request argument goes into the wrapper as is. A Nothing argument is not rejected here
    ''' and reaches the channel inside the wrapper.
    ''' </summary>
    Public Function ShellGetBrandOptions(ByVal ShellGetBrandOptionsRequest As CustomEventManager.BBDorveTecWebSvc.ShellGetBrandOptionsRequest, ByRef ShellGetBrandOptionsReply As CustomEventManager.BBDorveTecWebSvc.ShellGetBrandOptionsReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.ShellGetBrandOptionsRequest1 = New CustomEventManager.BBDorveTecWebSvc.ShellGetBrandOptionsRequest1()
        inValue.ShellGetBrandOptionsRequest = ShellGetBrandOptionsRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.ShellGetBrandOptionsResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).ShellGetBrandOptions(inValue)
        ShellGetBrandOptionsReply = retVal.ShellGetBrandOptionsReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' Contract form for ShellGetNavigation, which is also the target of the interface dispatch
    ''' used by the overload below.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function ShellGetNavigation(ByVal request As CustomEventManager.BBDorveTecWebSvc.ShellGetNavigationRequest1) As CustomEventManager.BBDorveTecWebSvc.ShellGetNavigationResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.ShellGetNavigation
        Return MyBase.Channel.ShellGetNavigation(request)
    End Function
    
    ''' <summary>
    ''' Each call creates its own wrapper, so concurrent calls on one client share only the channel,
    ''' not any request or response object built here.
    ''' </summary>
    Public Function ShellGetNavigation(ByVal ShellGetNavigationRequest As CustomEventManager.BBDorveTecWebSvc.ShellGetNavigationRequest, ByRef ShellGetNavigationReply As CustomEventManager.BBDorveTecWebSvc.ShellGetNavigationReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.ShellGetNavigationRequest1 = New CustomEventManager.BBDorveTecWebSvc.ShellGetNavigationRequest1()
        inValue.ShellGetNavigationRequest = ShellGetNavigationRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.ShellGetNavigationResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).ShellGetNavigation(inValue)
        ShellGetNavigationReply = retVal.ShellGetNavigationReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' Contract form for ShellGetQuickFindTasks.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function ShellGetQuickFindTasks(ByVal request As CustomEventManager.BBDorveTecWebSvc.ShellGetQuickFindTasksRequest1) As CustomEventManager.BBDorveTecWebSvc.ShellGetQuickFindTasksResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.ShellGetQuickFindTasks
        Return MyBase.Channel.ShellGetQuickFindTasks(request)
    End Function
    
    ''' <summary>
    ''' Trace: given a body q, this builds ShellGetQuickFindTasksRequest1 with q, receives
    ''' ShellGetQuickFindTasksResponse r, and sets the ByRef reply to r.ShellGetQuickFindTasksReply.
    ''' It then returns r.ResponseErrorHeader.
    ''' </summary>
    Public Function ShellGetQuickFindTasks(ByVal ShellGetQuickFindTasksRequest As CustomEventManager.BBDorveTecWebSvc.ShellGetQuickFindTasksRequest, ByRef ShellGetQuickFindTasksReply As CustomEventManager.BBDorveTecWebSvc.ShellGetQuickFindTasksReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.ShellGetQuickFindTasksRequest1 = New CustomEventManager.BBDorveTecWebSvc.ShellGetQuickFindTasksRequest1()
        inValue.ShellGetQuickFindTasksRequest = ShellGetQuickFindTasksRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.ShellGetQuickFindTasksResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).ShellGetQuickFindTasks(inValue)
        ShellGetQuickFindTasksReply = retVal.ShellGetQuickFindTasksReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' Contract form for ShellGetTask; the reply body stays inside ShellGetTaskResponse until the
    ''' overload below unpacks it.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function ShellGetTask(ByVal request As CustomEventManager.BBDorveTecWebSvc.ShellGetTaskRequest1) As CustomEventManager.BBDorveTecWebSvc.ShellGetTaskResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.ShellGetTask
        Return MyBase.Channel.ShellGetTask(request)
    End Function
    
    ''' <summary>
    ''' Repeated calls each send a freshly built wrapper. Nothing from an earlier ShellGetTask call
    ''' is reused or remembered.
    ''' </summary>
    Public Function ShellGetTask(ByVal ShellGetTaskRequest As CustomEventManager.BBDorveTecWebSvc.ShellGetTaskRequest, ByRef ShellGetTaskReply As CustomEventManager.BBDorveTecWebSvc.ShellGetTaskReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.ShellGetTaskRequest1 = New CustomEventManager.BBDorveTecWebSvc.ShellGetTaskRequest1()
        inValue.ShellGetTaskRequest = ShellGetTaskRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.ShellGetTaskResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).ShellGetTask(inValue)
        ShellGetTaskReply = retVal.ShellGetTaskReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' Contract form for ShellGetTaskStatus.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function ShellGetTaskStatus(ByVal request As CustomEventManager.BBDorveTecWebSvc.ShellGetTaskStatusRequest1) As CustomEventManager.BBDorveTecWebSvc.ShellGetTaskStatusResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.ShellGetTaskStatus
        Return MyBase.Channel.ShellGetTaskStatus(request)
    End Function
    
    ''' <summary>
    ''' Each call is one separate round trip, and the returned header describes only that call's
    ''' response.
    ''' </summary>
    Public Function ShellGetTaskStatus(ByVal ShellGetTaskStatusRequest As CustomEventManager.BBDorveTecWebSvc.ShellGetTaskStatusRequest, ByRef ShellGetTaskStatusReply As CustomEventManager.BBDorveTecWebSvc.ShellGetTaskStatusReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.ShellGetTaskStatusRequest1 = New CustomEventManager.BBDorveTecWebSvc.ShellGetTaskStatusRequest1()
        inValue.ShellGetTaskStatusRequest = ShellGetTaskStatusRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.ShellGetTaskStatusResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).ShellGetTaskStatus(inValue)
        ShellGetTaskStatusReply = retVal.ShellGetTaskStatusReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' Both methods share the name ShellGetTaskWizard. VB picks this one for a
    ''' ShellGetTaskWizardRequest1 argument and the public one for a ShellGetTaskWizardRequest plus
    ''' a ByRef reply, so the two parameter types must stay distinct.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function ShellGetTaskWizard(ByVal request As CustomEventManager.BBDorveTecWebSvc.ShellGetTaskWizardRequest1) As CustomEventManager.BBDorveTecWebSvc.ShellGetTaskWizardResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.ShellGetTaskWizard
        Return MyBase.Channel.ShellGetTaskWizard(request)
    End Function
    
    ''' <summary>
    ''' The header, not the reply, is the return value, so an expression such as h =
    ''' ShellGetTaskWizard(req, reply) yields the error information while reply is filled through
    ''' the argument.
    ''' </summary>
    Public Function ShellGetTaskWizard(ByVal ShellGetTaskWizardRequest As CustomEventManager.BBDorveTecWebSvc.ShellGetTaskWizardRequest, ByRef ShellGetTaskWizardReply As CustomEventManager.BBDorveTecWebSvc.ShellGetTaskWizardReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.ShellGetTaskWizardRequest1 = New CustomEventManager.BBDorveTecWebSvc.ShellGetTaskWizardRequest1()
        inValue.ShellGetTaskWizardRequest = ShellGetTaskWizardRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.ShellGetTaskWizardResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).ShellGetTaskWizard(inValue)
        ShellGetTaskWizardReply = retVal.ShellGetTaskWizardReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' Contract method for ShellGetUIWidget. Code that holds this client typed as
    ''' DorveTecWebServiceSoap calls this method directly and never passes through the public
    ''' overload below.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function ShellGetUIWidget(ByVal request As CustomEventManager.BBDorveTecWebSvc.ShellGetUIWidgetRequest1) As CustomEventManager.BBDorveTecWebSvc.ShellGetUIWidgetResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.ShellGetUIWidget
        Return MyBase.Channel.ShellGetUIWidget(request)
    End Function
    
    ''' <summary>
    ''' The wrapper member and the response member both repeat the operation name
    ''' (ShellGetUIWidgetRequest, ShellGetUIWidgetReply). Adding another operation in this style
    ''' means changing all these names together.
    ''' </summary>
    Public Function ShellGetUIWidget(ByVal ShellGetUIWidgetRequest As CustomEventManager.BBDorveTecWebSvc.ShellGetUIWidgetRequest, ByRef ShellGetUIWidgetReply As CustomEventManager.BBDorveTecWebSvc.ShellGetUIWidgetReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.ShellGetUIWidgetRequest1 = New CustomEventManager.BBDorveTecWebSvc.ShellGetUIWidgetRequest1()
        inValue.ShellGetUIWidgetRequest = ShellGetUIWidgetRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.ShellGetUIWidgetResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).ShellGetUIWidget(inValue)
        ShellGetUIWidgetReply = retVal.ShellGetUIWidgetReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' EditorBrowsable Advanced only hides this form from IntelliSense; it remains callable from
    ''' any code that can see the class.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function ShellGetUserAvailableUIWidgets(ByVal request As CustomEventManager.BBDorveTecWebSvc.ShellGetUserAvailableUIWidgetsRequest1) As CustomEventManager.BBDorveTecWebSvc.ShellGetUserAvailableUIWidgetsResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.ShellGetUserAvailableUIWidgets
        Return MyBase.Channel.ShellGetUserAvailableUIWidgets(request)
    End Function
    
    ''' <summary>
    ''' No field of the argument is inspected, so an empty or Nothing
    ''' ShellGetUserAvailableUIWidgetsRequest still produces a request. Any check on it happens
    ''' beyond this method.
    ''' </summary>
    Public Function ShellGetUserAvailableUIWidgets(ByVal ShellGetUserAvailableUIWidgetsRequest As CustomEventManager.BBDorveTecWebSvc.ShellGetUserAvailableUIWidgetsRequest, ByRef ShellGetUserAvailableUIWidgetsReply As CustomEventManager.BBDorveTecWebSvc.ShellGetUserAvailableUIWidgetsReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.ShellGetUserAvailableUIWidgetsRequest1 = New CustomEventManager.BBDorveTecWebSvc.ShellGetUserAvailableUIWidgetsRequest1()
        inValue.ShellGetUserAvailableUIWidgetsRequest = ShellGetUserAvailableUIWidgetsRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.ShellGetUserAvailableUIWidgetsResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).ShellGetUserAvailableUIWidgets(inValue)
        ShellGetUserAvailableUIWidgetsReply = retVal.ShellGetUserAvailableUIWidgetsReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' Contract form for SmartFieldInformation.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function SmartFieldInformation(ByVal request As CustomEventManager.BBDorveTecWebSvc.SmartFieldInformationRequest1) As CustomEventManager.BBDorveTecWebSvc.SmartFieldInformationResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.SmartFieldInformation
        Return MyBase.Channel.SmartFieldInformation(request)
    End Function
    
    ''' <summary>
    ''' Trace: given a body s, this sends a SmartFieldInformationRequest1 holding s, sets the ByRef
    ''' reply from the response's SmartFieldInformationReply, and returns its ResponseErrorHeader.
    ''' </summary>
    Public Function SmartFieldInformation(ByVal SmartFieldInformationRequest As CustomEventManager.BBDorveTecWebSvc.SmartFieldInformationRequest, ByRef SmartFieldInformationReply As CustomEventManager.BBDorveTecWebSvc.SmartFieldInformationReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.SmartFieldInformationRequest1 = New CustomEventManager.BBDorveTecWebSvc.SmartFieldInformationRequest1()
        inValue.SmartFieldInformationRequest = SmartFieldInformationRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.SmartFieldInformationResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).SmartFieldInformation(inValue)
        SmartFieldInformationReply = retVal.SmartFieldInformationReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' Contract form for SmartFieldList; the list, whatever it holds, comes back inside
    ''' SmartFieldListResponse unaltered.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function SmartFieldList(ByVal request As CustomEventManager.BBDorveTecWebSvc.SmartFieldListRequest1) As CustomEventManager.BBDorveTecWebSvc.SmartFieldListResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.SmartFieldList
        Return MyBase.Channel.SmartFieldList(request)
    End Function
    
    ''' <summary>
    ''' The reply is handed to the caller exactly as deserialized; this method neither filters nor
    ''' sorts anything inside it.
    ''' </summary>
    Public Function SmartFieldList(ByVal SmartFieldListRequest As CustomEventManager.BBDorveTecWebSvc.SmartFieldListRequest, ByRef SmartFieldListReply As CustomEventManager.BBDorveTecWebSvc.SmartFieldListReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.SmartFieldListRequest1 = New CustomEventManager.BBDorveTecWebSvc.SmartFieldListRequest1()
        inValue.SmartFieldListRequest = SmartFieldListRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.SmartFieldListResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).SmartFieldList(inValue)
        SmartFieldListReply = retVal.SmartFieldListReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' Contract form for SmartFieldParametersLoad.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function SmartFieldParametersLoad(ByVal request As CustomEventManager.BBDorveTecWebSvc.SmartFieldParametersLoadRequest1) As CustomEventManager.BBDorveTecWebSvc.SmartFieldParametersLoadResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.SmartFieldParametersLoad
        Return MyBase.Channel.SmartFieldParametersLoad(request)
    End Function
    
    ''' <summary>
    ''' The whole SmartFieldParametersLoadReply object is passed out ByRef. Individual values inside
    ''' it are left for the caller to read.
    ''' </summary>
    Public Function SmartFieldParametersLoad(ByVal SmartFieldParametersLoadRequest As CustomEventManager.BBDorveTecWebSvc.SmartFieldParametersLoadRequest, ByRef SmartFieldParametersLoadReply As CustomEventManager.BBDorveTecWebSvc.SmartFieldParametersLoadReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.SmartFieldParametersLoadRequest1 = New CustomEventManager.BBDorveTecWebSvc.SmartFieldParametersLoadRequest1()
        inValue.SmartFieldParametersLoadRequest = SmartFieldParametersLoadRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.SmartFieldParametersLoadResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).SmartFieldParametersLoad(inValue)
        SmartFieldParametersLoadReply = retVal.SmartFieldParametersLoadReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' Contract form for SmartFieldSupportsWebUI.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function SmartFieldSupportsWebUI(ByVal request As CustomEventManager.BBDorveTecWebSvc.SmartFieldSupportsWebUIRequest1) As CustomEventManager.BBDorveTecWebSvc.SmartFieldSupportsWebUIResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.SmartFieldSupportsWebUI
        Return MyBase.Channel.SmartFieldSupportsWebUI(request)
    End Function
    
    ''' <summary>
    ''' The reply object is handed back as is, and this method does not interpret anything inside
    ''' it.
    ''' </summary>
    Public Function SmartFieldSupportsWebUI(ByVal SmartFieldSupportsWebUIRequest As CustomEventManager.BBDorveTecWebSvc.SmartFieldSupportsWebUIRequest, ByRef SmartFieldSupportsWebUIReply As CustomEventManager.BBDorveTecWebSvc.SmartFieldSupportsWebUIReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.SmartFieldSupportsWebUIRequest1 = New CustomEventManager.BBDorveTecWebSvc.SmartFieldSupportsWebUIRequest1()
        inValue.SmartFieldSupportsWebUIRequest = SmartFieldSupportsWebUIRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.SmartFieldSupportsWebUIResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).SmartFieldSupportsWebUI(inValue)
        SmartFieldSupportsWebUIReply = retVal.SmartFieldSupportsWebUIReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' Contract form for SmartQueryGetList.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function SmartQueryGetList(ByVal request As CustomEventManager.BBDorveTecWebSvc.SmartQueryGetListRequest1) As CustomEventManager.BBDorveTecWebSvc.SmartQueryGetListResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.SmartQueryGetList
        Return MyBase.Channel.SmartQueryGetList(request)
    End Function
    
    ''' <summary>
    ''' Only the reply member and the header are read from SmartQueryGetListResponse. Any other
    ''' member that type may carry is dropped by this overload.
    ''' </summary>
    Public Function SmartQueryGetList(ByVal SmartQueryGetListRequest As CustomEventManager.BBDorveTecWebSvc.SmartQueryGetListRequest, ByRef SmartQueryGetListReply As CustomEventManager.BBDorveTecWebSvc.SmartQueryGetListReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.SmartQueryGetListRequest1 = New CustomEventManager.BBDorveTecWebSvc.SmartQueryGetListRequest1()
        inValue.SmartQueryGetListRequest = SmartQueryGetListRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.SmartQueryGetListResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).SmartQueryGetList(inValue)
        SmartQueryGetListReply = retVal.SmartQueryGetListReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' Contract form for SmartQueryGetMetaData; compare SmartQueryInstanceGetMetaData further down,
    ''' which uses its own request and response types.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function SmartQueryGetMetaData(ByVal request As CustomEventManager.BBDorveTecWebSvc.SmartQueryGetMetaDataRequest1) As CustomEventManager.BBDorveTecWebSvc.SmartQueryGetMetaDataResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.SmartQueryGetMetaData
        Return MyBase.Channel.SmartQueryGetMetaData(request)
    End Function
    
    ''' <summary>
    ''' The request body is placed into SmartQueryGetMetaDataRequest1 unchanged, and the reply and
    ''' header are unpacked from the one response.
    ''' </summary>
    Public Function SmartQueryGetMetaData(ByVal SmartQueryGetMetaDataRequest As CustomEventManager.BBDorveTecWebSvc.SmartQueryGetMetaDataRequest, ByRef SmartQueryGetMetaDataReply As CustomEventManager.BBDorveTecWebSvc.SmartQueryGetMetaDataReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.SmartQueryGetMetaDataRequest1 = New CustomEventManager.BBDorveTecWebSvc.SmartQueryGetMetaDataRequest1()
        inValue.SmartQueryGetMetaDataRequest = SmartQueryGetMetaDataRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.SmartQueryGetMetaDataResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).SmartQueryGetMetaData(inValue)
        SmartQueryGetMetaDataReply = retVal.SmartQueryGetMetaDataReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' Contract form for SmartQueryInstanceDelete. A call through this method sends the request
    ''' once, and a repeat call sends it again.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function SmartQueryInstanceDelete(ByVal request As CustomEventManager.BBDorveTecWebSvc.SmartQueryInstanceDeleteRequest1) As CustomEventManager.BBDorveTecWebSvc.SmartQueryInstanceDeleteResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.SmartQueryInstanceDelete
        Return MyBase.Channel.SmartQueryInstanceDelete(request)
    End Function
    
    ''' <summary>
    ''' The header returned here is the only error information this method passes back. An exception
    ''' from the channel leaves SmartQueryInstanceDeleteReply at its prior value.
    ''' </summary>
    Public Function SmartQueryInstanceDelete(ByVal SmartQueryInstanceDeleteRequest As CustomEventManager.BBDorveTecWebSvc.SmartQueryInstanceDeleteRequest, ByRef SmartQueryInstanceDeleteReply As CustomEventManager.BBDorveTecWebSvc.SmartQueryInstanceDeleteReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.SmartQueryInstanceDeleteRequest1 = New CustomEventManager.BBDorveTecWebSvc.SmartQueryInstanceDeleteRequest1()
        inValue.SmartQueryInstanceDeleteRequest = SmartQueryInstanceDeleteRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.SmartQueryInstanceDeleteResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).SmartQueryInstanceDelete(inValue)
        SmartQueryInstanceDeleteReply = retVal.SmartQueryInstanceDeleteReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' Contract form for SmartQueryInstanceGetIDByName.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function SmartQueryInstanceGetIDByName(ByVal request As CustomEventManager.BBDorveTecWebSvc.SmartQueryInstanceGetIDByNameRequest1) As CustomEventManager.BBDorveTecWebSvc.SmartQueryInstanceGetIDByNameResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.SmartQueryInstanceGetIDByName
        Return MyBase.Channel.SmartQueryInstanceGetIDByName(request)
    End Function
    
    ''' <summary>
    ''' The reply is returned ByRef exactly as received. The lookup itself happens entirely on the
    ''' far side of the channel, with nothing computed locally.
    ''' </summary>
    Public Function SmartQueryInstanceGetIDByName(ByVal SmartQueryInstanceGetIDByNameRequest As CustomEventManager.BBDorveTecWebSvc.SmartQueryInstanceGetIDByNameRequest, ByRef SmartQueryInstanceGetIDByNameReply As CustomEventManager.BBDorveTecWebSvc.SmartQueryInstanceGetIDByNameReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.SmartQueryInstanceGetIDByNameRequest1 = New CustomEventManager.BBDorveTecWebSvc.SmartQueryInstanceGetIDByNameRequest1()
        inValue.SmartQueryInstanceGetIDByNameRequest = SmartQueryInstanceGetIDByNameRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.SmartQueryInstanceGetIDByNameResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).SmartQueryInstanceGetIDByName(inValue)
        SmartQueryInstanceGetIDByNameReply = retVal.SmartQueryInstanceGetIDByNameReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' Contract form for SmartQueryInstanceGetMetaData.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function SmartQueryInstanceGetMetaData(ByVal request As CustomEventManager.BBDorveTecWebSvc.SmartQueryInstanceGetMetaDataRequest1) As CustomEventManager.BBDorveTecWebSvc.SmartQueryInstanceGetMetaDataResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.SmartQueryInstanceGetMetaData
        Return MyBase.Channel.SmartQueryInstanceGetMetaData(request)
    End Function
    
    ''' <summary>
    ''' Same unpacking as the other overloads: the wrapper is built, sent through the interface,
    ''' then split into SmartQueryInstanceGetMetaDataReply and the header.
    ''' </summary>
    Public Function SmartQueryInstanceGetMetaData(ByVal SmartQueryInstanceGetMetaDataRequest As CustomEventManager.BBDorveTecWebSvc.SmartQueryInstanceGetMetaDataRequest, ByRef SmartQueryInstanceGetMetaDataReply As CustomEventManager.BBDorveTecWebSvc.SmartQueryInstanceGetMetaDataReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.SmartQueryInstanceGetMetaDataRequest1 = New CustomEventManager.BBDorveTecWebSvc.SmartQueryInstanceGetMetaDataRequest1()
        inValue.SmartQueryInstanceGetMetaDataRequest = SmartQueryInstanceGetMetaDataRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.SmartQueryInstanceGetMetaDataResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).SmartQueryInstanceGetMetaData(inValue)
        SmartQueryInstanceGetMetaDataReply = retVal.SmartQueryInstanceGetMetaDataReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' Contract form for SmartQueryInstanceSave.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function SmartQueryInstanceSave(ByVal request As CustomEventManager.BBDorveTecWebSvc.SmartQueryInstanceSaveRequest1) As CustomEventManager.BBDorveTecWebSvc.SmartQueryInstanceSaveResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.SmartQueryInstanceSave
        Return MyBase.Channel.SmartQueryInstanceSave(request)
    End Function
    
    ''' <summary>
    ''' Whatever SmartQueryInstanceSaveReply contains is passed out unchanged, and the caller's
    ''' request object is not modified by this method.
    ''' </summary>
    Public Function SmartQueryInstanceSave(ByVal SmartQueryInstanceSaveRequest As CustomEventManager.BBDorveTecWebSvc.SmartQueryInstanceSaveRequest, ByRef SmartQueryInstanceSaveReply As CustomEventManager.BBDorveTecWebSvc.SmartQueryInstanceSaveReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.SmartQueryInstanceSaveRequest1 = New CustomEventManager.BBDorveTecWebSvc.SmartQueryInstanceSaveRequest1()
        inValue.SmartQueryInstanceSaveRequest = SmartQueryInstanceSaveRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.SmartQueryInstanceSaveResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).SmartQueryInstanceSave(inValue)
        SmartQueryInstanceSaveReply = retVal.SmartQueryInstanceSaveReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' Contract form for SmartQueryInstanceUserGranted.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function SmartQueryInstanceUserGranted(ByVal request As CustomEventManager.BBDorveTecWebSvc.SmartQueryInstanceUserGrantedRequest1) As CustomEventManager.BBDorveTecWebSvc.SmartQueryInstanceUserGrantedResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.SmartQueryInstanceUserGranted
        Return MyBase.Channel.SmartQueryInstanceUserGranted(request)
    End Function
    
    ''' <summary>
    ''' The outcome is carried only in the reply body and the header; this method adds no local
    ''' check of its own.
    ''' </summary>
    Public Function SmartQueryInstanceUserGranted(ByVal SmartQueryInstanceUserGrantedRequest As CustomEventManager.BBDorveTecWebSvc.SmartQueryInstanceUserGrantedRequest, ByRef SmartQueryInstanceUserGrantedReply As CustomEventManager.BBDorveTecWebSvc.SmartQueryInstanceUserGrantedReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.SmartQueryInstanceUserGrantedRequest1 = New CustomEventManager.BBDorveTecWebSvc.SmartQueryInstanceUserGrantedRequest1()
        inValue.SmartQueryInstanceUserGrantedRequest = SmartQueryInstanceUserGrantedRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.SmartQueryInstanceUserGrantedResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).SmartQueryInstanceUserGranted(inValue)
        SmartQueryInstanceUserGrantedReply = retVal.SmartQueryInstanceUserGrantedReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' Contract form for SmartQueryRefreshStaticIDSet.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function SmartQueryRefreshStaticIDSet(ByVal request As CustomEventManager.BBDorveTecWebSvc.SmartQueryRefreshStaticIDSetRequest1) As CustomEventManager.BBDorveTecWebSvc.SmartQueryRefreshStaticIDSetResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.SmartQueryRefreshStaticIDSet
        Return MyBase.Channel.SmartQueryRefreshStaticIDSet(request)
    End Function
    
    ''' <summary>
    ''' Sends the wrapped request once and passes back the reply and header. Nothing here waits on
    ''' or polls for later results.
    ''' </summary>
    Public Function SmartQueryRefreshStaticIDSet(ByVal SmartQueryRefreshStaticIDSetRequest As CustomEventManager.BBDorveTecWebSvc.SmartQueryRefreshStaticIDSetRequest, ByRef SmartQueryRefreshStaticIDSetReply As CustomEventManager.BBDorveTecWebSvc.SmartQueryRefreshStaticIDSetReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.SmartQueryRefreshStaticIDSetRequest1 = New CustomEventManager.BBDorveTecWebSvc.SmartQueryRefreshStaticIDSetRequest1()
        inValue.SmartQueryRefreshStaticIDSetRequest = SmartQueryRefreshStaticIDSetRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.SmartQueryRefreshStaticIDSetResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).SmartQueryRefreshStaticIDSet(inValue)
        SmartQueryRefreshStaticIDSetReply = retVal.SmartQueryRefreshStaticIDSetReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' Contract form for SmartQuerySupportsWebUI, parallel to SmartFieldSupportsWebUI above but
    ''' with its own request and reply types.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function SmartQuerySupportsWebUI(ByVal request As CustomEventManager.BBDorveTecWebSvc.SmartQuerySupportsWebUIRequest1) As CustomEventManager.BBDorveTecWebSvc.SmartQuerySupportsWebUIResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.SmartQuerySupportsWebUI
        Return MyBase.Channel.SmartQuerySupportsWebUI(request)
    End Function
    
    ''' <summary>
    ''' The reply is set from the response before the header is returned, matching the order used by
    ''' every other ByRef overload here.
    ''' </summary>
    Public Function SmartQuerySupportsWebUI(ByVal SmartQuerySupportsWebUIRequest As CustomEventManager.BBDorveTecWebSvc.SmartQuerySupportsWebUIRequest, ByRef SmartQuerySupportsWebUIReply As CustomEventManager.BBDorveTecWebSvc.SmartQuerySupportsWebUIReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.SmartQuerySupportsWebUIRequest1 = New CustomEventManager.BBDorveTecWebSvc.SmartQuerySupportsWebUIRequest1()
        inValue.SmartQuerySupportsWebUIRequest = SmartQuerySupportsWebUIRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.SmartQuerySupportsWebUIResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).SmartQuerySupportsWebUI(inValue)
        SmartQuerySupportsWebUIReply = retVal.SmartQuerySupportsWebUIReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' Contract form for BatchSettingsGet.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function BatchSettingsGet(ByVal request As CustomEventManager.BBDorveTecWebSvc.BatchSettingsGetRequest1) As CustomEventManager.BBDorveTecWebSvc.BatchSettingsGetResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.BatchSettingsGet
        Return MyBase.Channel.BatchSettingsGet(request)
    End Function
    
    ''' <summary>
    ''' The settings come back inside BatchSettingsGetReply as one object through the ByRef
    ''' argument, with no merging with any local values.
    ''' </summary>
    Public Function BatchSettingsGet(ByVal BatchSettingsGetRequest As CustomEventManager.BBDorveTecWebSvc.BatchSettingsGetRequest, ByRef BatchSettingsGetReply As CustomEventManager.BBDorveTecWebSvc.BatchSettingsGetReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.BatchSettingsGetRequest1 = New CustomEventManager.BBDorveTecWebSvc.BatchSettingsGetRequest1()
        inValue.BatchSettingsGetRequest = BatchSettingsGetRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.BatchSettingsGetResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).BatchSettingsGet(inValue)
        BatchSettingsGetReply = retVal.BatchSettingsGetReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' Contract form for BatchSettingsSave.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function BatchSettingsSave(ByVal request As CustomEventManager.BBDorveTecWebSvc.BatchSettingsSaveRequest1) As CustomEventManager.BBDorveTecWebSvc.BatchSettingsSaveResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.BatchSettingsSave
        Return MyBase.Channel.BatchSettingsSave(request)
    End Function
    
    ''' <summary>
    ''' The caller's BatchSettingsSaveRequest is wrapped and sent once. The returned header is the
    ''' place to look for the result, alongside BatchSettingsSaveReply.
    ''' </summary>
    Public Function BatchSettingsSave(ByVal BatchSettingsSaveRequest As CustomEventManager.BBDorveTecWebSvc.BatchSettingsSaveRequest, ByRef BatchSettingsSaveReply As CustomEventManager.BBDorveTecWebSvc.BatchSettingsSaveReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.BatchSettingsSaveRequest1 = New CustomEventManager.BBDorveTecWebSvc.BatchSettingsSaveRequest1()
        inValue.BatchSettingsSaveRequest = BatchSettingsSaveRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.BatchSettingsSaveResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).BatchSettingsSave(inValue)
        BatchSettingsSaveReply = retVal.BatchSettingsSaveReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' ShellSettingsGet appears here only in its contract form. A caller sets
    ''' ShellSettingsGetRequest1 itself and reads the reply and header from the returned
    ''' ShellSettingsGetResponse.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function ShellSettingsGet(ByVal request As CustomEventManager.BBDorveTecWebSvc.ShellSettingsGetRequest1) As CustomEventManager.BBDorveTecWebSvc.ShellSettingsGetResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.ShellSettingsGet
        ' Passes the wrapper straight to the channel and returns the response wrapper unchanged.
        Return MyBase.Channel.ShellSettingsGet(request)
    End Function
    
End Class

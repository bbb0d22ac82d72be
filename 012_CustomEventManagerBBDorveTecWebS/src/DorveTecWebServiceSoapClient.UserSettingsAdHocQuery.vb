' Exposes the operations of the DorveTecWebServiceSoap contract (shell and user settings,
' favorites, page history, ad hoc queries) to callers as a WCF client built on ClientBase. Most
' operations come as a pair: an editor-hidden overload that implements the contract member and
' hands the wrapper message straight to the base channel, and a public overload that takes the
' bare request, wraps it, calls the contract member through the interface, and splits the response
' into an out-argument reply and a returned error header. Control runs from the caller to the
' convenience overload, through interface dispatch, to the channel. The only state the methods
' share is the ClientBase channel, since every call builds its own wrapper.
Option Strict On
Option Explicit On



Partial Public Class DorveTecWebServiceSoapClient
    Inherits System.ServiceModel.ClientBase(Of CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap)
    Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap
    
    ''' <summary>
    ''' Convenience form of ShellSettingsGet: the caller passes only the inner request, gets the
    ''' reply back through the ByRef argument, and receives the ResponseErrorHeader from the same
    ''' response as the return value. OutAttribute makes languages such as C# treat that argument as
    ''' out, so callers need not initialise it first.
    ''' </summary>
    Public Function ShellSettingsGet(ByVal ShellSettingsGetRequest As CustomEventManager.BBDorveTecWebSvc.ShellSettingsGetRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef ShellSettingsGetReply As CustomEventManager.BBDorveTecWebSvc.ShellSettingsGetReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        ' A new wrapper is built on every call, so repeated or concurrent calls never share a
        ' message object; the contract member takes this wrapper, not the bare request.
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.ShellSettingsGetRequest1 = New CustomEventManager.BBDorveTecWebSvc.ShellSettingsGetRequest1()
        ' Only this one wrapper member is set, and the value is not checked here, so a Nothing
        ' request is wrapped as Nothing.
        inValue.ShellSettingsGetRequest = ShellSettingsGetRequest
        ' Casting Me to the contract interface routes the call through interface dispatch to
        ' whichever method implements ShellSettingsGet for this class; with Option Strict On that
        ' conversion has to be written out with CType.
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.ShellSettingsGetResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).ShellSettingsGet(inValue)
        ' The out argument is assigned only after the service call has returned; if the channel
        ' throws (timeout, fault or communication failure), the exception leaves the method before
        ' this line and the caller's variable keeps its old value.
        ShellSettingsGetReply = retVal.ShellSettingsGetReply
        ' The header is returned as received without being inspected, so judging success or
        ' failure from it is left to the caller.
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' EditorBrowsableState.Advanced hides this wrapper-message overload from IntelliSense in
    ''' editors that honour the setting, which steers callers to the simpler overload below; it
    ''' stays public and callable.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function ShellSettingsSave(ByVal request As CustomEventManager.BBDorveTecWebSvc.ShellSettingsSaveRequest1) As CustomEventManager.BBDorveTecWebSvc.ShellSettingsSaveResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.ShellSettingsSave
        ' MyBase.Channel is the proxy ClientBase creates for the contract; the first call through
        ' it opens the client if the caller has not, and once the client is closed, aborted or
        ' faulted the call throws instead of sending. The response object is handed back
        ' untouched.
        Return MyBase.Channel.ShellSettingsSave(request)
    End Function
    
    ''' <summary>
    ''' Worked path for ShellSettingsSave: a ShellSettingsSaveRequest is wrapped in a
    ''' ShellSettingsSaveRequest1, the interface call lands in the Advanced overload above, which
    ''' sends it on MyBase.Channel, and the ShellSettingsSaveResponse that comes back is split into
    ''' the out reply and the returned header.
    ''' </summary>
    Public Function ShellSettingsSave(ByVal ShellSettingsSaveRequest As CustomEventManager.BBDorveTecWebSvc.ShellSettingsSaveRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef ShellSettingsSaveReply As CustomEventManager.BBDorveTecWebSvc.ShellSettingsSaveReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.ShellSettingsSaveRequest1 = New CustomEventManager.BBDorveTecWebSvc.ShellSettingsSaveRequest1()
        inValue.ShellSettingsSaveRequest = ShellSettingsSaveRequest
        ' Going through the interface instead of calling MyBase.Channel directly keeps a single
        ' send path per operation, so a change made to the implementing overload also reaches this
        ' one.
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.ShellSettingsSaveResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).ShellSettingsSave(inValue)
        ShellSettingsSaveReply = retVal.ShellSettingsSaveReply
        ' Reply and header are read from the same response object, so the pair the caller sees
        ' always comes from the same round trip.
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' UserDataFormSettingsGet contract member; it passes the UserDataFormSettingsGetRequest1
    ''' wrapper through as is, so callers that build the wrapper themselves read both reply and
    ''' header from the returned response.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function UserDataFormSettingsGet(ByVal request As CustomEventManager.BBDorveTecWebSvc.UserDataFormSettingsGetRequest1) As CustomEventManager.BBDorveTecWebSvc.UserDataFormSettingsGetResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.UserDataFormSettingsGet
        ' Nothing is wrapped or unwrapped at this level, and any exception from the channel
        ' reaches the caller unchanged.
        Return MyBase.Channel.UserDataFormSettingsGet(request)
    End Function
    
    ''' <summary>
    ''' UserDataFormSettingsGet for a bare request: it goes into the wrapper's
    ''' UserDataFormSettingsGetRequest member, and the response's UserDataFormSettingsGetReply comes
    ''' back through the out argument.
    ''' </summary>
    Public Function UserDataFormSettingsGet(ByVal UserDataFormSettingsGetRequest As CustomEventManager.BBDorveTecWebSvc.UserDataFormSettingsGetRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef UserDataFormSettingsGetReply As CustomEventManager.BBDorveTecWebSvc.UserDataFormSettingsGetReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.UserDataFormSettingsGetRequest1 = New CustomEventManager.BBDorveTecWebSvc.UserDataFormSettingsGetRequest1()
        inValue.UserDataFormSettingsGetRequest = UserDataFormSettingsGetRequest
        ' The call blocks until the service answers or the binding's timeout ends it; nothing in
        ' this method runs asynchronously.
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.UserDataFormSettingsGetResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).UserDataFormSettingsGet(inValue)
        UserDataFormSettingsGetReply = retVal.UserDataFormSettingsGetReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' This overload carries Implements, so interface dispatch reaches it; the same-named
    ''' convenience overload has no Implements clause, and overload resolution tells the two apart
    ''' by their parameter count and types.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function UserDataFormSettingsUpdate(ByVal request As CustomEventManager.BBDorveTecWebSvc.UserDataFormSettingsUpdateRequest1) As CustomEventManager.BBDorveTecWebSvc.UserDataFormSettingsUpdateResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.UserDataFormSettingsUpdate
        Return MyBase.Channel.UserDataFormSettingsUpdate(request)
    End Function
    
    ''' <summary>
    ''' UserDataFormSettingsUpdate convenience overload; an update goes through the same wrap,
    ''' dispatch and unwrap steps as a get, and its outcome comes back only through the reply and
    ''' the header, with no separate success value.
    ''' </summary>
    Public Function UserDataFormSettingsUpdate(ByVal UserDataFormSettingsUpdateRequest As CustomEventManager.BBDorveTecWebSvc.UserDataFormSettingsUpdateRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef UserDataFormSettingsUpdateReply As CustomEventManager.BBDorveTecWebSvc.UserDataFormSettingsUpdateReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.UserDataFormSettingsUpdateRequest1 = New CustomEventManager.BBDorveTecWebSvc.UserDataFormSettingsUpdateRequest1()
        inValue.UserDataFormSettingsUpdateRequest = UserDataFormSettingsUpdateRequest
        ' The response type here is UserDataFormSettingsUpdateResponse, and its reply and header
        ' are the only members read back from it.
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.UserDataFormSettingsUpdateResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).UserDataFormSettingsUpdate(inValue)
        UserDataFormSettingsUpdateReply = retVal.UserDataFormSettingsUpdateReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' UserDataListSettingsGet contract member; in Visual Basic the Implements clause, not the
    ''' method name, binds it to the interface, so renaming the method alone would not break the
    ''' binding, but changing its signature would.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function UserDataListSettingsGet(ByVal request As CustomEventManager.BBDorveTecWebSvc.UserDataListSettingsGetRequest1) As CustomEventManager.BBDorveTecWebSvc.UserDataListSettingsGetResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.UserDataListSettingsGet
        Return MyBase.Channel.UserDataListSettingsGet(request)
    End Function
    
    ''' <summary>
    ''' Trace for UserDataListSettingsGet: with request r, inValue.UserDataListSettingsGetRequest
    ''' becomes r, the interface call returns a UserDataListSettingsGetResponse, its
    ''' UserDataListSettingsGetReply fills the out argument and its ResponseErrorHeader is returned.
    ''' </summary>
    Public Function UserDataListSettingsGet(ByVal UserDataListSettingsGetRequest As CustomEventManager.BBDorveTecWebSvc.UserDataListSettingsGetRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef UserDataListSettingsGetReply As CustomEventManager.BBDorveTecWebSvc.UserDataListSettingsGetReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.UserDataListSettingsGetRequest1 = New CustomEventManager.BBDorveTecWebSvc.UserDataListSettingsGetRequest1()
        inValue.UserDataListSettingsGetRequest = UserDataListSettingsGetRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.UserDataListSettingsGetResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).UserDataListSettingsGet(inValue)
        UserDataListSettingsGetReply = retVal.UserDataListSettingsGetReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' UserFavoritesGet contract member; it returns the whole UserFavoritesGetResponse and leaves
    ''' reading the reply and header to the caller.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function UserFavoritesGet(ByVal request As CustomEventManager.BBDorveTecWebSvc.UserFavoritesGetRequest1) As CustomEventManager.BBDorveTecWebSvc.UserFavoritesGetResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.UserFavoritesGet
        Return MyBase.Channel.UserFavoritesGet(request)
    End Function
    
    ''' <summary>
    ''' UserFavoritesGet for callers holding a bare UserFavoritesGetRequest; the out reply is only
    ''' set when the method returns normally.
    ''' </summary>
    Public Function UserFavoritesGet(ByVal UserFavoritesGetRequest As CustomEventManager.BBDorveTecWebSvc.UserFavoritesGetRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef UserFavoritesGetReply As CustomEventManager.BBDorveTecWebSvc.UserFavoritesGetReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.UserFavoritesGetRequest1 = New CustomEventManager.BBDorveTecWebSvc.UserFavoritesGetRequest1()
        inValue.UserFavoritesGetRequest = UserFavoritesGetRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.UserFavoritesGetResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).UserFavoritesGet(inValue)
        UserFavoritesGetReply = retVal.UserFavoritesGetReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' UserFavoritesSave contract member; it forwards at once, so the request is neither checked
    ''' nor changed on the client side.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function UserFavoritesSave(ByVal request As CustomEventManager.BBDorveTecWebSvc.UserFavoritesSaveRequest1) As CustomEventManager.BBDorveTecWebSvc.UserFavoritesSaveResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.UserFavoritesSave
        Return MyBase.Channel.UserFavoritesSave(request)
    End Function
    
    ''' <summary>
    ''' UserFavoritesSave convenience overload; since the reply is an out argument and the header is
    ''' the return value, a caller can test the header inline and still have the reply.
    ''' </summary>
    Public Function UserFavoritesSave(ByVal UserFavoritesSaveRequest As CustomEventManager.BBDorveTecWebSvc.UserFavoritesSaveRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef UserFavoritesSaveReply As CustomEventManager.BBDorveTecWebSvc.UserFavoritesSaveReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.UserFavoritesSaveRequest1 = New CustomEventManager.BBDorveTecWebSvc.UserFavoritesSaveRequest1()
        inValue.UserFavoritesSaveRequest = UserFavoritesSaveRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.UserFavoritesSaveResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).UserFavoritesSave(inValue)
        UserFavoritesSaveReply = retVal.UserFavoritesSaveReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' UserHomePageGet contract member; as a direct channel call it shares the client's binding,
    ''' endpoint and credentials with every other operation in this class.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function UserHomePageGet(ByVal request As CustomEventManager.BBDorveTecWebSvc.UserHomePageGetRequest1) As CustomEventManager.BBDorveTecWebSvc.UserHomePageGetResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.UserHomePageGet
        Return MyBase.Channel.UserHomePageGet(request)
    End Function
    
    ''' <summary>
    ''' UserHomePageGet convenience overload; the method keeps no state of its own, so one client
    ''' instance can serve repeated reads without anything being reset between calls.
    ''' </summary>
    Public Function UserHomePageGet(ByVal UserHomePageGetRequest As CustomEventManager.BBDorveTecWebSvc.UserHomePageGetRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef UserHomePageGetReply As CustomEventManager.BBDorveTecWebSvc.UserHomePageGetReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.UserHomePageGetRequest1 = New CustomEventManager.BBDorveTecWebSvc.UserHomePageGetRequest1()
        inValue.UserHomePageGetRequest = UserHomePageGetRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.UserHomePageGetResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).UserHomePageGet(inValue)
        UserHomePageGetReply = retVal.UserHomePageGetReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' UserHomePageSave contract member; an exception thrown here propagates into the convenience
    ''' overload that called it before that overload assigns its out argument.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function UserHomePageSave(ByVal request As CustomEventManager.BBDorveTecWebSvc.UserHomePageSaveRequest1) As CustomEventManager.BBDorveTecWebSvc.UserHomePageSaveResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.UserHomePageSave
        Return MyBase.Channel.UserHomePageSave(request)
    End Function
    
    ''' <summary>
    ''' UserHomePageSave convenience overload: the request is wrapped in a UserHomePageSaveRequest1,
    ''' dispatched through the interface, and the UserHomePageSaveReply is copied out while the
    ''' header is returned.
    ''' </summary>
    Public Function UserHomePageSave(ByVal UserHomePageSaveRequest As CustomEventManager.BBDorveTecWebSvc.UserHomePageSaveRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef UserHomePageSaveReply As CustomEventManager.BBDorveTecWebSvc.UserHomePageSaveReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.UserHomePageSaveRequest1 = New CustomEventManager.BBDorveTecWebSvc.UserHomePageSaveRequest1()
        inValue.UserHomePageSaveRequest = UserHomePageSaveRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.UserHomePageSaveResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).UserHomePageSave(inValue)
        UserHomePageSaveReply = retVal.UserHomePageSaveReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' UserMultiPageHistoryGet contract member, handing its UserMultiPageHistoryGetRequest1
    ''' straight to the channel.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function UserMultiPageHistoryGet(ByVal request As CustomEventManager.BBDorveTecWebSvc.UserMultiPageHistoryGetRequest1) As CustomEventManager.BBDorveTecWebSvc.UserMultiPageHistoryGetResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.UserMultiPageHistoryGet
        Return MyBase.Channel.UserMultiPageHistoryGet(request)
    End Function
    
    ''' <summary>
    ''' UserMultiPageHistoryGet convenience overload; the out argument's type must match the
    ''' response's UserMultiPageHistoryGetReply member, since Option Strict On allows no implicit
    ''' narrowing on that assignment.
    ''' </summary>
    Public Function UserMultiPageHistoryGet(ByVal UserMultiPageHistoryGetRequest As CustomEventManager.BBDorveTecWebSvc.UserMultiPageHistoryGetRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef UserMultiPageHistoryGetReply As CustomEventManager.BBDorveTecWebSvc.UserMultiPageHistoryGetReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.UserMultiPageHistoryGetRequest1 = New CustomEventManager.BBDorveTecWebSvc.UserMultiPageHistoryGetRequest1()
        inValue.UserMultiPageHistoryGetRequest = UserMultiPageHistoryGetRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.UserMultiPageHistoryGetResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).UserMultiPageHistoryGet(inValue)
        UserMultiPageHistoryGetReply = retVal.UserMultiPageHistoryGetReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' UserPageHistoryGet contract member, forwarding the wrapper to the channel without changing
    ''' it.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function UserPageHistoryGet(ByVal request As CustomEventManager.BBDorveTecWebSvc.UserPageHistoryGetRequest1) As CustomEventManager.BBDorveTecWebSvc.UserPageHistoryGetResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.UserPageHistoryGet
        Return MyBase.Channel.UserPageHistoryGet(request)
    End Function
    
    ''' <summary>
    ''' UserPageHistoryGet convenience overload; the wrapper member and reply member are referenced
    ''' by name, so renaming either in the message types requires the matching change in this
    ''' method.
    ''' </summary>
    Public Function UserPageHistoryGet(ByVal UserPageHistoryGetRequest As CustomEventManager.BBDorveTecWebSvc.UserPageHistoryGetRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef UserPageHistoryGetReply As CustomEventManager.BBDorveTecWebSvc.UserPageHistoryGetReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.UserPageHistoryGetRequest1 = New CustomEventManager.BBDorveTecWebSvc.UserPageHistoryGetRequest1()
        inValue.UserPageHistoryGetRequest = UserPageHistoryGetRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.UserPageHistoryGetResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).UserPageHistoryGet(inValue)
        UserPageHistoryGetReply = retVal.UserPageHistoryGetReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' UserPageHistoryUpdate contract member; its UserPageHistoryUpdateResponse is returned exactly
    ''' as the channel produced it.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function UserPageHistoryUpdate(ByVal request As CustomEventManager.BBDorveTecWebSvc.UserPageHistoryUpdateRequest1) As CustomEventManager.BBDorveTecWebSvc.UserPageHistoryUpdateResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.UserPageHistoryUpdate
        Return MyBase.Channel.UserPageHistoryUpdate(request)
    End Function
    
    ''' <summary>
    ''' UserPageHistoryUpdate convenience overload; the service's outcome is reported only through
    ''' the returned header, since this method raises no exception on the header's contents.
    ''' </summary>
    Public Function UserPageHistoryUpdate(ByVal UserPageHistoryUpdateRequest As CustomEventManager.BBDorveTecWebSvc.UserPageHistoryUpdateRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef UserPageHistoryUpdateReply As CustomEventManager.BBDorveTecWebSvc.UserPageHistoryUpdateReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.UserPageHistoryUpdateRequest1 = New CustomEventManager.BBDorveTecWebSvc.UserPageHistoryUpdateRequest1()
        inValue.UserPageHistoryUpdateRequest = UserPageHistoryUpdateRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.UserPageHistoryUpdateResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).UserPageHistoryUpdate(inValue)
        UserPageHistoryUpdateReply = retVal.UserPageHistoryUpdateReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' UserPrimarySiteGet contract member, forwarding the UserPrimarySiteGetRequest1 to the
    ''' channel.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function UserPrimarySiteGet(ByVal request As CustomEventManager.BBDorveTecWebSvc.UserPrimarySiteGetRequest1) As CustomEventManager.BBDorveTecWebSvc.UserPrimarySiteGetResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.UserPrimarySiteGet
        Return MyBase.Channel.UserPrimarySiteGet(request)
    End Function
    
    ''' <summary>
    ''' UserPrimarySiteGet convenience overload: the request goes into a UserPrimarySiteGetRequest1,
    ''' the UserPrimarySiteGetReply comes out through the ByRef argument, and the header is
    ''' returned.
    ''' </summary>
    Public Function UserPrimarySiteGet(ByVal UserPrimarySiteGetRequest As CustomEventManager.BBDorveTecWebSvc.UserPrimarySiteGetRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef UserPrimarySiteGetReply As CustomEventManager.BBDorveTecWebSvc.UserPrimarySiteGetReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.UserPrimarySiteGetRequest1 = New CustomEventManager.BBDorveTecWebSvc.UserPrimarySiteGetRequest1()
        inValue.UserPrimarySiteGetRequest = UserPrimarySiteGetRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.UserPrimarySiteGetResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).UserPrimarySiteGet(inValue)
        UserPrimarySiteGetReply = retVal.UserPrimarySiteGetReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' UserSearchListTaskHistoryGet contract member; a separate operation from the GetList member
    ''' below, each with its own wrapper and response types.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function UserSearchListTaskHistoryGet(ByVal request As CustomEventManager.BBDorveTecWebSvc.UserSearchListTaskHistoryGetRequest1) As CustomEventManager.BBDorveTecWebSvc.UserSearchListTaskHistoryGetResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.UserSearchListTaskHistoryGet
        Return MyBase.Channel.UserSearchListTaskHistoryGet(request)
    End Function
    
    ''' <summary>
    ''' UserSearchListTaskHistoryGet convenience overload; it differs from the GetList overload
    ''' below only in the contract member it dispatches to and the wrapper and reply types it uses.
    ''' </summary>
    Public Function UserSearchListTaskHistoryGet(ByVal UserSearchListTaskHistoryGetRequest As CustomEventManager.BBDorveTecWebSvc.UserSearchListTaskHistoryGetRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef UserSearchListTaskHistoryGetReply As CustomEventManager.BBDorveTecWebSvc.UserSearchListTaskHistoryGetReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.UserSearchListTaskHistoryGetRequest1 = New CustomEventManager.BBDorveTecWebSvc.UserSearchListTaskHistoryGetRequest1()
        inValue.UserSearchListTaskHistoryGetRequest = UserSearchListTaskHistoryGetRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.UserSearchListTaskHistoryGetResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).UserSearchListTaskHistoryGet(inValue)
        UserSearchListTaskHistoryGetReply = retVal.UserSearchListTaskHistoryGetReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' UserSearchListTaskHistoryGetList contract member, passing its
    ''' UserSearchListTaskHistoryGetListRequest1 through to the channel.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function UserSearchListTaskHistoryGetList(ByVal request As CustomEventManager.BBDorveTecWebSvc.UserSearchListTaskHistoryGetListRequest1) As CustomEventManager.BBDorveTecWebSvc.UserSearchListTaskHistoryGetListResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.UserSearchListTaskHistoryGetList
        Return MyBase.Channel.UserSearchListTaskHistoryGetList(request)
    End Function
    
    ''' <summary>
    ''' UserSearchListTaskHistoryGetList convenience overload; any list the service sends comes back
    ''' inside the out reply, never as the return value, which is always the header.
    ''' </summary>
    Public Function UserSearchListTaskHistoryGetList(ByVal UserSearchListTaskHistoryGetListRequest As CustomEventManager.BBDorveTecWebSvc.UserSearchListTaskHistoryGetListRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef UserSearchListTaskHistoryGetListReply As CustomEventManager.BBDorveTecWebSvc.UserSearchListTaskHistoryGetListReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.UserSearchListTaskHistoryGetListRequest1 = New CustomEventManager.BBDorveTecWebSvc.UserSearchListTaskHistoryGetListRequest1()
        inValue.UserSearchListTaskHistoryGetListRequest = UserSearchListTaskHistoryGetListRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.UserSearchListTaskHistoryGetListResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).UserSearchListTaskHistoryGetList(inValue)
        UserSearchListTaskHistoryGetListReply = retVal.UserSearchListTaskHistoryGetListReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' AdHocQueryBuildReportDefinition contract member, forwarding its wrapper to the channel with
    ''' no client-side processing.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function AdHocQueryBuildReportDefinition(ByVal request As CustomEventManager.BBDorveTecWebSvc.AdHocQueryBuildReportDefinitionRequest1) As CustomEventManager.BBDorveTecWebSvc.AdHocQueryBuildReportDefinitionResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.AdHocQueryBuildReportDefinition
        Return MyBase.Channel.AdHocQueryBuildReportDefinition(request)
    End Function
    
    ''' <summary>
    ''' AdHocQueryBuildReportDefinition convenience overload, following the same wrap, dispatch and
    ''' unwrap steps as the settings operations above, so the report definition arrives in the out
    ''' reply.
    ''' </summary>
    Public Function AdHocQueryBuildReportDefinition(ByVal AdHocQueryBuildReportDefinitionRequest As CustomEventManager.BBDorveTecWebSvc.AdHocQueryBuildReportDefinitionRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef AdHocQueryBuildReportDefinitionReply As CustomEventManager.BBDorveTecWebSvc.AdHocQueryBuildReportDefinitionReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.AdHocQueryBuildReportDefinitionRequest1 = New CustomEventManager.BBDorveTecWebSvc.AdHocQueryBuildReportDefinitionRequest1()
        inValue.AdHocQueryBuildReportDefinitionRequest = AdHocQueryBuildReportDefinitionRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.AdHocQueryBuildReportDefinitionResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).AdHocQueryBuildReportDefinition(inValue)
        AdHocQueryBuildReportDefinitionReply = retVal.AdHocQueryBuildReportDefinitionReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' AdHocQueryDelete contract member; it forwards at once, so nothing on the client side asks
    ''' for confirmation or guards the request before it is sent.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function AdHocQueryDelete(ByVal request As CustomEventManager.BBDorveTecWebSvc.AdHocQueryDeleteRequest1) As CustomEventManager.BBDorveTecWebSvc.AdHocQueryDeleteResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.AdHocQueryDelete
        Return MyBase.Channel.AdHocQueryDelete(request)
    End Function
    
    ''' <summary>
    ''' AdHocQueryDelete convenience overload; a thrown channel exception means the reply was not
    ''' assigned, while a returned header means the service did answer and the header must be
    ''' checked.
    ''' </summary>
    Public Function AdHocQueryDelete(ByVal AdHocQueryDeleteRequest As CustomEventManager.BBDorveTecWebSvc.AdHocQueryDeleteRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef AdHocQueryDeleteReply As CustomEventManager.BBDorveTecWebSvc.AdHocQueryDeleteReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.AdHocQueryDeleteRequest1 = New CustomEventManager.BBDorveTecWebSvc.AdHocQueryDeleteRequest1()
        inValue.AdHocQueryDeleteRequest = AdHocQueryDeleteRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.AdHocQueryDeleteResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).AdHocQueryDelete(inValue)
        AdHocQueryDeleteReply = retVal.AdHocQueryDeleteReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' AdHocQueryGetDefinition contract member, a pass-through of the
    ''' AdHocQueryGetDefinitionRequest1 wrapper.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function AdHocQueryGetDefinition(ByVal request As CustomEventManager.BBDorveTecWebSvc.AdHocQueryGetDefinitionRequest1) As CustomEventManager.BBDorveTecWebSvc.AdHocQueryGetDefinitionResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.AdHocQueryGetDefinition
        Return MyBase.Channel.AdHocQueryGetDefinition(request)
    End Function
    
    ''' <summary>
    ''' AdHocQueryGetDefinition convenience overload; the ForDataList, ForReport and ForSmartQuery
    ''' variants that follow are separate contract members with their own wrapper and reply types,
    ''' not options of this one.
    ''' </summary>
    Public Function AdHocQueryGetDefinition(ByVal AdHocQueryGetDefinitionRequest As CustomEventManager.BBDorveTecWebSvc.AdHocQueryGetDefinitionRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef AdHocQueryGetDefinitionReply As CustomEventManager.BBDorveTecWebSvc.AdHocQueryGetDefinitionReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.AdHocQueryGetDefinitionRequest1 = New CustomEventManager.BBDorveTecWebSvc.AdHocQueryGetDefinitionRequest1()
        inValue.AdHocQueryGetDefinitionRequest = AdHocQueryGetDefinitionRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.AdHocQueryGetDefinitionResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).AdHocQueryGetDefinition(inValue)
        AdHocQueryGetDefinitionReply = retVal.AdHocQueryGetDefinitionReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' AdHocQueryGetDefinitionForDataList contract member, forwarding to the channel.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function AdHocQueryGetDefinitionForDataList(ByVal request As CustomEventManager.BBDorveTecWebSvc.AdHocQueryGetDefinitionForDataListRequest1) As CustomEventManager.BBDorveTecWebSvc.AdHocQueryGetDefinitionForDataListResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.AdHocQueryGetDefinitionForDataList
        Return MyBase.Channel.AdHocQueryGetDefinitionForDataList(request)
    End Function
    
    ''' <summary>
    ''' AdHocQueryGetDefinitionForDataList convenience overload: the request becomes
    ''' inValue.AdHocQueryGetDefinitionForDataListRequest, and the response's
    ''' AdHocQueryGetDefinitionForDataListReply fills the out argument.
    ''' </summary>
    Public Function AdHocQueryGetDefinitionForDataList(ByVal AdHocQueryGetDefinitionForDataListRequest As CustomEventManager.BBDorveTecWebSvc.AdHocQueryGetDefinitionForDataListRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef AdHocQueryGetDefinitionForDataListReply As CustomEventManager.BBDorveTecWebSvc.AdHocQueryGetDefinitionForDataListReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.AdHocQueryGetDefinitionForDataListRequest1 = New CustomEventManager.BBDorveTecWebSvc.AdHocQueryGetDefinitionForDataListRequest1()
        inValue.AdHocQueryGetDefinitionForDataListRequest = AdHocQueryGetDefinitionForDataListRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.AdHocQueryGetDefinitionForDataListResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).AdHocQueryGetDefinitionForDataList(inValue)
        AdHocQueryGetDefinitionForDataListReply = retVal.AdHocQueryGetDefinitionForDataListReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' AdHocQueryGetDefinitionForReport contract member, forwarding to the channel.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function AdHocQueryGetDefinitionForReport(ByVal request As CustomEventManager.BBDorveTecWebSvc.AdHocQueryGetDefinitionForReportRequest1) As CustomEventManager.BBDorveTecWebSvc.AdHocQueryGetDefinitionForReportResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.AdHocQueryGetDefinitionForReport
        Return MyBase.Channel.AdHocQueryGetDefinitionForReport(request)
    End Function
    
    ''' <summary>
    ''' AdHocQueryGetDefinitionForReport convenience overload; the reply and header come from one
    ''' AdHocQueryGetDefinitionForReportResponse, so they describe the same request.
    ''' </summary>
    Public Function AdHocQueryGetDefinitionForReport(ByVal AdHocQueryGetDefinitionForReportRequest As CustomEventManager.BBDorveTecWebSvc.AdHocQueryGetDefinitionForReportRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef AdHocQueryGetDefinitionForReportReply As CustomEventManager.BBDorveTecWebSvc.AdHocQueryGetDefinitionForReportReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.AdHocQueryGetDefinitionForReportRequest1 = New CustomEventManager.BBDorveTecWebSvc.AdHocQueryGetDefinitionForReportRequest1()
        inValue.AdHocQueryGetDefinitionForReportRequest = AdHocQueryGetDefinitionForReportRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.AdHocQueryGetDefinitionForReportResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).AdHocQueryGetDefinitionForReport(inValue)
        AdHocQueryGetDefinitionForReportReply = retVal.AdHocQueryGetDefinitionForReportReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' AdHocQueryGetDefinitionForSmartQuery contract member, forwarding to the channel.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function AdHocQueryGetDefinitionForSmartQuery(ByVal request As CustomEventManager.BBDorveTecWebSvc.AdHocQueryGetDefinitionForSmartQueryRequest1) As CustomEventManager.BBDorveTecWebSvc.AdHocQueryGetDefinitionForSmartQueryResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.AdHocQueryGetDefinitionForSmartQuery
        Return MyBase.Channel.AdHocQueryGetDefinitionForSmartQuery(request)
    End Function
    
    ''' <summary>
    ''' AdHocQueryGetDefinitionForSmartQuery convenience overload, with the wrapper, dispatch and
    ''' unwrap steps unchanged from the other definition getters.
    ''' </summary>
    Public Function AdHocQueryGetDefinitionForSmartQuery(ByVal AdHocQueryGetDefinitionForSmartQueryRequest As CustomEventManager.BBDorveTecWebSvc.AdHocQueryGetDefinitionForSmartQueryRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef AdHocQueryGetDefinitionForSmartQueryReply As CustomEventManager.BBDorveTecWebSvc.AdHocQueryGetDefinitionForSmartQueryReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.AdHocQueryGetDefinitionForSmartQueryRequest1 = New CustomEventManager.BBDorveTecWebSvc.AdHocQueryGetDefinitionForSmartQueryRequest1()
        inValue.AdHocQueryGetDefinitionForSmartQueryRequest = AdHocQueryGetDefinitionForSmartQueryRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.AdHocQueryGetDefinitionForSmartQueryResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).AdHocQueryGetDefinitionForSmartQuery(inValue)
        AdHocQueryGetDefinitionForSmartQueryReply = retVal.AdHocQueryGetDefinitionForSmartQueryReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' AdHocQueryGetIDByName contract member, a pass-through of AdHocQueryGetIDByNameRequest1.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function AdHocQueryGetIDByName(ByVal request As CustomEventManager.BBDorveTecWebSvc.AdHocQueryGetIDByNameRequest1) As CustomEventManager.BBDorveTecWebSvc.AdHocQueryGetIDByNameResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.AdHocQueryGetIDByName
        Return MyBase.Channel.AdHocQueryGetIDByName(request)
    End Function
    
    ''' <summary>
    ''' AdHocQueryGetIDByName convenience overload; whatever identifier the service returns is
    ''' carried in AdHocQueryGetIDByNameReply, which this method copies out without examining it.
    ''' </summary>
    Public Function AdHocQueryGetIDByName(ByVal AdHocQueryGetIDByNameRequest As CustomEventManager.BBDorveTecWebSvc.AdHocQueryGetIDByNameRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef AdHocQueryGetIDByNameReply As CustomEventManager.BBDorveTecWebSvc.AdHocQueryGetIDByNameReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.AdHocQueryGetIDByNameRequest1 = New CustomEventManager.BBDorveTecWebSvc.AdHocQueryGetIDByNameRequest1()
        inValue.AdHocQueryGetIDByNameRequest = AdHocQueryGetIDByNameRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.AdHocQueryGetIDByNameResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).AdHocQueryGetIDByName(inValue)
        AdHocQueryGetIDByNameReply = retVal.AdHocQueryGetIDByNameReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' AdHocQueryGetSettings contract member, forwarding to the channel.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function AdHocQueryGetSettings(ByVal request As CustomEventManager.BBDorveTecWebSvc.AdHocQueryGetSettingsRequest1) As CustomEventManager.BBDorveTecWebSvc.AdHocQueryGetSettingsResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.AdHocQueryGetSettings
        Return MyBase.Channel.AdHocQueryGetSettings(request)
    End Function
    
    ''' <summary>
    ''' AdHocQueryGetSettings convenience overload: request wrapped in
    ''' AdHocQueryGetSettingsRequest1, AdHocQueryGetSettingsReply copied out, header returned.
    ''' </summary>
    Public Function AdHocQueryGetSettings(ByVal AdHocQueryGetSettingsRequest As CustomEventManager.BBDorveTecWebSvc.AdHocQueryGetSettingsRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef AdHocQueryGetSettingsReply As CustomEventManager.BBDorveTecWebSvc.AdHocQueryGetSettingsReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.AdHocQueryGetSettingsRequest1 = New CustomEventManager.BBDorveTecWebSvc.AdHocQueryGetSettingsRequest1()
        inValue.AdHocQueryGetSettingsRequest = AdHocQueryGetSettingsRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.AdHocQueryGetSettingsResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).AdHocQueryGetSettings(inValue)
        AdHocQueryGetSettingsReply = retVal.AdHocQueryGetSettingsReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' AdHocQueryRefreshStaticIDSet contract member, forwarding to the channel.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function AdHocQueryRefreshStaticIDSet(ByVal request As CustomEventManager.BBDorveTecWebSvc.AdHocQueryRefreshStaticIDSetRequest1) As CustomEventManager.BBDorveTecWebSvc.AdHocQueryRefreshStaticIDSetResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.AdHocQueryRefreshStaticIDSet
        Return MyBase.Channel.AdHocQueryRefreshStaticIDSet(request)
    End Function
    
    ''' <summary>
    ''' AdHocQueryRefreshStaticIDSet convenience overload; like the other operations it is a single
    ''' blocking round trip, so a refresh either returns a header or throws.
    ''' </summary>
    Public Function AdHocQueryRefreshStaticIDSet(ByVal AdHocQueryRefreshStaticIDSetRequest As CustomEventManager.BBDorveTecWebSvc.AdHocQueryRefreshStaticIDSetRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef AdHocQueryRefreshStaticIDSetReply As CustomEventManager.BBDorveTecWebSvc.AdHocQueryRefreshStaticIDSetReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.AdHocQueryRefreshStaticIDSetRequest1 = New CustomEventManager.BBDorveTecWebSvc.AdHocQueryRefreshStaticIDSetRequest1()
        inValue.AdHocQueryRefreshStaticIDSetRequest = AdHocQueryRefreshStaticIDSetRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.AdHocQueryRefreshStaticIDSetResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).AdHocQueryRefreshStaticIDSet(inValue)
        AdHocQueryRefreshStaticIDSetReply = retVal.AdHocQueryRefreshStaticIDSetReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' AdHocQuerySave contract member; the Save, SaveDataList, SaveReport,
    ''' SaveReportToCatalogAndReportServer and SaveSmartQuery members that follow are separate
    ''' contract operations, each forwarding its own wrapper type.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function AdHocQuerySave(ByVal request As CustomEventManager.BBDorveTecWebSvc.AdHocQuerySaveRequest1) As CustomEventManager.BBDorveTecWebSvc.AdHocQuerySaveResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.AdHocQuerySave
        Return MyBase.Channel.AdHocQuerySave(request)
    End Function
    
    ''' <summary>
    ''' AdHocQuerySave convenience overload: AdHocQuerySaveRequest into the wrapper,
    ''' AdHocQuerySaveReply out, header returned.
    ''' </summary>
    Public Function AdHocQuerySave(ByVal AdHocQuerySaveRequest As CustomEventManager.BBDorveTecWebSvc.AdHocQuerySaveRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef AdHocQuerySaveReply As CustomEventManager.BBDorveTecWebSvc.AdHocQuerySaveReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.AdHocQuerySaveRequest1 = New CustomEventManager.BBDorveTecWebSvc.AdHocQuerySaveRequest1()
        inValue.AdHocQuerySaveRequest = AdHocQuerySaveRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.AdHocQuerySaveResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).AdHocQuerySave(inValue)
        AdHocQuerySaveReply = retVal.AdHocQuerySaveReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' AdHocQuerySaveDataList contract member, forwarding to the channel.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function AdHocQuerySaveDataList(ByVal request As CustomEventManager.BBDorveTecWebSvc.AdHocQuerySaveDataListRequest1) As CustomEventManager.BBDorveTecWebSvc.AdHocQuerySaveDataListResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.AdHocQuerySaveDataList
        Return MyBase.Channel.AdHocQuerySaveDataList(request)
    End Function
    
    ''' <summary>
    ''' AdHocQuerySaveDataList convenience overload; the same three steps, with
    ''' AdHocQuerySaveDataListReply as the out value.
    ''' </summary>
    Public Function AdHocQuerySaveDataList(ByVal AdHocQuerySaveDataListRequest As CustomEventManager.BBDorveTecWebSvc.AdHocQuerySaveDataListRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef AdHocQuerySaveDataListReply As CustomEventManager.BBDorveTecWebSvc.AdHocQuerySaveDataListReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.AdHocQuerySaveDataListRequest1 = New CustomEventManager.BBDorveTecWebSvc.AdHocQuerySaveDataListRequest1()
        inValue.AdHocQuerySaveDataListRequest = AdHocQuerySaveDataListRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.AdHocQuerySaveDataListResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).AdHocQuerySaveDataList(inValue)
        AdHocQuerySaveDataListReply = retVal.AdHocQuerySaveDataListReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' AdHocQuerySaveReport contract member, forwarding to the channel.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function AdHocQuerySaveReport(ByVal request As CustomEventManager.BBDorveTecWebSvc.AdHocQuerySaveReportRequest1) As CustomEventManager.BBDorveTecWebSvc.AdHocQuerySaveReportResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.AdHocQuerySaveReport
        Return MyBase.Channel.AdHocQuerySaveReport(request)
    End Function
    
    ''' <summary>
    ''' AdHocQuerySaveReport convenience overload; nothing here picks between this and the
    ''' catalog-and-report-server variant below, so the caller chooses which operation to call.
    ''' </summary>
    Public Function AdHocQuerySaveReport(ByVal AdHocQuerySaveReportRequest As CustomEventManager.BBDorveTecWebSvc.AdHocQuerySaveReportRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef AdHocQuerySaveReportReply As CustomEventManager.BBDorveTecWebSvc.AdHocQuerySaveReportReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.AdHocQuerySaveReportRequest1 = New CustomEventManager.BBDorveTecWebSvc.AdHocQuerySaveReportRequest1()
        inValue.AdHocQuerySaveReportRequest = AdHocQuerySaveReportRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.AdHocQuerySaveReportResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).AdHocQuerySaveReport(inValue)
        AdHocQuerySaveReportReply = retVal.AdHocQuerySaveReportReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' AdHocQuerySaveReportToCatalogAndReportServer contract member; it is one channel call, so
    ''' whatever the name implies on the service side, the client sends a single request and awaits
    ''' a single response.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function AdHocQuerySaveReportToCatalogAndReportServer(ByVal request As CustomEventManager.BBDorveTecWebSvc.AdHocQuerySaveReportToCatalogAndReportServerRequest1) As CustomEventManager.BBDorveTecWebSvc.AdHocQuerySaveReportToCatalogAndReportServerResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.AdHocQuerySaveReportToCatalogAndReportServer
        Return MyBase.Channel.AdHocQuerySaveReportToCatalogAndReportServer(request)
    End Function
    
    ''' <summary>
    ''' AdHocQuerySaveReportToCatalogAndReportServer convenience overload: the request is wrapped,
    ''' dispatched through the interface, and the matching reply is copied out while the header is
    ''' returned.
    ''' </summary>
    Public Function AdHocQuerySaveReportToCatalogAndReportServer(ByVal AdHocQuerySaveReportToCatalogAndReportServerRequest As CustomEventManager.BBDorveTecWebSvc.AdHocQuerySaveReportToCatalogAndReportServerRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef AdHocQuerySaveReportToCatalogAndReportServerReply As CustomEventManager.BBDorveTecWebSvc.AdHocQuerySaveReportToCatalogAndReportServerReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.AdHocQuerySaveReportToCatalogAndReportServerRequest1 = New CustomEventManager.BBDorveTecWebSvc.AdHocQuerySaveReportToCatalogAndReportServerRequest1()
        inValue.AdHocQuerySaveReportToCatalogAndReportServerRequest = AdHocQuerySaveReportToCatalogAndReportServerRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.AdHocQuerySaveReportToCatalogAndReportServerResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).AdHocQuerySaveReportToCatalogAndReportServer(inValue)
        AdHocQuerySaveReportToCatalogAndReportServerReply = retVal.AdHocQuerySaveReportToCatalogAndReportServerReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' AdHocQuerySaveSmartQuery contract member, forwarding to the channel.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function AdHocQuerySaveSmartQuery(ByVal request As CustomEventManager.BBDorveTecWebSvc.AdHocQuerySaveSmartQueryRequest1) As CustomEventManager.BBDorveTecWebSvc.AdHocQuerySaveSmartQueryResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.AdHocQuerySaveSmartQuery
        Return MyBase.Channel.AdHocQuerySaveSmartQuery(request)
    End Function
    
    ''' <summary>
    ''' AdHocQuerySaveSmartQuery convenience overload, with the out reply assigned only after the
    ''' round trip completes without an exception.
    ''' </summary>
    Public Function AdHocQuerySaveSmartQuery(ByVal AdHocQuerySaveSmartQueryRequest As CustomEventManager.BBDorveTecWebSvc.AdHocQuerySaveSmartQueryRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef AdHocQuerySaveSmartQueryReply As CustomEventManager.BBDorveTecWebSvc.AdHocQuerySaveSmartQueryReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.AdHocQuerySaveSmartQueryRequest1 = New CustomEventManager.BBDorveTecWebSvc.AdHocQuerySaveSmartQueryRequest1()
        inValue.AdHocQuerySaveSmartQueryRequest = AdHocQuerySaveSmartQueryRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.AdHocQuerySaveSmartQueryResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).AdHocQuerySaveSmartQuery(inValue)
        AdHocQuerySaveSmartQueryReply = retVal.AdHocQuerySaveSmartQueryReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' AdHocQueryUserGranted contract member; callers of this form build an
    ''' AdHocQueryUserGrantedRequest1 themselves and read the reply and header from the
    ''' AdHocQueryUserGrantedResponse it returns.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function AdHocQueryUserGranted(ByVal request As CustomEventManager.BBDorveTecWebSvc.AdHocQueryUserGrantedRequest1) As CustomEventManager.BBDorveTecWebSvc.AdHocQueryUserGrantedResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.AdHocQueryUserGranted
        Return MyBase.Channel.AdHocQueryUserGranted(request)
    End Function
    
End Class

' Extends a WCF ClientBase proxy with methods for the service's KPI, merge-task, notification,
' page-definition, query-view, record-operation, search-list, smart-query and ad-hoc-query
' operations. Each operation has a one-argument method that implements the service contract and
' hands a wrapped request message straight to the inherited Channel, which returns a wrapped
' response. Most operations also have a two-argument method that takes the plain request and does
' the wrapping for the caller. That method calls its one-argument partner through the contract
' interface, passes the plain reply back through a ByRef parameter, and returns the response's
' ResponseErrorHeader. The class declares no fields, so the only state shared between calls is the
' channel owned by ClientBase, and any exception the channel raises reaches the caller unchanged.
Imports System
Imports System.Xml.Serialization
Imports System.ServiceModel


Partial Public Class DorveTecWebServiceSoapClient
    Inherits System.ServiceModel.ClientBase(Of CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap)
    Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap
    
    ''' <summary>
    ''' Two-argument form of KpiDashboardGetMetaData: the caller passes the plain request and gets
    ''' the plain reply back through the ByRef parameter, while the function result is the
    ''' ResponseErrorHeader from the same response. The OutAttribute makes that parameter appear as
    ''' an out parameter to languages such as C#, so callers there do not have to initialise it
    ''' first.
    ''' </summary>
    Public Function KpiDashboardGetMetaData(ByVal KpiDashboardGetMetaDataRequest As CustomEventManager.BBDorveTecWebSvc.KpiDashboardGetMetaDataRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef KpiDashboardGetMetaDataReply As CustomEventManager.BBDorveTecWebSvc.KpiDashboardGetMetaDataReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        ' A new wrapper message is built on every call, so no request state carries over from one
        ' call to the next; the wrapper is the type the contract operation accepts.
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.KpiDashboardGetMetaDataRequest1 = New CustomEventManager.BBDorveTecWebSvc.KpiDashboardGetMetaDataRequest1()
        ' The caller's request is placed in the wrapper as given, and no Nothing check is made
        ' here, so an empty request is passed on to the contract call as it is.
        inValue.KpiDashboardGetMetaDataRequest = KpiDashboardGetMetaDataRequest
        ' Casting Me to the contract interface sends the call to the method that implements the
        ' contract operation, and that method uses the channel; a fault, timeout or communication
        ' error is thrown from this line and the two lines below never run.
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.KpiDashboardGetMetaDataResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).KpiDashboardGetMetaData(inValue)
        ' This assignment happens only after the call has returned, so if the call throws, the
        ' caller's variable keeps whatever value it held before.
        KpiDashboardGetMetaDataReply = retVal.KpiDashboardGetMetaDataReply
        ' The header and the reply are read from one response object, so the header a caller
        ' receives always belongs to the reply it was just handed.
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' Contract implementation for KpiDashboardSave: it forwards the wrapper unchanged to the
    ''' inherited Channel and returns whatever wrapped response the channel gives back.
    ''' EditorBrowsableState.Advanced hides it from IntelliSense when advanced members are hidden,
    ''' which steers code toward the two-argument form below.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function KpiDashboardSave(ByVal request As CustomEventManager.BBDorveTecWebSvc.KpiDashboardSaveRequest1) As CustomEventManager.BBDorveTecWebSvc.KpiDashboardSaveResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.KpiDashboardSave
        ' Channel is the proxy held by ClientBase; once an error has faulted it, further calls
        ' through this client instance fail as well, so a faulted client has to be replaced rather
        ' than reused.
        Return MyBase.Channel.KpiDashboardSave(request)
    End Function
    
    ''' <summary>
    ''' Overload resolution picks between the two forms by argument type. For example,
    ''' KpiDashboardSave(req, reply) with req As KpiDashboardSaveRequest lands here, while a single
    ''' KpiDashboardSaveRequest1 argument lands on the method above.
    ''' </summary>
    Public Function KpiDashboardSave(ByVal KpiDashboardSaveRequest As CustomEventManager.BBDorveTecWebSvc.KpiDashboardSaveRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef KpiDashboardSaveReply As CustomEventManager.BBDorveTecWebSvc.KpiDashboardSaveReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.KpiDashboardSaveRequest1 = New CustomEventManager.BBDorveTecWebSvc.KpiDashboardSaveRequest1()
        inValue.KpiDashboardSaveRequest = KpiDashboardSaveRequest
        ' The interface cast resolves to the contract method above, which keeps one path from this
        ' operation to the channel.
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.KpiDashboardSaveResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).KpiDashboardSave(inValue)
        ' The reply property of the response is copied out before the header is returned, so both
        ' values are available to the caller after a successful call.
        KpiDashboardSaveReply = retVal.KpiDashboardSaveReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' Forwards a KpiGetMetaDataRequest1 to the channel. The call is synchronous: the channel
    ''' serialises the wrapper, sends it, and blocks until the KpiGetMetaDataResponse arrives or the
    ''' binding's send timeout runs out.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function KpiGetMetaData(ByVal request As CustomEventManager.BBDorveTecWebSvc.KpiGetMetaDataRequest1) As CustomEventManager.BBDorveTecWebSvc.KpiGetMetaDataResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.KpiGetMetaData
        Return MyBase.Channel.KpiGetMetaData(request)
    End Function
    
    ''' <summary>
    ''' The wrapping and unwrapping done here mean callers never build a KpiGetMetaDataRequest1 or
    ''' read a KpiGetMetaDataResponse themselves.
    ''' </summary>
    Public Function KpiGetMetaData(ByVal KpiGetMetaDataRequest As CustomEventManager.BBDorveTecWebSvc.KpiGetMetaDataRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef KpiGetMetaDataReply As CustomEventManager.BBDorveTecWebSvc.KpiGetMetaDataReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.KpiGetMetaDataRequest1 = New CustomEventManager.BBDorveTecWebSvc.KpiGetMetaDataRequest1()
        inValue.KpiGetMetaDataRequest = KpiGetMetaDataRequest
        ' Both reads that follow dereference retVal, so they rely on the contract call returning a
        ' response object.
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.KpiGetMetaDataResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).KpiGetMetaData(inValue)
        KpiGetMetaDataReply = retVal.KpiGetMetaDataReply
        ' Callers get two results from one round trip: the reply through the ByRef parameter and
        ' the header as the return value.
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' Takes and returns the wrapper types, so code calling it directly must set KpiGetTreeRequest
    ''' on the wrapper itself and read both KpiGetTreeReply and ResponseErrorHeader off the result.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function KpiGetTree(ByVal request As CustomEventManager.BBDorveTecWebSvc.KpiGetTreeRequest1) As CustomEventManager.BBDorveTecWebSvc.KpiGetTreeResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.KpiGetTree
        ' Nothing is logged, retried or checked on this path; the channel's result or exception is
        ' passed through exactly as received.
        Return MyBase.Channel.KpiGetTree(request)
    End Function
    
    ''' <summary>
    ''' Follows the same wrap, call and unwrap sequence as the other two-argument methods, using the
    ''' tree request and reply types.
    ''' </summary>
    Public Function KpiGetTree(ByVal KpiGetTreeRequest As CustomEventManager.BBDorveTecWebSvc.KpiGetTreeRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef KpiGetTreeReply As CustomEventManager.BBDorveTecWebSvc.KpiGetTreeReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.KpiGetTreeRequest1 = New CustomEventManager.BBDorveTecWebSvc.KpiGetTreeRequest1()
        inValue.KpiGetTreeRequest = KpiGetTreeRequest
        ' A synchronous round trip to the service; the calling thread waits here until the
        ' response or an exception arrives.
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.KpiGetTreeResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).KpiGetTree(inValue)
        KpiGetTreeReply = retVal.KpiGetTreeReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' Contract implementation for KpiInstanceDelete; the request wrapper goes to the channel
    ''' untouched, so what is deleted depends entirely on what the caller put in the wrapped
    ''' request.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function KpiInstanceDelete(ByVal request As CustomEventManager.BBDorveTecWebSvc.KpiInstanceDeleteRequest1) As CustomEventManager.BBDorveTecWebSvc.KpiInstanceDeleteResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.KpiInstanceDelete
        ' Nothing here retries, so a failed delete is reported once, by the exception the channel
        ' throws.
        Return MyBase.Channel.KpiInstanceDelete(request)
    End Function
    
    ''' <summary>
    ''' Deleting through this form still hands back the KpiInstanceDeleteReply and the
    ''' ResponseErrorHeader, so the outcome can be read from both values.
    ''' </summary>
    Public Function KpiInstanceDelete(ByVal KpiInstanceDeleteRequest As CustomEventManager.BBDorveTecWebSvc.KpiInstanceDeleteRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef KpiInstanceDeleteReply As CustomEventManager.BBDorveTecWebSvc.KpiInstanceDeleteReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.KpiInstanceDeleteRequest1 = New CustomEventManager.BBDorveTecWebSvc.KpiInstanceDeleteRequest1()
        inValue.KpiInstanceDeleteRequest = KpiInstanceDeleteRequest
        ' If this call throws, KpiInstanceDeleteReply is never assigned, so the caller should not
        ' treat a value left in its variable as the result of this delete.
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.KpiInstanceDeleteResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).KpiInstanceDelete(inValue)
        KpiInstanceDeleteReply = retVal.KpiInstanceDeleteReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' Forwards the dynamic-goal-value request wrapper to the channel and returns the wrapped
    ''' response without looking inside either one.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function KpiInstanceGetDynamicGoalValue(ByVal request As CustomEventManager.BBDorveTecWebSvc.KpiInstanceGetDynamicGoalValueRequest1) As CustomEventManager.BBDorveTecWebSvc.KpiInstanceGetDynamicGoalValueResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.KpiInstanceGetDynamicGoalValue
        Return MyBase.Channel.KpiInstanceGetDynamicGoalValue(request)
    End Function
    
    ''' <summary>
    ''' The two-argument form for KpiInstanceGetDynamicGoalValue; the method performs no calculation
    ''' of its own, and any value in the reply is whatever the service sent.
    ''' </summary>
    Public Function KpiInstanceGetDynamicGoalValue(ByVal KpiInstanceGetDynamicGoalValueRequest As CustomEventManager.BBDorveTecWebSvc.KpiInstanceGetDynamicGoalValueRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef KpiInstanceGetDynamicGoalValueReply As CustomEventManager.BBDorveTecWebSvc.KpiInstanceGetDynamicGoalValueReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.KpiInstanceGetDynamicGoalValueRequest1 = New CustomEventManager.BBDorveTecWebSvc.KpiInstanceGetDynamicGoalValueRequest1()
        inValue.KpiInstanceGetDynamicGoalValueRequest = KpiInstanceGetDynamicGoalValueRequest
        ' Goes through the contract interface so that the wrapper reaches the one-argument method
        ' above and, from there, the channel.
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.KpiInstanceGetDynamicGoalValueResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).KpiInstanceGetDynamicGoalValue(inValue)
        KpiInstanceGetDynamicGoalValueReply = retVal.KpiInstanceGetDynamicGoalValueReply
        ' Returned last, after the ByRef reply has been set, so both outputs come from this call's
        ' response.
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' Contract implementation for KpiInstanceGetIDByName; any name matching happens on the service
    ''' side, since this method only passes the wrapper on.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function KpiInstanceGetIDByName(ByVal request As CustomEventManager.BBDorveTecWebSvc.KpiInstanceGetIDByNameRequest1) As CustomEventManager.BBDorveTecWebSvc.KpiInstanceGetIDByNameResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.KpiInstanceGetIDByName
        Return MyBase.Channel.KpiInstanceGetIDByName(request)
    End Function
    
    ''' <summary>
    ''' Lets a caller look up an ID with just a KpiInstanceGetIDByNameRequest; the ID comes back
    ''' inside the KpiInstanceGetIDByNameReply.
    ''' </summary>
    Public Function KpiInstanceGetIDByName(ByVal KpiInstanceGetIDByNameRequest As CustomEventManager.BBDorveTecWebSvc.KpiInstanceGetIDByNameRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef KpiInstanceGetIDByNameReply As CustomEventManager.BBDorveTecWebSvc.KpiInstanceGetIDByNameReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.KpiInstanceGetIDByNameRequest1 = New CustomEventManager.BBDorveTecWebSvc.KpiInstanceGetIDByNameRequest1()
        ' The wrapper property takes the caller's object directly, with no changes made to it
        ' here.
        inValue.KpiInstanceGetIDByNameRequest = KpiInstanceGetIDByNameRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.KpiInstanceGetIDByNameResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).KpiInstanceGetIDByName(inValue)
        KpiInstanceGetIDByNameReply = retVal.KpiInstanceGetIDByNameReply
        ' The header value belongs to this response alone; nothing is kept on the client between
        ' lookups.
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' Sends a list-by-catalog request wrapper through the channel. The method neither pages nor
    ''' filters; the reply holds whatever list the service returned.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function KpiInstanceGetListByKpiCatalogID(ByVal request As CustomEventManager.BBDorveTecWebSvc.KpiInstanceGetListByKpiCatalogIDRequest1) As CustomEventManager.BBDorveTecWebSvc.KpiInstanceGetListByKpiCatalogIDResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.KpiInstanceGetListByKpiCatalogID
        Return MyBase.Channel.KpiInstanceGetListByKpiCatalogID(request)
    End Function
    
    ''' <summary>
    ''' Two-argument form of KpiInstanceGetListByKpiCatalogID, unwrapping the reply into the ByRef
    ''' parameter for the caller.
    ''' </summary>
    Public Function KpiInstanceGetListByKpiCatalogID(ByVal KpiInstanceGetListByKpiCatalogIDRequest As CustomEventManager.BBDorveTecWebSvc.KpiInstanceGetListByKpiCatalogIDRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef KpiInstanceGetListByKpiCatalogIDReply As CustomEventManager.BBDorveTecWebSvc.KpiInstanceGetListByKpiCatalogIDReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.KpiInstanceGetListByKpiCatalogIDRequest1 = New CustomEventManager.BBDorveTecWebSvc.KpiInstanceGetListByKpiCatalogIDRequest1()
        inValue.KpiInstanceGetListByKpiCatalogIDRequest = KpiInstanceGetListByKpiCatalogIDRequest
        ' Exceptions raised by the channel while listing are not caught here, so they reach the
        ' caller of this overload unchanged.
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.KpiInstanceGetListByKpiCatalogIDResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).KpiInstanceGetListByKpiCatalogID(inValue)
        KpiInstanceGetListByKpiCatalogIDReply = retVal.KpiInstanceGetListByKpiCatalogIDReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' Contract implementation for KpiInstanceGetMetaData, forwarding directly to the channel.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function KpiInstanceGetMetaData(ByVal request As CustomEventManager.BBDorveTecWebSvc.KpiInstanceGetMetaDataRequest1) As CustomEventManager.BBDorveTecWebSvc.KpiInstanceGetMetaDataResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.KpiInstanceGetMetaData
        Return MyBase.Channel.KpiInstanceGetMetaData(request)
    End Function
    
    ''' <summary>
    ''' Calls the same way as the other metadata methods in this class; only the request, reply and
    ''' wrapper types differ.
    ''' </summary>
    Public Function KpiInstanceGetMetaData(ByVal KpiInstanceGetMetaDataRequest As CustomEventManager.BBDorveTecWebSvc.KpiInstanceGetMetaDataRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef KpiInstanceGetMetaDataReply As CustomEventManager.BBDorveTecWebSvc.KpiInstanceGetMetaDataReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.KpiInstanceGetMetaDataRequest1 = New CustomEventManager.BBDorveTecWebSvc.KpiInstanceGetMetaDataRequest1()
        inValue.KpiInstanceGetMetaDataRequest = KpiInstanceGetMetaDataRequest
        ' After this returns, retVal holds both the unwrapped reply and the header, and both are
        ' read from it below.
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.KpiInstanceGetMetaDataResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).KpiInstanceGetMetaData(inValue)
        KpiInstanceGetMetaDataReply = retVal.KpiInstanceGetMetaDataReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' Forwards a status request wrapper; how often it is called, and any caching of status, is
    ''' left to callers because this class stores no results.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function KpiInstanceGetStatus(ByVal request As CustomEventManager.BBDorveTecWebSvc.KpiInstanceGetStatusRequest1) As CustomEventManager.BBDorveTecWebSvc.KpiInstanceGetStatusResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.KpiInstanceGetStatus
        Return MyBase.Channel.KpiInstanceGetStatus(request)
    End Function
    
    ''' <summary>
    ''' Two-argument form of KpiInstanceGetStatus; every call makes a new round trip, since no
    ''' earlier status is reused.
    ''' </summary>
    Public Function KpiInstanceGetStatus(ByVal KpiInstanceGetStatusRequest As CustomEventManager.BBDorveTecWebSvc.KpiInstanceGetStatusRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef KpiInstanceGetStatusReply As CustomEventManager.BBDorveTecWebSvc.KpiInstanceGetStatusReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.KpiInstanceGetStatusRequest1 = New CustomEventManager.BBDorveTecWebSvc.KpiInstanceGetStatusRequest1()
        ' The caller's status request goes into a wrapper created for this call alone.
        inValue.KpiInstanceGetStatusRequest = KpiInstanceGetStatusRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.KpiInstanceGetStatusResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).KpiInstanceGetStatus(inValue)
        KpiInstanceGetStatusReply = retVal.KpiInstanceGetStatusReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' Contract implementation for KpiInstanceGetTree; the wrapped response carries the tree
    ''' exactly as the channel deserialised it.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function KpiInstanceGetTree(ByVal request As CustomEventManager.BBDorveTecWebSvc.KpiInstanceGetTreeRequest1) As CustomEventManager.BBDorveTecWebSvc.KpiInstanceGetTreeResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.KpiInstanceGetTree
        Return MyBase.Channel.KpiInstanceGetTree(request)
    End Function
    
    ''' <summary>
    ''' Two-argument form of KpiInstanceGetTree, distinct from KpiGetTree above by its request and
    ''' reply types.
    ''' </summary>
    Public Function KpiInstanceGetTree(ByVal KpiInstanceGetTreeRequest As CustomEventManager.BBDorveTecWebSvc.KpiInstanceGetTreeRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef KpiInstanceGetTreeReply As CustomEventManager.BBDorveTecWebSvc.KpiInstanceGetTreeReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.KpiInstanceGetTreeRequest1 = New CustomEventManager.BBDorveTecWebSvc.KpiInstanceGetTreeRequest1()
        inValue.KpiInstanceGetTreeRequest = KpiInstanceGetTreeRequest
        ' The cast to the contract interface is what links this overload to its channel-facing
        ' partner.
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.KpiInstanceGetTreeResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).KpiInstanceGetTree(inValue)
        KpiInstanceGetTreeReply = retVal.KpiInstanceGetTreeReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' Contract implementation for KpiInstanceSave; like the other one-argument forms, it is marked
    ''' Advanced and passes the wrapper to the channel untouched.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function KpiInstanceSave(ByVal request As CustomEventManager.BBDorveTecWebSvc.KpiInstanceSaveRequest1) As CustomEventManager.BBDorveTecWebSvc.KpiInstanceSaveResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.KpiInstanceSave
        Return MyBase.Channel.KpiInstanceSave(request)
    End Function
    
    ''' <summary>
    ''' Saving through this form returns the ResponseErrorHeader directly, so a caller can test the
    ''' returned value straight away.
    ''' </summary>
    Public Function KpiInstanceSave(ByVal KpiInstanceSaveRequest As CustomEventManager.BBDorveTecWebSvc.KpiInstanceSaveRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef KpiInstanceSaveReply As CustomEventManager.BBDorveTecWebSvc.KpiInstanceSaveReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.KpiInstanceSaveRequest1 = New CustomEventManager.BBDorveTecWebSvc.KpiInstanceSaveRequest1()
        inValue.KpiInstanceSaveRequest = KpiInstanceSaveRequest
        ' A failure during the save surfaces as an exception from this line, and neither output is
        ' then produced.
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.KpiInstanceSaveResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).KpiInstanceSave(inValue)
        ' Set before the return so that a caller which ignores the header still receives the
        ' reply.
        KpiInstanceSaveReply = retVal.KpiInstanceSaveReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' Forwards a KpiSupportsWebUIRequest1 to the channel and returns the wrapped response, which
    ''' the two-argument form below unpacks.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function KpiSupportsWebUI(ByVal request As CustomEventManager.BBDorveTecWebSvc.KpiSupportsWebUIRequest1) As CustomEventManager.BBDorveTecWebSvc.KpiSupportsWebUIResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.KpiSupportsWebUI
        Return MyBase.Channel.KpiSupportsWebUI(request)
    End Function
    
    ''' <summary>
    ''' Two-argument form of KpiSupportsWebUI; each call asks the service again, since no answer is
    ''' stored on the client.
    ''' </summary>
    Public Function KpiSupportsWebUI(ByVal KpiSupportsWebUIRequest As CustomEventManager.BBDorveTecWebSvc.KpiSupportsWebUIRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef KpiSupportsWebUIReply As CustomEventManager.BBDorveTecWebSvc.KpiSupportsWebUIReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.KpiSupportsWebUIRequest1 = New CustomEventManager.BBDorveTecWebSvc.KpiSupportsWebUIRequest1()
        inValue.KpiSupportsWebUIRequest = KpiSupportsWebUIRequest
        ' A synchronous call through the contract interface, on the same channel used by every
        ' other operation of this client instance.
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.KpiSupportsWebUIResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).KpiSupportsWebUI(inValue)
        KpiSupportsWebUIReply = retVal.KpiSupportsWebUIReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' Contract implementation for MergeTaskGetMetaData, forwarding straight to the inherited
    ''' channel.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function MergeTaskGetMetaData(ByVal request As CustomEventManager.BBDorveTecWebSvc.MergeTaskGetMetaDataRequest1) As CustomEventManager.BBDorveTecWebSvc.MergeTaskGetMetaDataResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.MergeTaskGetMetaData
        Return MyBase.Channel.MergeTaskGetMetaData(request)
    End Function
    
    ''' <summary>
    ''' Wraps a MergeTaskGetMetaDataRequest, makes the contract call and splits the response into
    ''' the reply and the header.
    ''' </summary>
    Public Function MergeTaskGetMetaData(ByVal MergeTaskGetMetaDataRequest As CustomEventManager.BBDorveTecWebSvc.MergeTaskGetMetaDataRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef MergeTaskGetMetaDataReply As CustomEventManager.BBDorveTecWebSvc.MergeTaskGetMetaDataReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.MergeTaskGetMetaDataRequest1 = New CustomEventManager.BBDorveTecWebSvc.MergeTaskGetMetaDataRequest1()
        inValue.MergeTaskGetMetaDataRequest = MergeTaskGetMetaDataRequest
        ' If the channel is already faulted or closed, this call fails at once without reaching
        ' the service.
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.MergeTaskGetMetaDataResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).MergeTaskGetMetaData(inValue)
        MergeTaskGetMetaDataReply = retVal.MergeTaskGetMetaDataReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' Forwards a request wrapper for notifications by record type; the record type travels inside
    ''' the request and is not examined here.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function NotificationGetByRecordType(ByVal request As CustomEventManager.BBDorveTecWebSvc.NotificationGetByRecordTypeRequest1) As CustomEventManager.BBDorveTecWebSvc.NotificationGetByRecordTypeResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.NotificationGetByRecordType
        Return MyBase.Channel.NotificationGetByRecordType(request)
    End Function
    
    ''' <summary>
    ''' Two-argument form of NotificationGetByRecordType, following the wrap, call and unwrap
    ''' sequence.
    ''' </summary>
    Public Function NotificationGetByRecordType(ByVal NotificationGetByRecordTypeRequest As CustomEventManager.BBDorveTecWebSvc.NotificationGetByRecordTypeRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef NotificationGetByRecordTypeReply As CustomEventManager.BBDorveTecWebSvc.NotificationGetByRecordTypeReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.NotificationGetByRecordTypeRequest1 = New CustomEventManager.BBDorveTecWebSvc.NotificationGetByRecordTypeRequest1()
        inValue.NotificationGetByRecordTypeRequest = NotificationGetByRecordTypeRequest
        ' Dispatches through the contract interface; the result is the wrapped
        ' NotificationGetByRecordTypeResponse.
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.NotificationGetByRecordTypeResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).NotificationGetByRecordType(inValue)
        NotificationGetByRecordTypeReply = retVal.NotificationGetByRecordTypeReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' Contract implementation for NotificationListForRecord; which record is meant is decided by
    ''' the request contents, not by this method.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function NotificationListForRecord(ByVal request As CustomEventManager.BBDorveTecWebSvc.NotificationListForRecordRequest1) As CustomEventManager.BBDorveTecWebSvc.NotificationListForRecordResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.NotificationListForRecord
        Return MyBase.Channel.NotificationListForRecord(request)
    End Function
    
    ''' <summary>
    ''' Returns the notification list inside the reply placed in the ByRef parameter, and the header
    ''' as the function result.
    ''' </summary>
    Public Function NotificationListForRecord(ByVal NotificationListForRecordRequest As CustomEventManager.BBDorveTecWebSvc.NotificationListForRecordRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef NotificationListForRecordReply As CustomEventManager.BBDorveTecWebSvc.NotificationListForRecordReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.NotificationListForRecordRequest1 = New CustomEventManager.BBDorveTecWebSvc.NotificationListForRecordRequest1()
        inValue.NotificationListForRecordRequest = NotificationListForRecordRequest
        ' No state from the earlier notification call above is involved; each operation builds and
        ' sends its own wrapper.
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.NotificationListForRecordResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).NotificationListForRecord(inValue)
        NotificationListForRecordReply = retVal.NotificationListForRecordReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' Forwards a page-definition list request wrapper to the channel without changing it.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function PageDefinitionGetListByRecordType(ByVal request As CustomEventManager.BBDorveTecWebSvc.PageDefinitionGetListByRecordTypeRequest1) As CustomEventManager.BBDorveTecWebSvc.PageDefinitionGetListByRecordTypeResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.PageDefinitionGetListByRecordType
        Return MyBase.Channel.PageDefinitionGetListByRecordType(request)
    End Function
    
    ''' <summary>
    ''' Two-argument form of PageDefinitionGetListByRecordType, for callers that hold only the plain
    ''' request type.
    ''' </summary>
    Public Function PageDefinitionGetListByRecordType(ByVal PageDefinitionGetListByRecordTypeRequest As CustomEventManager.BBDorveTecWebSvc.PageDefinitionGetListByRecordTypeRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef PageDefinitionGetListByRecordTypeReply As CustomEventManager.BBDorveTecWebSvc.PageDefinitionGetListByRecordTypeReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.PageDefinitionGetListByRecordTypeRequest1 = New CustomEventManager.BBDorveTecWebSvc.PageDefinitionGetListByRecordTypeRequest1()
        inValue.PageDefinitionGetListByRecordTypeRequest = PageDefinitionGetListByRecordTypeRequest
        ' Blocking call through the contract interface; the unwrapping below waits for its result.
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.PageDefinitionGetListByRecordTypeResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).PageDefinitionGetListByRecordType(inValue)
        PageDefinitionGetListByRecordTypeReply = retVal.PageDefinitionGetListByRecordTypeReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' Contract implementation for PageDefinitionGetMetaData, marked Advanced like the other
    ''' wrapper-level methods.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function PageDefinitionGetMetaData(ByVal request As CustomEventManager.BBDorveTecWebSvc.PageDefinitionGetMetaDataRequest1) As CustomEventManager.BBDorveTecWebSvc.PageDefinitionGetMetaDataResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.PageDefinitionGetMetaData
        Return MyBase.Channel.PageDefinitionGetMetaData(request)
    End Function
    
    ''' <summary>
    ''' Unwraps the PageDefinitionGetMetaDataResponse so the caller sees only the reply and the
    ''' header.
    ''' </summary>
    Public Function PageDefinitionGetMetaData(ByVal PageDefinitionGetMetaDataRequest As CustomEventManager.BBDorveTecWebSvc.PageDefinitionGetMetaDataRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef PageDefinitionGetMetaDataReply As CustomEventManager.BBDorveTecWebSvc.PageDefinitionGetMetaDataReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.PageDefinitionGetMetaDataRequest1 = New CustomEventManager.BBDorveTecWebSvc.PageDefinitionGetMetaDataRequest1()
        inValue.PageDefinitionGetMetaDataRequest = PageDefinitionGetMetaDataRequest
        ' The wrapper built just above is used only for this call and is not kept afterwards.
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.PageDefinitionGetMetaDataResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).PageDefinitionGetMetaData(inValue)
        PageDefinitionGetMetaDataReply = retVal.PageDefinitionGetMetaDataReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' Forwards a lookup-values request wrapper; the set of values returned is decided entirely by
    ''' the service's reply.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function QueryViewGetLookUpValues(ByVal request As CustomEventManager.BBDorveTecWebSvc.QueryViewGetLookUpValuesRequest1) As CustomEventManager.BBDorveTecWebSvc.QueryViewGetLookUpValuesResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.QueryViewGetLookUpValues
        Return MyBase.Channel.QueryViewGetLookUpValues(request)
    End Function
    
    ''' <summary>
    ''' Two-argument form of QueryViewGetLookUpValues; passing a QueryViewGetLookUpValuesRequest1
    ''' instead would select the one-argument method above.
    ''' </summary>
    Public Function QueryViewGetLookUpValues(ByVal QueryViewGetLookUpValuesRequest As CustomEventManager.BBDorveTecWebSvc.QueryViewGetLookUpValuesRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef QueryViewGetLookUpValuesReply As CustomEventManager.BBDorveTecWebSvc.QueryViewGetLookUpValuesReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.QueryViewGetLookUpValuesRequest1 = New CustomEventManager.BBDorveTecWebSvc.QueryViewGetLookUpValuesRequest1()
        inValue.QueryViewGetLookUpValuesRequest = QueryViewGetLookUpValuesRequest
        ' The lookup call goes to the channel by way of the contract method, and any exception it
        ' raises reaches the caller unchanged.
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.QueryViewGetLookUpValuesResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).QueryViewGetLookUpValues(inValue)
        QueryViewGetLookUpValuesReply = retVal.QueryViewGetLookUpValuesReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' Contract implementation for QueryViewGetMetaData, forwarding the wrapper to the channel.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function QueryViewGetMetaData(ByVal request As CustomEventManager.BBDorveTecWebSvc.QueryViewGetMetaDataRequest1) As CustomEventManager.BBDorveTecWebSvc.QueryViewGetMetaDataResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.QueryViewGetMetaData
        Return MyBase.Channel.QueryViewGetMetaData(request)
    End Function
    
    ''' <summary>
    ''' Wraps the query-view metadata request and unwraps the response into the ByRef reply and the
    ''' returned header.
    ''' </summary>
    Public Function QueryViewGetMetaData(ByVal QueryViewGetMetaDataRequest As CustomEventManager.BBDorveTecWebSvc.QueryViewGetMetaDataRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef QueryViewGetMetaDataReply As CustomEventManager.BBDorveTecWebSvc.QueryViewGetMetaDataReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.QueryViewGetMetaDataRequest1 = New CustomEventManager.BBDorveTecWebSvc.QueryViewGetMetaDataRequest1()
        inValue.QueryViewGetMetaDataRequest = QueryViewGetMetaDataRequest
        ' Unlike the forwarding method, this line goes through the interface rather than touching
        ' Channel directly.
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.QueryViewGetMetaDataResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).QueryViewGetMetaData(inValue)
        QueryViewGetMetaDataReply = retVal.QueryViewGetMetaDataReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' Forwards a root-list request wrapper to the channel and returns the wrapped response without
    ''' inspecting it.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function QueryViewGetRootList(ByVal request As CustomEventManager.BBDorveTecWebSvc.QueryViewGetRootListRequest1) As CustomEventManager.BBDorveTecWebSvc.QueryViewGetRootListResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.QueryViewGetRootList
        Return MyBase.Channel.QueryViewGetRootList(request)
    End Function
    
    ''' <summary>
    ''' Two-argument form of QueryViewGetRootList; the root list comes back inside the
    ''' QueryViewGetRootListReply.
    ''' </summary>
    Public Function QueryViewGetRootList(ByVal QueryViewGetRootListRequest As CustomEventManager.BBDorveTecWebSvc.QueryViewGetRootListRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef QueryViewGetRootListReply As CustomEventManager.BBDorveTecWebSvc.QueryViewGetRootListReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.QueryViewGetRootListRequest1 = New CustomEventManager.BBDorveTecWebSvc.QueryViewGetRootListRequest1()
        inValue.QueryViewGetRootListRequest = QueryViewGetRootListRequest
        ' Each call fetches the list again, because this class keeps nothing from earlier
        ' responses.
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.QueryViewGetRootListResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).QueryViewGetRootList(inValue)
        QueryViewGetRootListReply = retVal.QueryViewGetRootListReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' Contract implementation for QueryViewGetTree, forwarding the whole-tree request wrapper to
    ''' the channel.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function QueryViewGetTree(ByVal request As CustomEventManager.BBDorveTecWebSvc.QueryViewGetTreeRequest1) As CustomEventManager.BBDorveTecWebSvc.QueryViewGetTreeResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.QueryViewGetTree
        Return MyBase.Channel.QueryViewGetTree(request)
    End Function
    
    ''' <summary>
    ''' Two-argument form of QueryViewGetTree; the QueryViewGetTreeNode methods below use their own
    ''' node-level request and reply types.
    ''' </summary>
    Public Function QueryViewGetTree(ByVal QueryViewGetTreeRequest As CustomEventManager.BBDorveTecWebSvc.QueryViewGetTreeRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef QueryViewGetTreeReply As CustomEventManager.BBDorveTecWebSvc.QueryViewGetTreeReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.QueryViewGetTreeRequest1 = New CustomEventManager.BBDorveTecWebSvc.QueryViewGetTreeRequest1()
        inValue.QueryViewGetTreeRequest = QueryViewGetTreeRequest
        ' Blocks until the tree response has been received and deserialised, or until the call
        ' throws.
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.QueryViewGetTreeResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).QueryViewGetTree(inValue)
        QueryViewGetTreeReply = retVal.QueryViewGetTreeReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' Forwards a single-node request wrapper to the channel.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function QueryViewGetTreeNode(ByVal request As CustomEventManager.BBDorveTecWebSvc.QueryViewGetTreeNodeRequest1) As CustomEventManager.BBDorveTecWebSvc.QueryViewGetTreeNodeResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.QueryViewGetTreeNode
        Return MyBase.Channel.QueryViewGetTreeNode(request)
    End Function
    
    ''' <summary>
    ''' Two-argument form of QueryViewGetTreeNode; which node is fetched depends only on the request
    ''' passed in.
    ''' </summary>
    Public Function QueryViewGetTreeNode(ByVal QueryViewGetTreeNodeRequest As CustomEventManager.BBDorveTecWebSvc.QueryViewGetTreeNodeRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef QueryViewGetTreeNodeReply As CustomEventManager.BBDorveTecWebSvc.QueryViewGetTreeNodeReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.QueryViewGetTreeNodeRequest1 = New CustomEventManager.BBDorveTecWebSvc.QueryViewGetTreeNodeRequest1()
        inValue.QueryViewGetTreeNodeRequest = QueryViewGetTreeNodeRequest
        ' No link to any earlier QueryViewGetTree call exists here; each node request stands alone
        ' on the shared channel.
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.QueryViewGetTreeNodeResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).QueryViewGetTreeNode(inValue)
        QueryViewGetTreeNodeReply = retVal.QueryViewGetTreeNodeReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' Contract implementation for RecordOperationGetMetaData, passing the wrapper through to the
    ''' channel.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function RecordOperationGetMetaData(ByVal request As CustomEventManager.BBDorveTecWebSvc.RecordOperationGetMetaDataRequest1) As CustomEventManager.BBDorveTecWebSvc.RecordOperationGetMetaDataResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.RecordOperationGetMetaData
        Return MyBase.Channel.RecordOperationGetMetaData(request)
    End Function
    
    ''' <summary>
    ''' Unwraps the record-operation metadata response for callers that use the plain request and
    ''' reply types.
    ''' </summary>
    Public Function RecordOperationGetMetaData(ByVal RecordOperationGetMetaDataRequest As CustomEventManager.BBDorveTecWebSvc.RecordOperationGetMetaDataRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef RecordOperationGetMetaDataReply As CustomEventManager.BBDorveTecWebSvc.RecordOperationGetMetaDataReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.RecordOperationGetMetaDataRequest1 = New CustomEventManager.BBDorveTecWebSvc.RecordOperationGetMetaDataRequest1()
        inValue.RecordOperationGetMetaDataRequest = RecordOperationGetMetaDataRequest
        ' The interface call returns a RecordOperationGetMetaDataResponse, from which both outputs
        ' are taken.
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.RecordOperationGetMetaDataResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).RecordOperationGetMetaData(inValue)
        RecordOperationGetMetaDataReply = retVal.RecordOperationGetMetaDataReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' Forwards a prompt request wrapper to the channel; any prompt text is carried in the reply
    ''' and is not read here.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function RecordOperationGetPrompt(ByVal request As CustomEventManager.BBDorveTecWebSvc.RecordOperationGetPromptRequest1) As CustomEventManager.BBDorveTecWebSvc.RecordOperationGetPromptResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.RecordOperationGetPrompt
        Return MyBase.Channel.RecordOperationGetPrompt(request)
    End Function
    
    ''' <summary>
    ''' Two-argument form of RecordOperationGetPrompt, returning the prompt data through the ByRef
    ''' reply.
    ''' </summary>
    Public Function RecordOperationGetPrompt(ByVal RecordOperationGetPromptRequest As CustomEventManager.BBDorveTecWebSvc.RecordOperationGetPromptRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef RecordOperationGetPromptReply As CustomEventManager.BBDorveTecWebSvc.RecordOperationGetPromptReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.RecordOperationGetPromptRequest1 = New CustomEventManager.BBDorveTecWebSvc.RecordOperationGetPromptRequest1()
        inValue.RecordOperationGetPromptRequest = RecordOperationGetPromptRequest
        ' Exceptions from the prompt request are not caught, so on failure the caller's reply
        ' variable is left as it was.
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.RecordOperationGetPromptResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).RecordOperationGetPrompt(inValue)
        RecordOperationGetPromptReply = retVal.RecordOperationGetPromptReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' Contract implementation for RecordOperationPerformGetDeferredResult, forwarding the wrapper
    ''' to the channel like the other one-argument forms.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function RecordOperationPerformGetDeferredResult(ByVal request As CustomEventManager.BBDorveTecWebSvc.RecordOperationPerformGetDeferredResultRequest1) As CustomEventManager.BBDorveTecWebSvc.RecordOperationPerformGetDeferredResultResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.RecordOperationPerformGetDeferredResult
        Return MyBase.Channel.RecordOperationPerformGetDeferredResult(request)
    End Function
    
    ''' <summary>
    ''' This class keeps nothing between calls, so matching this request to whatever work it refers
    ''' to is up to the contents the caller puts in the request.
    ''' </summary>
    Public Function RecordOperationPerformGetDeferredResult(ByVal RecordOperationPerformGetDeferredResultRequest As CustomEventManager.BBDorveTecWebSvc.RecordOperationPerformGetDeferredResultRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef RecordOperationPerformGetDeferredResultReply As CustomEventManager.BBDorveTecWebSvc.RecordOperationPerformGetDeferredResultReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.RecordOperationPerformGetDeferredResultRequest1 = New CustomEventManager.BBDorveTecWebSvc.RecordOperationPerformGetDeferredResultRequest1()
        inValue.RecordOperationPerformGetDeferredResultRequest = RecordOperationPerformGetDeferredResultRequest
        ' Sent on the same channel as the other calls; nothing here waits, polls or repeats, so
        ' each call makes exactly one request.
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.RecordOperationPerformGetDeferredResultResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).RecordOperationPerformGetDeferredResult(inValue)
        RecordOperationPerformGetDeferredResultReply = retVal.RecordOperationPerformGetDeferredResultReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' Contract implementation for SearchListLoad, forwarding the wrapped search request to the
    ''' channel.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function SearchListLoad(ByVal request As CustomEventManager.BBDorveTecWebSvc.SearchListLoadRequest1) As CustomEventManager.BBDorveTecWebSvc.SearchListLoadResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.SearchListLoad
        Return MyBase.Channel.SearchListLoad(request)
    End Function
    
    ''' <summary>
    ''' Two-argument form of SearchListLoad; the search results come back inside the
    ''' SearchListLoadReply.
    ''' </summary>
    Public Function SearchListLoad(ByVal SearchListLoadRequest As CustomEventManager.BBDorveTecWebSvc.SearchListLoadRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef SearchListLoadReply As CustomEventManager.BBDorveTecWebSvc.SearchListLoadReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.SearchListLoadRequest1 = New CustomEventManager.BBDorveTecWebSvc.SearchListLoadRequest1()
        inValue.SearchListLoadRequest = SearchListLoadRequest
        ' Any search criteria travel inside the request; this method passes them on without
        ' reading them.
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.SearchListLoadResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).SearchListLoad(inValue)
        SearchListLoadReply = retVal.SearchListLoadReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' Forwards a smart-query load request wrapper to the channel and returns the wrapped response.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function SmartQueryLoad(ByVal request As CustomEventManager.BBDorveTecWebSvc.SmartQueryLoadRequest1) As CustomEventManager.BBDorveTecWebSvc.SmartQueryLoadResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.SmartQueryLoad
        Return MyBase.Channel.SmartQueryLoad(request)
    End Function
    
    ''' <summary>
    ''' Two-argument form of SearchListLoad's neighbour SmartQueryLoad, following the same wrap,
    ''' call and unwrap steps.
    ''' </summary>
    Public Function SmartQueryLoad(ByVal SmartQueryLoadRequest As CustomEventManager.BBDorveTecWebSvc.SmartQueryLoadRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef SmartQueryLoadReply As CustomEventManager.BBDorveTecWebSvc.SmartQueryLoadReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.SmartQueryLoadRequest1 = New CustomEventManager.BBDorveTecWebSvc.SmartQueryLoadRequest1()
        inValue.SmartQueryLoadRequest = SmartQueryLoadRequest
        ' The reply and header read below belong to this load call only; a later deferred-result
        ' call returns its own pair.
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.SmartQueryLoadResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).SmartQueryLoad(inValue)
        SmartQueryLoadReply = retVal.SmartQueryLoadReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' Contract implementation for SmartQueryLoadGetDeferredResult; it is called in the same way as
    ''' SmartQueryLoad, and nothing in this class links the two calls.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function SmartQueryLoadGetDeferredResult(ByVal request As CustomEventManager.BBDorveTecWebSvc.SmartQueryLoadGetDeferredResultRequest1) As CustomEventManager.BBDorveTecWebSvc.SmartQueryLoadGetDeferredResultResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.SmartQueryLoadGetDeferredResult
        Return MyBase.Channel.SmartQueryLoadGetDeferredResult(request)
    End Function
    
    ''' <summary>
    ''' Any sequencing between a smart-query load and this call is left to the caller, since the
    ''' class keeps no record of earlier loads.
    ''' </summary>
    Public Function SmartQueryLoadGetDeferredResult(ByVal SmartQueryLoadGetDeferredResultRequest As CustomEventManager.BBDorveTecWebSvc.SmartQueryLoadGetDeferredResultRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef SmartQueryLoadGetDeferredResultReply As CustomEventManager.BBDorveTecWebSvc.SmartQueryLoadGetDeferredResultReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.SmartQueryLoadGetDeferredResultRequest1 = New CustomEventManager.BBDorveTecWebSvc.SmartQueryLoadGetDeferredResultRequest1()
        inValue.SmartQueryLoadGetDeferredResultRequest = SmartQueryLoadGetDeferredResultRequest
        ' Each call makes a single synchronous request; there is no built-in loop or delay.
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.SmartQueryLoadGetDeferredResultResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).SmartQueryLoadGetDeferredResult(inValue)
        SmartQueryLoadGetDeferredResultReply = retVal.SmartQueryLoadGetDeferredResultReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' Contract implementation for AdHocQueryProcess, forwarding the wrapped ad-hoc query request
    ''' to the channel.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function AdHocQueryProcess(ByVal request As CustomEventManager.BBDorveTecWebSvc.AdHocQueryProcessRequest1) As CustomEventManager.BBDorveTecWebSvc.AdHocQueryProcessResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.AdHocQueryProcess
        Return MyBase.Channel.AdHocQueryProcess(request)
    End Function
    
    ''' <summary>
    ''' Two-argument form of AdHocQueryProcess; the query definition travels inside the request and
    ''' is not examined on the client.
    ''' </summary>
    Public Function AdHocQueryProcess(ByVal AdHocQueryProcessRequest As CustomEventManager.BBDorveTecWebSvc.AdHocQueryProcessRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef AdHocQueryProcessReply As CustomEventManager.BBDorveTecWebSvc.AdHocQueryProcessReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.AdHocQueryProcessRequest1 = New CustomEventManager.BBDorveTecWebSvc.AdHocQueryProcessRequest1()
        inValue.AdHocQueryProcessRequest = AdHocQueryProcessRequest
        ' A channel error during processing propagates from here, and the query reply is then not
        ' assigned.
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.AdHocQueryProcessResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).AdHocQueryProcess(inValue)
        AdHocQueryProcessReply = retVal.AdHocQueryProcessReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' Contract implementation for AdHocQueryProcessGetDeferredResult; callers pass an
    ''' AdHocQueryProcessGetDeferredResultRequest1 and read the reply and header from the wrapped
    ''' response themselves.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function AdHocQueryProcessGetDeferredResult(ByVal request As CustomEventManager.BBDorveTecWebSvc.AdHocQueryProcessGetDeferredResultRequest1) As CustomEventManager.BBDorveTecWebSvc.AdHocQueryProcessGetDeferredResultResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.AdHocQueryProcessGetDeferredResult
        ' Like the other forwarding methods, it passes the wrapper to the inherited channel and
        ' returns the channel's response or exception unchanged.
        Return MyBase.Channel.AdHocQueryProcessGetDeferredResult(request)
    End Function
    
End Class

' Wraps a remote service contract in client methods built on the WCF ClientBase class, mostly
' giving each operation two entry points. The single-argument form takes a request wrapper object
' and passes it unchanged to the channel proxy that ClientBase supplies. The two-argument form
' builds that wrapper around a plain request and calls the single-argument form through the
' contract interface. It then hands the reply body back through a ByRef argument and returns the
' response's ResponseErrorHeader as the function value. Beyond what ClientBase holds for the
' channel, this code keeps no state between calls and imposes no order on them.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.ServiceModel
Imports System.Xml.Serialization


Partial Public Class DorveTecWebServiceSoapClient
    Inherits System.ServiceModel.ClientBase(Of CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap)
    Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap
    
    ''' <summary>
    ''' EditorBrowsableState.Advanced keeps this wrapper-form overload out of IntelliSense member
    ''' lists unless advanced members are shown, and it has no effect at run time. A Function with
    ''' no access modifier in a class is Public in Visual Basic, so code can still call it directly.
    ''' Through its Implements clause it also fills the contract interface's CurrencyExchangeRateGet
    ''' member.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function CurrencyExchangeRateGet(ByVal request As CustomEventManager.BBDorveTecWebSvc.CurrencyExchangeRateGetRequest1) As CustomEventManager.BBDorveTecWebSvc.CurrencyExchangeRateGetResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.CurrencyExchangeRateGet
        ' MyBase.Channel is the proxy ClientBase builds for the contract type, and the wrapper
        ' goes to it and the response comes back without any change here. A transport failure or
        ' service fault surfaces as an exception from this call. Once a WCF channel has faulted,
        ' later calls on the same client instance fail as well, so a caller that catches such an
        ' error generally needs a new client.
        Return MyBase.Channel.CurrencyExchangeRateGet(request)
    End Function
    
    ''' <summary>
    ''' This is the entry point most callers use: it takes the plain request and yields two results,
    ''' the reply body through the ByRef argument and the error header as the return value.
    ''' OutAttribute marks the ByRef argument as output only, so C# callers see an out parameter and
    ''' need not initialise it. Overload resolution picks this form for two arguments and the
    ''' wrapper form for one.
    ''' </summary>
    Public Function CurrencyExchangeRateGet(ByVal CurrencyExchangeRateGetRequest As CustomEventManager.BBDorveTecWebSvc.CurrencyExchangeRateGetRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef CurrencyExchangeRateGetReply As CustomEventManager.BBDorveTecWebSvc.CurrencyExchangeRateGetReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        ' The wrapper type with the 1 suffix is what the channel accepts. A fresh one is built on
        ' every call, so no value from an earlier request can carry over into this one.
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.CurrencyExchangeRateGetRequest1 = New CustomEventManager.BBDorveTecWebSvc.CurrencyExchangeRateGetRequest1()
        ' The plain request is stored exactly as given. Nothing here checks it for Nothing, so a
        ' Nothing request is still wrapped and sent on.
        inValue.CurrencyExchangeRateGetRequest = CurrencyExchangeRateGetRequest
        ' The call goes through the interface cast rather than straight to Channel, so it runs
        ' the wrapper-form overload above. Whatever that overload does is shared by both entry
        ' points. The cast always succeeds because this class implements DorveTecWebServiceSoap.
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.CurrencyExchangeRateGetResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).CurrencyExchangeRateGet(inValue)
        ' These reads run only after the call returns. If the call throws,
        ' CurrencyExchangeRateGetReply keeps whatever the caller held before and no header is
        ' returned. Example: after Dim rate As CurrencyExchangeRateGetReply and hdr =
        ' client.CurrencyExchangeRateGet(req, rate), rate holds
        ' retVal.CurrencyExchangeRateGetReply and hdr holds retVal.ResponseErrorHeader.
        CurrencyExchangeRateGetReply = retVal.CurrencyExchangeRateGetReply
        ' The header is handed back without being examined, so inspecting it is left to the
        ' caller. A normal return only means the exchange completed; it does not say what the
        ' header reports.
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' This follows the same wrapper-form pattern as CurrencyExchangeRateGet: it is hidden from
    ''' ordinary IntelliSense lists, yet public, and bound to the contract member of the same name.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function CurrencyExchangeRateGetLatest(ByVal request As CustomEventManager.BBDorveTecWebSvc.CurrencyExchangeRateGetLatestRequest1) As CustomEventManager.BBDorveTecWebSvc.CurrencyExchangeRateGetLatestResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.CurrencyExchangeRateGetLatest
        ' The body only forwards to the channel proxy. The two-argument overload also ends up
        ' here, so a change meant to affect both ways of calling CurrencyExchangeRateGetLatest
        ' belongs in this body.
        Return MyBase.Channel.CurrencyExchangeRateGetLatest(request)
    End Function
    
    ''' <summary>
    ''' The response is split in two for the caller. CurrencyExchangeRateGetLatestReply receives the
    ''' body, and the function value carries ResponseErrorHeader.
    ''' </summary>
    Public Function CurrencyExchangeRateGetLatest(ByVal CurrencyExchangeRateGetLatestRequest As CustomEventManager.BBDorveTecWebSvc.CurrencyExchangeRateGetLatestRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef CurrencyExchangeRateGetLatestReply As CustomEventManager.BBDorveTecWebSvc.CurrencyExchangeRateGetLatestReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.CurrencyExchangeRateGetLatestRequest1 = New CustomEventManager.BBDorveTecWebSvc.CurrencyExchangeRateGetLatestRequest1()
        inValue.CurrencyExchangeRateGetLatestRequest = CurrencyExchangeRateGetLatestRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.CurrencyExchangeRateGetLatestResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).CurrencyExchangeRateGetLatest(inValue)
        ' If the response's reply member is Nothing, Nothing is handed out unchanged. The caller
        ' can only notice this by testing the ByRef argument afterwards.
        CurrencyExchangeRateGetLatestReply = retVal.CurrencyExchangeRateGetLatestReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' This is the wrapper-form overload for CurrencyGet. A caller passing a CurrencyGetRequest1 it
    ''' built itself lands here directly and receives the whole CurrencyGetResponse, header
    ''' included, instead of the split results of the overload below.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function CurrencyGet(ByVal request As CustomEventManager.BBDorveTecWebSvc.CurrencyGetRequest1) As CustomEventManager.BBDorveTecWebSvc.CurrencyGetResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.CurrencyGet
        Return MyBase.Channel.CurrencyGet(request)
    End Function
    
    ''' <summary>
    ''' The reply argument is written exactly once, after a successful call, and the header is
    ''' returned. Neither value is altered or validated on the way out.
    ''' </summary>
    Public Function CurrencyGet(ByVal CurrencyGetRequest As CustomEventManager.BBDorveTecWebSvc.CurrencyGetRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef CurrencyGetReply As CustomEventManager.BBDorveTecWebSvc.CurrencyGetReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.CurrencyGetRequest1 = New CustomEventManager.BBDorveTecWebSvc.CurrencyGetRequest1()
        inValue.CurrencyGetRequest = CurrencyGetRequest
        ' The call is synchronous: the current thread blocks until the channel returns the
        ' response or throws. Calling this from a UI thread therefore holds that thread for the
        ' whole round trip.
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.CurrencyGetResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).CurrencyGet(inValue)
        CurrencyGetReply = retVal.CurrencyGetReply
        ' Reading retVal's members here and on the line above assumes the channel returned a
        ' response object. With a Nothing response, these member reads would throw
        ' NullReferenceException.
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' This is the interface implementation for DashboardGetMetaData. The two-argument overload
    ''' dispatches through the interface, so replacing this body changes behaviour for both ways of
    ''' calling the operation.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function DashboardGetMetaData(ByVal request As CustomEventManager.BBDorveTecWebSvc.DashboardGetMetaDataRequest1) As CustomEventManager.BBDorveTecWebSvc.DashboardGetMetaDataResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.DashboardGetMetaData
        Return MyBase.Channel.DashboardGetMetaData(request)
    End Function
    
    ''' <summary>
    ''' A caller who reads only the return value gets the header and misses the reply. The reply
    ''' arrives only through the DashboardGetMetaDataReply argument.
    ''' </summary>
    Public Function DashboardGetMetaData(ByVal DashboardGetMetaDataRequest As CustomEventManager.BBDorveTecWebSvc.DashboardGetMetaDataRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef DashboardGetMetaDataReply As CustomEventManager.BBDorveTecWebSvc.DashboardGetMetaDataReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.DashboardGetMetaDataRequest1 = New CustomEventManager.BBDorveTecWebSvc.DashboardGetMetaDataRequest1()
        inValue.DashboardGetMetaDataRequest = DashboardGetMetaDataRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.DashboardGetMetaDataResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).DashboardGetMetaData(inValue)
        ' Both values come from the same retVal. Because the ByRef argument is assigned before the
        ' return, the caller has the reply even if it ignores the header.
        DashboardGetMetaDataReply = retVal.DashboardGetMetaDataReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' This is the wrapper form for DataFormGetDropDownValueList, tied to the contract member by
    ''' its signature. Changing its parameter or return type would break the Implements clause and
    ''' stop the class from compiling.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function DataFormGetDropDownValueList(ByVal request As CustomEventManager.BBDorveTecWebSvc.DataFormGetDropDownValueListRequest1) As CustomEventManager.BBDorveTecWebSvc.DataFormGetDropDownValueListResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.DataFormGetDropDownValueList
        Return MyBase.Channel.DataFormGetDropDownValueList(request)
    End Function
    
    ''' <summary>
    ''' The plain request and reply types are separate from the wrapper type with the 1 suffix and
    ''' the Response type. This overload is where the pair converts between them.
    ''' </summary>
    Public Function DataFormGetDropDownValueList(ByVal DataFormGetDropDownValueListRequest As CustomEventManager.BBDorveTecWebSvc.DataFormGetDropDownValueListRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef DataFormGetDropDownValueListReply As CustomEventManager.BBDorveTecWebSvc.DataFormGetDropDownValueListReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.DataFormGetDropDownValueListRequest1 = New CustomEventManager.BBDorveTecWebSvc.DataFormGetDropDownValueListRequest1()
        inValue.DataFormGetDropDownValueListRequest = DataFormGetDropDownValueListRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.DataFormGetDropDownValueListResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).DataFormGetDropDownValueList(inValue)
        ' Example: if the response's reply member is set and its header is Nothing, the caller
        ' ends with that reply in DataFormGetDropDownValueListReply and Nothing as the result. A
        ' Nothing result therefore does not by itself mean the reply is missing.
        DataFormGetDropDownValueListReply = retVal.DataFormGetDropDownValueListReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' This is the entry for DataFormInstanceGetMetaData that is hidden from IntelliSense. Its only
    ''' work is the channel call, so it returns whatever response object the proxy produces.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function DataFormInstanceGetMetaData(ByVal request As CustomEventManager.BBDorveTecWebSvc.DataFormInstanceGetMetaDataRequest1) As CustomEventManager.BBDorveTecWebSvc.DataFormInstanceGetMetaDataResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.DataFormInstanceGetMetaData
        Return MyBase.Channel.DataFormInstanceGetMetaData(request)
    End Function
    
    ''' <summary>
    ''' The ByRef argument is assigned whether or not the returned header is set. Callers must
    ''' decide for themselves how to weigh the two results.
    ''' </summary>
    Public Function DataFormInstanceGetMetaData(ByVal DataFormInstanceGetMetaDataRequest As CustomEventManager.BBDorveTecWebSvc.DataFormInstanceGetMetaDataRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef DataFormInstanceGetMetaDataReply As CustomEventManager.BBDorveTecWebSvc.DataFormInstanceGetMetaDataReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.DataFormInstanceGetMetaDataRequest1 = New CustomEventManager.BBDorveTecWebSvc.DataFormInstanceGetMetaDataRequest1()
        inValue.DataFormInstanceGetMetaDataRequest = DataFormInstanceGetMetaDataRequest
        ' Any exception from the channel propagates out of this line unchanged. No Try block in
        ' this method catches or translates it.
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.DataFormInstanceGetMetaDataResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).DataFormInstanceGetMetaData(inValue)
        DataFormInstanceGetMetaDataReply = retVal.DataFormInstanceGetMetaDataReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' This is the wrapper form of DataFormLoad, bound to the contract member of the same name and
    ''' forwarding straight to the channel.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function DataFormLoad(ByVal request As CustomEventManager.BBDorveTecWebSvc.DataFormLoadRequest1) As CustomEventManager.BBDorveTecWebSvc.DataFormLoadResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.DataFormLoad
        Return MyBase.Channel.DataFormLoad(request)
    End Function
    
    ''' <summary>
    ''' If the caller passes a variable that already holds a DataFormLoadReply, a successful call
    ''' replaces that reference. The object it held before is not modified by this code.
    ''' </summary>
    Public Function DataFormLoad(ByVal DataFormLoadRequest As CustomEventManager.BBDorveTecWebSvc.DataFormLoadRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef DataFormLoadReply As CustomEventManager.BBDorveTecWebSvc.DataFormLoadReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.DataFormLoadRequest1 = New CustomEventManager.BBDorveTecWebSvc.DataFormLoadRequest1()
        inValue.DataFormLoadRequest = DataFormLoadRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.DataFormLoadResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).DataFormLoad(inValue)
        ' Option Strict Off allows implicit narrowing, but none happens on this line or the next,
        ' because each value already has the declared type of its target.
        DataFormLoadReply = retVal.DataFormLoadReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' The DataFormSave exchange has no retry. A failed exchange is reported once, as an exception,
    ''' and this code does not resend the request.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function DataFormSave(ByVal request As CustomEventManager.BBDorveTecWebSvc.DataFormSaveRequest1) As CustomEventManager.BBDorveTecWebSvc.DataFormSaveResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.DataFormSave
        Return MyBase.Channel.DataFormSave(request)
    End Function
    
    ''' <summary>
    ''' The error header is the function value, so a statement that calls this and discards the
    ''' result still runs the operation and still sets DataFormSaveReply.
    ''' </summary>
    Public Function DataFormSave(ByVal DataFormSaveRequest As CustomEventManager.BBDorveTecWebSvc.DataFormSaveRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef DataFormSaveReply As CustomEventManager.BBDorveTecWebSvc.DataFormSaveReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.DataFormSaveRequest1 = New CustomEventManager.BBDorveTecWebSvc.DataFormSaveRequest1()
        inValue.DataFormSaveRequest = DataFormSaveRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.DataFormSaveResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).DataFormSave(inValue)
        DataFormSaveReply = retVal.DataFormSaveReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' EditorBrowsable only affects editors. At run time this is an ordinary public method, and the
    ''' interface's DataFormSupportsWebUI member maps to it.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function DataFormSupportsWebUI(ByVal request As CustomEventManager.BBDorveTecWebSvc.DataFormSupportsWebUIRequest1) As CustomEventManager.BBDorveTecWebSvc.DataFormSupportsWebUIResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.DataFormSupportsWebUI
        Return MyBase.Channel.DataFormSupportsWebUI(request)
    End Function
    
    ''' <summary>
    ''' The method wraps the request, dispatches through the interface and unpacks the response.
    ''' DataFormSupportsWebUIReply is handed over as the channel produced it, with no interpretation
    ''' here.
    ''' </summary>
    Public Function DataFormSupportsWebUI(ByVal DataFormSupportsWebUIRequest As CustomEventManager.BBDorveTecWebSvc.DataFormSupportsWebUIRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef DataFormSupportsWebUIReply As CustomEventManager.BBDorveTecWebSvc.DataFormSupportsWebUIReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.DataFormSupportsWebUIRequest1 = New CustomEventManager.BBDorveTecWebSvc.DataFormSupportsWebUIRequest1()
        inValue.DataFormSupportsWebUIRequest = DataFormSupportsWebUIRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.DataFormSupportsWebUIResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).DataFormSupportsWebUI(inValue)
        DataFormSupportsWebUIReply = retVal.DataFormSupportsWebUIReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' This is the wrapper-form overload that passes a DataListGetMetaDataRequest1 straight to the
    ''' channel and returns its response whole.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function DataListGetMetaData(ByVal request As CustomEventManager.BBDorveTecWebSvc.DataListGetMetaDataRequest1) As CustomEventManager.BBDorveTecWebSvc.DataListGetMetaDataResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.DataListGetMetaData
        Return MyBase.Channel.DataListGetMetaData(request)
    End Function
    
    Public Function DataListGetMetaData(ByVal DataListGetMetaDataRequest As CustomEventManager.BBDorveTecWebSvc.DataListGetMetaDataRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef DataListGetMetaDataReply As CustomEventManager.BBDorveTecWebSvc.DataListGetMetaDataReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.DataListGetMetaDataRequest1 = New CustomEventManager.BBDorveTecWebSvc.DataListGetMetaDataRequest1()
        inValue.DataListGetMetaDataRequest = DataListGetMetaDataRequest
        ' retVal keeps the response only for the length of this call, and the method stores no
        ' reference to it afterwards. Each call's results live only in what the caller receives.
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.DataListGetMetaDataResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).DataListGetMetaData(inValue)
        DataListGetMetaDataReply = retVal.DataListGetMetaDataReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' Each DataListLoadMore call is an independent request and reply. This class holds no
    ''' per-operation state, so any information a follow-up call needs must travel in the request
    ''' the caller supplies.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function DataListLoadMore(ByVal request As CustomEventManager.BBDorveTecWebSvc.DataListLoadMoreRequest1) As CustomEventManager.BBDorveTecWebSvc.DataListLoadMoreResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.DataListLoadMore
        Return MyBase.Channel.DataListLoadMore(request)
    End Function
    
    ''' <summary>
    ''' The two-argument form for DataListLoadMore returns ResponseErrorHeader and passes the body
    ''' out through DataListLoadMoreReply, the same split as the overloads above.
    ''' </summary>
    Public Function DataListLoadMore(ByVal DataListLoadMoreRequest As CustomEventManager.BBDorveTecWebSvc.DataListLoadMoreRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef DataListLoadMoreReply As CustomEventManager.BBDorveTecWebSvc.DataListLoadMoreReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.DataListLoadMoreRequest1 = New CustomEventManager.BBDorveTecWebSvc.DataListLoadMoreRequest1()
        inValue.DataListLoadMoreRequest = DataListLoadMoreRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.DataListLoadMoreResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).DataListLoadMore(inValue)
        ' The assignment happens only on a normal return. A caller that catches an exception from
        ' this method should not rely on DataListLoadMoreReply holding a new value.
        DataListLoadMoreReply = retVal.DataListLoadMoreReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' This is the wrapper form for SimpleDataListGetMetaData, public but hidden from ordinary
    ''' member lists, and a single channel call.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function SimpleDataListGetMetaData(ByVal request As CustomEventManager.BBDorveTecWebSvc.SimpleDataListGetMetaDataRequest1) As CustomEventManager.BBDorveTecWebSvc.SimpleDataListGetMetaDataResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.SimpleDataListGetMetaData
        Return MyBase.Channel.SimpleDataListGetMetaData(request)
    End Function
    
    ''' <summary>
    ''' A one-argument call resolves to the overload above and returns the whole response. This
    ''' overload is chosen only when the ByRef reply argument is also supplied.
    ''' </summary>
    Public Function SimpleDataListGetMetaData(ByVal SimpleDataListGetMetaDataRequest As CustomEventManager.BBDorveTecWebSvc.SimpleDataListGetMetaDataRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef SimpleDataListGetMetaDataReply As CustomEventManager.BBDorveTecWebSvc.SimpleDataListGetMetaDataReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.SimpleDataListGetMetaDataRequest1 = New CustomEventManager.BBDorveTecWebSvc.SimpleDataListGetMetaDataRequest1()
        inValue.SimpleDataListGetMetaDataRequest = SimpleDataListGetMetaDataRequest
        ' Dispatch goes through the contract interface to the method above, so this overload and
        ' the wrapper form always send the same wrapper type over the channel.
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.SimpleDataListGetMetaDataResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).SimpleDataListGetMetaData(inValue)
        SimpleDataListGetMetaDataReply = retVal.SimpleDataListGetMetaDataReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' This is the wrapper form for SimpleDataListGetTranslation. It adds nothing beyond the
    ''' channel call, so behaviour comes entirely from the proxy and the service.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function SimpleDataListGetTranslation(ByVal request As CustomEventManager.BBDorveTecWebSvc.SimpleDataListGetTranslationRequest1) As CustomEventManager.BBDorveTecWebSvc.SimpleDataListGetTranslationResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.SimpleDataListGetTranslation
        Return MyBase.Channel.SimpleDataListGetTranslation(request)
    End Function
    
    ''' <summary>
    ''' The two-argument overload for SimpleDataListGetTranslation builds a new wrapper per call, so
    ''' separate calls do not share request objects.
    ''' </summary>
    Public Function SimpleDataListGetTranslation(ByVal SimpleDataListGetTranslationRequest As CustomEventManager.BBDorveTecWebSvc.SimpleDataListGetTranslationRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef SimpleDataListGetTranslationReply As CustomEventManager.BBDorveTecWebSvc.SimpleDataListGetTranslationReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.SimpleDataListGetTranslationRequest1 = New CustomEventManager.BBDorveTecWebSvc.SimpleDataListGetTranslationRequest1()
        inValue.SimpleDataListGetTranslationRequest = SimpleDataListGetTranslationRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.SimpleDataListGetTranslationResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).SimpleDataListGetTranslation(inValue)
        ' Example: a caller that passes a variable holding Nothing gets
        ' retVal.SimpleDataListGetTranslationReply in it after the call. If the response's member
        ' is also Nothing, the variable stays Nothing.
        SimpleDataListGetTranslationReply = retVal.SimpleDataListGetTranslationReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' This is the wrapper form for SimpleDataListLoad, bound by its Implements clause to the
    ''' contract member with the same name.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function SimpleDataListLoad(ByVal request As CustomEventManager.BBDorveTecWebSvc.SimpleDataListLoadRequest1) As CustomEventManager.BBDorveTecWebSvc.SimpleDataListLoadResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.SimpleDataListLoad
        Return MyBase.Channel.SimpleDataListLoad(request)
    End Function
    
    ''' <summary>
    ''' The method returns ResponseErrorHeader and passes SimpleDataListLoadReply through the ByRef
    ''' argument. Both come from one response object, so they always describe the same exchange.
    ''' </summary>
    Public Function SimpleDataListLoad(ByVal SimpleDataListLoadRequest As CustomEventManager.BBDorveTecWebSvc.SimpleDataListLoadRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef SimpleDataListLoadReply As CustomEventManager.BBDorveTecWebSvc.SimpleDataListLoadReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.SimpleDataListLoadRequest1 = New CustomEventManager.BBDorveTecWebSvc.SimpleDataListLoadRequest1()
        inValue.SimpleDataListLoadRequest = SimpleDataListLoadRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.SimpleDataListLoadResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).SimpleDataListLoad(inValue)
        SimpleDataListLoadReply = retVal.SimpleDataListLoadReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' This is the wrapper form for EmailGetDbMailConfigInfo; like the others, it is public despite
    ''' EditorBrowsableState.Advanced.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function EmailGetDbMailConfigInfo(ByVal request As CustomEventManager.BBDorveTecWebSvc.EmailGetDbMailConfigInfoRequest1) As CustomEventManager.BBDorveTecWebSvc.EmailGetDbMailConfigInfoResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.EmailGetDbMailConfigInfo
        Return MyBase.Channel.EmailGetDbMailConfigInfo(request)
    End Function
    
    ''' <summary>
    ''' The two-argument overload unpacks the EmailGetDbMailConfigInfoResponse into its reply member
    ''' and its header member, in that order.
    ''' </summary>
    Public Function EmailGetDbMailConfigInfo(ByVal EmailGetDbMailConfigInfoRequest As CustomEventManager.BBDorveTecWebSvc.EmailGetDbMailConfigInfoRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef EmailGetDbMailConfigInfoReply As CustomEventManager.BBDorveTecWebSvc.EmailGetDbMailConfigInfoReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.EmailGetDbMailConfigInfoRequest1 = New CustomEventManager.BBDorveTecWebSvc.EmailGetDbMailConfigInfoRequest1()
        inValue.EmailGetDbMailConfigInfoRequest = EmailGetDbMailConfigInfoRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.EmailGetDbMailConfigInfoResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).EmailGetDbMailConfigInfo(inValue)
        EmailGetDbMailConfigInfoReply = retVal.EmailGetDbMailConfigInfoReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' The EmailSendToAppUser request goes to the channel exactly once per call. This code neither
    ''' queues nor repeats it.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function EmailSendToAppUser(ByVal request As CustomEventManager.BBDorveTecWebSvc.EmailSendToAppUserRequest1) As CustomEventManager.BBDorveTecWebSvc.EmailSendToAppUserResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.EmailSendToAppUser
        Return MyBase.Channel.EmailSendToAppUser(request)
    End Function
    
    ''' <summary>
    ''' A normal return means the channel delivered a response. What the service did is reported
    ''' only through EmailSendToAppUserReply and the returned header.
    ''' </summary>
    Public Function EmailSendToAppUser(ByVal EmailSendToAppUserRequest As CustomEventManager.BBDorveTecWebSvc.EmailSendToAppUserRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef EmailSendToAppUserReply As CustomEventManager.BBDorveTecWebSvc.EmailSendToAppUserReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.EmailSendToAppUserRequest1 = New CustomEventManager.BBDorveTecWebSvc.EmailSendToAppUserRequest1()
        inValue.EmailSendToAppUserRequest = EmailSendToAppUserRequest
        ' The channel call blocks this thread until the reply arrives or the exchange fails with
        ' an exception.
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.EmailSendToAppUserResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).EmailSendToAppUser(inValue)
        EmailSendToAppUserReply = retVal.EmailSendToAppUserReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' This is the wrapper form for GetGeneralPurposeEmailStatus, forwarding the wrapper object
    ''' untouched to the proxy.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function GetGeneralPurposeEmailStatus(ByVal request As CustomEventManager.BBDorveTecWebSvc.GetGeneralPurposeEmailStatusRequest1) As CustomEventManager.BBDorveTecWebSvc.GetGeneralPurposeEmailStatusResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.GetGeneralPurposeEmailStatus
        Return MyBase.Channel.GetGeneralPurposeEmailStatus(request)
    End Function
    
    ''' <summary>
    ''' This overload returns the header and passes GetGeneralPurposeEmailStatusReply out by
    ''' reference, set only after a successful call.
    ''' </summary>
    Public Function GetGeneralPurposeEmailStatus(ByVal GetGeneralPurposeEmailStatusRequest As CustomEventManager.BBDorveTecWebSvc.GetGeneralPurposeEmailStatusRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef GetGeneralPurposeEmailStatusReply As CustomEventManager.BBDorveTecWebSvc.GetGeneralPurposeEmailStatusReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.GetGeneralPurposeEmailStatusRequest1 = New CustomEventManager.BBDorveTecWebSvc.GetGeneralPurposeEmailStatusRequest1()
        inValue.GetGeneralPurposeEmailStatusRequest = GetGeneralPurposeEmailStatusRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.GetGeneralPurposeEmailStatusResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).GetGeneralPurposeEmailStatus(inValue)
        GetGeneralPurposeEmailStatusReply = retVal.GetGeneralPurposeEmailStatusReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' This is the wrapper form for SendGeneralPurposeEmail. A fault here can leave the client's
    ''' channel unusable for later calls of any operation on the same instance.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function SendGeneralPurposeEmail(ByVal request As CustomEventManager.BBDorveTecWebSvc.SendGeneralPurposeEmailRequest1) As CustomEventManager.BBDorveTecWebSvc.SendGeneralPurposeEmailResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.SendGeneralPurposeEmail
        Return MyBase.Channel.SendGeneralPurposeEmail(request)
    End Function
    
    ''' <summary>
    ''' No request field is checked or defaulted before sending. The service sees
    ''' SendGeneralPurposeEmailRequest exactly as the caller built it.
    ''' </summary>
    Public Function SendGeneralPurposeEmail(ByVal SendGeneralPurposeEmailRequest As CustomEventManager.BBDorveTecWebSvc.SendGeneralPurposeEmailRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef SendGeneralPurposeEmailReply As CustomEventManager.BBDorveTecWebSvc.SendGeneralPurposeEmailReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.SendGeneralPurposeEmailRequest1 = New CustomEventManager.BBDorveTecWebSvc.SendGeneralPurposeEmailRequest1()
        inValue.SendGeneralPurposeEmailRequest = SendGeneralPurposeEmailRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.SendGeneralPurposeEmailResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).SendGeneralPurposeEmail(inValue)
        ' The reply is copied out before the return, so SendGeneralPurposeEmailReply is set even
        ' when the caller discards the returned header.
        SendGeneralPurposeEmailReply = retVal.SendGeneralPurposeEmailReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' This is the wrapper form for ExportDefinitionGetIDByName, a single forwarding call bound to
    ''' the contract member.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function ExportDefinitionGetIDByName(ByVal request As CustomEventManager.BBDorveTecWebSvc.ExportDefinitionGetIDByNameRequest1) As CustomEventManager.BBDorveTecWebSvc.ExportDefinitionGetIDByNameResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.ExportDefinitionGetIDByName
        Return MyBase.Channel.ExportDefinitionGetIDByName(request)
    End Function
    
    ''' <summary>
    ''' The ExportDefinitionGetIDByNameReply argument receives the body of the response, and the
    ''' header is returned for the caller to examine.
    ''' </summary>
    Public Function ExportDefinitionGetIDByName(ByVal ExportDefinitionGetIDByNameRequest As CustomEventManager.BBDorveTecWebSvc.ExportDefinitionGetIDByNameRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef ExportDefinitionGetIDByNameReply As CustomEventManager.BBDorveTecWebSvc.ExportDefinitionGetIDByNameReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.ExportDefinitionGetIDByNameRequest1 = New CustomEventManager.BBDorveTecWebSvc.ExportDefinitionGetIDByNameRequest1()
        inValue.ExportDefinitionGetIDByNameRequest = ExportDefinitionGetIDByNameRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.ExportDefinitionGetIDByNameResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).ExportDefinitionGetIDByName(inValue)
        ExportDefinitionGetIDByNameReply = retVal.ExportDefinitionGetIDByNameReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' This is the wrapper form for ExportDefinitionLoad; any exception from the channel passes
    ''' straight through it.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function ExportDefinitionLoad(ByVal request As CustomEventManager.BBDorveTecWebSvc.ExportDefinitionLoadRequest1) As CustomEventManager.BBDorveTecWebSvc.ExportDefinitionLoadResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.ExportDefinitionLoad
        Return MyBase.Channel.ExportDefinitionLoad(request)
    End Function
    
    ''' <summary>
    ''' This overload returns ResponseErrorHeader and passes ExportDefinitionLoadReply out, matching
    ''' the other two-argument overloads in this class.
    ''' </summary>
    Public Function ExportDefinitionLoad(ByVal ExportDefinitionLoadRequest As CustomEventManager.BBDorveTecWebSvc.ExportDefinitionLoadRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef ExportDefinitionLoadReply As CustomEventManager.BBDorveTecWebSvc.ExportDefinitionLoadReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.ExportDefinitionLoadRequest1 = New CustomEventManager.BBDorveTecWebSvc.ExportDefinitionLoadRequest1()
        inValue.ExportDefinitionLoadRequest = ExportDefinitionLoadRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.ExportDefinitionLoadResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).ExportDefinitionLoad(inValue)
        ExportDefinitionLoadReply = retVal.ExportDefinitionLoadReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' The wrapper form for ExportDefinitionSave makes one channel call and adds no retry or error
    ''' translation.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function ExportDefinitionSave(ByVal request As CustomEventManager.BBDorveTecWebSvc.ExportDefinitionSaveRequest1) As CustomEventManager.BBDorveTecWebSvc.ExportDefinitionSaveResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.ExportDefinitionSave
        Return MyBase.Channel.ExportDefinitionSave(request)
    End Function
    
    ''' <summary>
    ''' The two-argument overload for ExportDefinitionSave fills ExportDefinitionSaveReply only when
    ''' the call returns normally.
    ''' </summary>
    Public Function ExportDefinitionSave(ByVal ExportDefinitionSaveRequest As CustomEventManager.BBDorveTecWebSvc.ExportDefinitionSaveRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef ExportDefinitionSaveReply As CustomEventManager.BBDorveTecWebSvc.ExportDefinitionSaveReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.ExportDefinitionSaveRequest1 = New CustomEventManager.BBDorveTecWebSvc.ExportDefinitionSaveRequest1()
        inValue.ExportDefinitionSaveRequest = ExportDefinitionSaveRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.ExportDefinitionSaveResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).ExportDefinitionSave(inValue)
        ExportDefinitionSaveReply = retVal.ExportDefinitionSaveReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' This is the wrapper form for GlobalChangeInformation, bound through Implements to the
    ''' contract member of the same name.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function GlobalChangeInformation(ByVal request As CustomEventManager.BBDorveTecWebSvc.GlobalChangeInformationRequest1) As CustomEventManager.BBDorveTecWebSvc.GlobalChangeInformationResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.GlobalChangeInformation
        Return MyBase.Channel.GlobalChangeInformation(request)
    End Function
    
    ''' <summary>
    ''' The method wraps GlobalChangeInformationRequest, calls through the interface, and splits the
    ''' response into the reply argument and the returned header.
    ''' </summary>
    Public Function GlobalChangeInformation(ByVal GlobalChangeInformationRequest As CustomEventManager.BBDorveTecWebSvc.GlobalChangeInformationRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef GlobalChangeInformationReply As CustomEventManager.BBDorveTecWebSvc.GlobalChangeInformationReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.GlobalChangeInformationRequest1 = New CustomEventManager.BBDorveTecWebSvc.GlobalChangeInformationRequest1()
        inValue.GlobalChangeInformationRequest = GlobalChangeInformationRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.GlobalChangeInformationResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).GlobalChangeInformation(inValue)
        GlobalChangeInformationReply = retVal.GlobalChangeInformationReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' This is the wrapper form for GlobalChangeList, with one synchronous channel call per
    ''' invocation.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function GlobalChangeList(ByVal request As CustomEventManager.BBDorveTecWebSvc.GlobalChangeListRequest1) As CustomEventManager.BBDorveTecWebSvc.GlobalChangeListResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.GlobalChangeList
        Return MyBase.Channel.GlobalChangeList(request)
    End Function
    
    ''' <summary>
    ''' The result arrives in GlobalChangeListReply. The return value is the header, not the list
    ''' reply.
    ''' </summary>
    Public Function GlobalChangeList(ByVal GlobalChangeListRequest As CustomEventManager.BBDorveTecWebSvc.GlobalChangeListRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef GlobalChangeListReply As CustomEventManager.BBDorveTecWebSvc.GlobalChangeListReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.GlobalChangeListRequest1 = New CustomEventManager.BBDorveTecWebSvc.GlobalChangeListRequest1()
        inValue.GlobalChangeListRequest = GlobalChangeListRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.GlobalChangeListResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).GlobalChangeList(inValue)
        GlobalChangeListReply = retVal.GlobalChangeListReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' This is the wrapper form for GlobalChangeParametersLoad; its behaviour comes entirely from
    ''' the proxy and the service behind it.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function GlobalChangeParametersLoad(ByVal request As CustomEventManager.BBDorveTecWebSvc.GlobalChangeParametersLoadRequest1) As CustomEventManager.BBDorveTecWebSvc.GlobalChangeParametersLoadResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.GlobalChangeParametersLoad
        Return MyBase.Channel.GlobalChangeParametersLoad(request)
    End Function
    
    ''' <summary>
    ''' This overload unpacks GlobalChangeParametersLoadResponse. If the call throws,
    ''' GlobalChangeParametersLoadReply keeps its earlier value.
    ''' </summary>
    Public Function GlobalChangeParametersLoad(ByVal GlobalChangeParametersLoadRequest As CustomEventManager.BBDorveTecWebSvc.GlobalChangeParametersLoadRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef GlobalChangeParametersLoadReply As CustomEventManager.BBDorveTecWebSvc.GlobalChangeParametersLoadReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.GlobalChangeParametersLoadRequest1 = New CustomEventManager.BBDorveTecWebSvc.GlobalChangeParametersLoadRequest1()
        inValue.GlobalChangeParametersLoadRequest = GlobalChangeParametersLoadRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.GlobalChangeParametersLoadResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).GlobalChangeParametersLoad(inValue)
        GlobalChangeParametersLoadReply = retVal.GlobalChangeParametersLoadReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' This is the wrapper form for GlobalChangeSupportsWebUI, public at run time though hidden
    ''' from ordinary member lists.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function GlobalChangeSupportsWebUI(ByVal request As CustomEventManager.BBDorveTecWebSvc.GlobalChangeSupportsWebUIRequest1) As CustomEventManager.BBDorveTecWebSvc.GlobalChangeSupportsWebUIResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.GlobalChangeSupportsWebUI
        Return MyBase.Channel.GlobalChangeSupportsWebUI(request)
    End Function
    
    ''' <summary>
    ''' GlobalChangeSupportsWebUIReply is handed over as received. This code interprets neither it
    ''' nor the returned header.
    ''' </summary>
    Public Function GlobalChangeSupportsWebUI(ByVal GlobalChangeSupportsWebUIRequest As CustomEventManager.BBDorveTecWebSvc.GlobalChangeSupportsWebUIRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef GlobalChangeSupportsWebUIReply As CustomEventManager.BBDorveTecWebSvc.GlobalChangeSupportsWebUIReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.GlobalChangeSupportsWebUIRequest1 = New CustomEventManager.BBDorveTecWebSvc.GlobalChangeSupportsWebUIRequest1()
        inValue.GlobalChangeSupportsWebUIRequest = GlobalChangeSupportsWebUIRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.GlobalChangeSupportsWebUIResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).GlobalChangeSupportsWebUI(inValue)
        GlobalChangeSupportsWebUIReply = retVal.GlobalChangeSupportsWebUIReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' This is the wrapper form for IDMap, which passes an IDMapRequest1 to the channel and returns
    ''' the full IDMapResponse.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function IDMap(ByVal request As CustomEventManager.BBDorveTecWebSvc.IDMapRequest1) As CustomEventManager.BBDorveTecWebSvc.IDMapResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.IDMap
        Return MyBase.Channel.IDMap(request)
    End Function
    
    ''' <summary>
    ''' The two-argument IDMap overload builds the wrapper, dispatches through the interface, and
    ''' returns the header while passing IDMapReply out by reference.
    ''' </summary>
    Public Function IDMap(ByVal IDMapRequest As CustomEventManager.BBDorveTecWebSvc.IDMapRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef IDMapReply As CustomEventManager.BBDorveTecWebSvc.IDMapReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.IDMapRequest1 = New CustomEventManager.BBDorveTecWebSvc.IDMapRequest1()
        inValue.IDMapRequest = IDMapRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.IDMapResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).IDMap(inValue)
        IDMapReply = retVal.IDMapReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' This is the wrapper form for AllProductsExpired, a single forwarding call with no local
    ''' state.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function AllProductsExpired(ByVal request As CustomEventManager.BBDorveTecWebSvc.AllProductsExpiredRequest1) As CustomEventManager.BBDorveTecWebSvc.AllProductsExpiredResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.AllProductsExpired
        Return MyBase.Channel.AllProductsExpired(request)
    End Function
    
    ''' <summary>
    ''' AllProductsExpiredReply is set from the response after a normal return, and the header is
    ''' the function value.
    ''' </summary>
    Public Function AllProductsExpired(ByVal AllProductsExpiredRequest As CustomEventManager.BBDorveTecWebSvc.AllProductsExpiredRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef AllProductsExpiredReply As CustomEventManager.BBDorveTecWebSvc.AllProductsExpiredReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.AllProductsExpiredRequest1 = New CustomEventManager.BBDorveTecWebSvc.AllProductsExpiredRequest1()
        inValue.AllProductsExpiredRequest = AllProductsExpiredRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.AllProductsExpiredResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).AllProductsExpired(inValue)
        AllProductsExpiredReply = retVal.AllProductsExpiredReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' This is the wrapper form for GetInstalledProductList, bound to the contract member of the
    ''' same name.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function GetInstalledProductList(ByVal request As CustomEventManager.BBDorveTecWebSvc.GetInstalledProductListRequest1) As CustomEventManager.BBDorveTecWebSvc.GetInstalledProductListResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.GetInstalledProductList
        Return MyBase.Channel.GetInstalledProductList(request)
    End Function
    
    ''' <summary>
    ''' This overload splits GetInstalledProductListResponse into the reply argument and the
    ''' returned header.
    ''' </summary>
    Public Function GetInstalledProductList(ByVal GetInstalledProductListRequest As CustomEventManager.BBDorveTecWebSvc.GetInstalledProductListRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef GetInstalledProductListReply As CustomEventManager.BBDorveTecWebSvc.GetInstalledProductListReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.GetInstalledProductListRequest1 = New CustomEventManager.BBDorveTecWebSvc.GetInstalledProductListRequest1()
        inValue.GetInstalledProductListRequest = GetInstalledProductListRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.GetInstalledProductListResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).GetInstalledProductList(inValue)
        GetInstalledProductListReply = retVal.GetInstalledProductListReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' This is the wrapper form for InstalledProductCount. Whatever the response holds is returned
    ''' as is, with no check on its contents.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function InstalledProductCount(ByVal request As CustomEventManager.BBDorveTecWebSvc.InstalledProductCountRequest1) As CustomEventManager.BBDorveTecWebSvc.InstalledProductCountResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.InstalledProductCount
        Return MyBase.Channel.InstalledProductCount(request)
    End Function
    
    ''' <summary>
    ''' InstalledProductCountReply receives the body of the response, and the function value is its
    ''' ResponseErrorHeader.
    ''' </summary>
    Public Function InstalledProductCount(ByVal InstalledProductCountRequest As CustomEventManager.BBDorveTecWebSvc.InstalledProductCountRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef InstalledProductCountReply As CustomEventManager.BBDorveTecWebSvc.InstalledProductCountReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.InstalledProductCountRequest1 = New CustomEventManager.BBDorveTecWebSvc.InstalledProductCountRequest1()
        inValue.InstalledProductCountRequest = InstalledProductCountRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.InstalledProductCountResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).InstalledProductCount(inValue)
        InstalledProductCountReply = retVal.InstalledProductCountReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' This is the wrapper form for ProductIs, one synchronous channel call bound through
    ''' Implements.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function ProductIs(ByVal request As CustomEventManager.BBDorveTecWebSvc.ProductIsRequest1) As CustomEventManager.BBDorveTecWebSvc.ProductIsResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.ProductIs
        Return MyBase.Channel.ProductIs(request)
    End Function
    
    ''' <summary>
    ''' The two-argument ProductIs overload assigns ProductIsReply after the call and returns the
    ''' header, leaving both for the caller to examine.
    ''' </summary>
    Public Function ProductIs(ByVal ProductIsRequest As CustomEventManager.BBDorveTecWebSvc.ProductIsRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef ProductIsReply As CustomEventManager.BBDorveTecWebSvc.ProductIsReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.ProductIsRequest1 = New CustomEventManager.BBDorveTecWebSvc.ProductIsRequest1()
        inValue.ProductIsRequest = ProductIsRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.ProductIsResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).ProductIs(inValue)
        ProductIsReply = retVal.ProductIsReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' This is the wrapper form for UnlockModule, passing the wrapper unchanged to the channel.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function UnlockModule(ByVal request As CustomEventManager.BBDorveTecWebSvc.UnlockModuleRequest1) As CustomEventManager.BBDorveTecWebSvc.UnlockModuleResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.UnlockModule
        Return MyBase.Channel.UnlockModule(request)
    End Function
    
    ''' <summary>
    ''' UnlockModuleReply is set only when the exchange completes. On an exception, the caller's
    ''' variable is left as it was.
    ''' </summary>
    Public Function UnlockModule(ByVal UnlockModuleRequest As CustomEventManager.BBDorveTecWebSvc.UnlockModuleRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef UnlockModuleReply As CustomEventManager.BBDorveTecWebSvc.UnlockModuleReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.UnlockModuleRequest1 = New CustomEventManager.BBDorveTecWebSvc.UnlockModuleRequest1()
        inValue.UnlockModuleRequest = UnlockModuleRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.UnlockModuleResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).UnlockModule(inValue)
        UnlockModuleReply = retVal.UnlockModuleReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' This is the wrapper form for UpdateProductsList, a single channel call that neither retries
    ''' nor translates errors.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function UpdateProductsList(ByVal request As CustomEventManager.BBDorveTecWebSvc.UpdateProductsListRequest1) As CustomEventManager.BBDorveTecWebSvc.UpdateProductsListResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.UpdateProductsList
        Return MyBase.Channel.UpdateProductsList(request)
    End Function
    
    ''' <summary>
    ''' This overload wraps UpdateProductsListRequest, dispatches through the interface, and splits
    ''' the response into UpdateProductsListReply and the returned header.
    ''' </summary>
    Public Function UpdateProductsList(ByVal UpdateProductsListRequest As CustomEventManager.BBDorveTecWebSvc.UpdateProductsListRequest, <System.Runtime.InteropServices.OutAttribute()> ByRef UpdateProductsListReply As CustomEventManager.BBDorveTecWebSvc.UpdateProductsListReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.UpdateProductsListRequest1 = New CustomEventManager.BBDorveTecWebSvc.UpdateProductsListRequest1()
        inValue.UpdateProductsListRequest = UpdateProductsListRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.UpdateProductsListResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).UpdateProductsList(inValue)
        UpdateProductsListReply = retVal.UpdateProductsListReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' KpiDashboardGetMetaData has only this wrapper form in this class. Callers must build a
    ''' KpiDashboardGetMetaDataRequest1 themselves and read the reply and ResponseErrorHeader off
    ''' the returned response.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Function KpiDashboardGetMetaData(ByVal request As CustomEventManager.BBDorveTecWebSvc.KpiDashboardGetMetaDataRequest1) As CustomEventManager.BBDorveTecWebSvc.KpiDashboardGetMetaDataResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.KpiDashboardGetMetaData
        ' The call forwards straight to the channel proxy, so any exception or fault from the
        ' exchange reaches the caller unchanged.
        Return MyBase.Channel.KpiDashboardGetMetaData(request)
    End Function
    
End Class

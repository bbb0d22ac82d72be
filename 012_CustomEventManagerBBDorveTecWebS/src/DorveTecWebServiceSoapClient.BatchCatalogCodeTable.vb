' Gives callers a typed SOAP client for operations of the DorveTecWebServiceSoap contract, built
' on WCF's ClientBase. A call to a public overload takes a bare request, wraps it in a fresh
' Request1 message object and sends it through the interface member. The matching Advanced
' overload implements that member by handing the wrapper to the base class's Channel. The returned
' message is then split into its reply body and its ResponseErrorHeader. Apart from the channel
' that ClientBase owns, the methods keep no shared state, and nothing in this class imposes an
' order on calls.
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
    ''' Each service operation in this client comes as a pair of overloads. The first is marked
    ''' EditorBrowsable Advanced; it implements DorveTecWebServiceSoap by passing the message
    ''' wrapper straight to MyBase.Channel. The second is public; it takes the bare request,
    ''' returns the ResponseErrorHeader and hands the reply back through a ByRef argument.
    ''' Callers must read both the returned header and the ByRef reply, because neither alone is
    ''' the whole result.
    ''' </summary>
    Public Function AdHocQueryUserGranted(ByVal AdHocQueryUserGrantedRequest As CustomEventManager.BBDorveTecWebSvc.AdHocQueryUserGrantedRequest, ByRef AdHocQueryUserGrantedReply As CustomEventManager.BBDorveTecWebSvc.AdHocQueryUserGrantedReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        ' A fresh wrapper is built on every call, so no message object is carried over from one
        ' call to the next and nothing here needs resetting between calls.
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.AdHocQueryUserGrantedRequest1 = New CustomEventManager.BBDorveTecWebSvc.AdHocQueryUserGrantedRequest1()
        ' The argument goes into the wrapper unchecked; a Nothing request is wrapped and sent all
        ' the same, and what happens to a message with no body is left to serialization and the
        ' service.
        inValue.AdHocQueryUserGrantedRequest = AdHocQueryUserGrantedRequest
        ' This call goes through the DorveTecWebServiceSoap member that takes
        ' AdHocQueryUserGrantedRequest1 and returns AdHocQueryUserGrantedResponse. The wrapper
        ' types used in this method must stay in step with that member's signature.
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.AdHocQueryUserGrantedResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).AdHocQueryUserGranted(inValue)
        ' Reply and header are both read from this one response, so the pair handed back always
        ' belongs to the same round trip.
        AdHocQueryUserGrantedReply = retVal.AdHocQueryUserGrantedReply
        ' The header comes back as the response carries it, with no check and no exception raised
        ' on its contents; judging whether the call succeeded falls to the caller.
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' EditorBrowsable Advanced hides this overload from IntelliSense only when advanced members
    ''' are filtered out; it stays public, and it is where the interface cast in the overload below
    ''' ends up.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function BatchDefaultsLoad(ByVal request As CustomEventManager.BBDorveTecWebSvc.BatchDefaultsLoadRequest1) As CustomEventManager.BBDorveTecWebSvc.BatchDefaultsLoadResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.BatchDefaultsLoad
        ' Channel is the proxy ClientBase keeps for DorveTecWebServiceSoap; ClientBase opens it on
        ' first use if it is not open yet, so whichever operation runs first may also be the one
        ' that fails to open.
        Return MyBase.Channel.BatchDefaultsLoad(request)
    End Function
    
    ''' <summary>
    ''' The value passed in for BatchDefaultsLoadReply is never read, only overwritten after a call
    ''' that returns, so an uninitialised variable is a fine argument.
    ''' </summary>
    Public Function BatchDefaultsLoad(ByVal BatchDefaultsLoadRequest As CustomEventManager.BBDorveTecWebSvc.BatchDefaultsLoadRequest, ByRef BatchDefaultsLoadReply As CustomEventManager.BBDorveTecWebSvc.BatchDefaultsLoadReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.BatchDefaultsLoadRequest1 = New CustomEventManager.BBDorveTecWebSvc.BatchDefaultsLoadRequest1()
        ' The wrapper property carries the same name as the bare request type, so a rename on
        ' either side must be made in this assignment too.
        inValue.BatchDefaultsLoadRequest = BatchDefaultsLoadRequest
        ' Casting Me to the interface lets the Implements mapping, not overload resolution on the
        ' class, choose the sending method; the cast can't fail, because the class itself declares
        ' that it implements DorveTecWebServiceSoap.
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.BatchDefaultsLoadResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).BatchDefaultsLoad(inValue)
        ' When a property rather than a variable is passed as BatchDefaultsLoadReply, Visual Basic
        ' copies the value back only when this method returns normally, so an exception thrown
        ' above leaves that property unchanged too.
        BatchDefaultsLoadReply = retVal.BatchDefaultsLoadReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' Calling this overload directly with a hand-built BatchLoadRequest1 is allowed; the caller
    ''' then receives the whole BatchLoadResponse and must pull the reply and the error header out
    ''' of it.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function BatchLoad(ByVal request As CustomEventManager.BBDorveTecWebSvc.BatchLoadRequest1) As CustomEventManager.BBDorveTecWebSvc.BatchLoadResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.BatchLoad
        ' Exceptions from the proxy, such as timeouts, communication failures or SOAP faults, pass
        ' straight through; nothing here catches or wraps them.
        Return MyBase.Channel.BatchLoad(request)
    End Function
    
    Public Function BatchLoad(ByVal BatchLoadRequest As CustomEventManager.BBDorveTecWebSvc.BatchLoadRequest, ByRef BatchLoadReply As CustomEventManager.BBDorveTecWebSvc.BatchLoadReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.BatchLoadRequest1 = New CustomEventManager.BBDorveTecWebSvc.BatchLoadRequest1()
        inValue.BatchLoadRequest = BatchLoadRequest
        ' After a communication failure WCF can leave the channel faulted, and then this and every
        ' later call on the same client instance throws until a new client is made.
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.BatchLoadResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).BatchLoad(inValue)
        BatchLoadReply = retVal.BatchLoadReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' This overload returns the whole BatchSaveResponse; a caller that uses it directly gets the
    ''' same data the public overload splits, without the ByRef step.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function BatchSave(ByVal request As CustomEventManager.BBDorveTecWebSvc.BatchSaveRequest1) As CustomEventManager.BBDorveTecWebSvc.BatchSaveResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.BatchSave
        ' The client keeps no record of sent requests, so a BatchSave that timed out and is called
        ' again goes out as a second, independent message.
        Return MyBase.Channel.BatchSave(request)
    End Function
    
    ''' <summary>
    ''' The ByRef BatchSaveReply is assigned only once the service has answered; until then, and on
    ''' any exception, the caller's variable is untouched.
    ''' </summary>
    Public Function BatchSave(ByVal BatchSaveRequest As CustomEventManager.BBDorveTecWebSvc.BatchSaveRequest, ByRef BatchSaveReply As CustomEventManager.BBDorveTecWebSvc.BatchSaveReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.BatchSaveRequest1 = New CustomEventManager.BBDorveTecWebSvc.BatchSaveRequest1()
        inValue.BatchSaveRequest = BatchSaveRequest
        ' retVal is declared as BatchSaveResponse, the type the interface member returns, and is
        ' read once for the reply and once for the header.
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.BatchSaveResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).BatchSave(inValue)
        BatchSaveReply = retVal.BatchSaveReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' Like every Advanced overload in this class, this one adds nothing to the message: the
    ''' wrapper it is given is the wrapper sent.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function BatchTemplateGetMetaData(ByVal request As CustomEventManager.BBDorveTecWebSvc.BatchTemplateGetMetaDataRequest1) As CustomEventManager.BBDorveTecWebSvc.BatchTemplateGetMetaDataResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.BatchTemplateGetMetaData
        ' Closing or aborting the client ends this channel; a call made afterwards throws rather
        ' than reconnecting.
        Return MyBase.Channel.BatchTemplateGetMetaData(request)
    End Function
    
    ''' <summary>
    ''' Returns the header and fills BatchTemplateGetMetaDataReply from the same response; a caller
    ''' that keeps only the reply loses whatever the header reports about the call.
    ''' </summary>
    Public Function BatchTemplateGetMetaData(ByVal BatchTemplateGetMetaDataRequest As CustomEventManager.BBDorveTecWebSvc.BatchTemplateGetMetaDataRequest, ByRef BatchTemplateGetMetaDataReply As CustomEventManager.BBDorveTecWebSvc.BatchTemplateGetMetaDataReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.BatchTemplateGetMetaDataRequest1 = New CustomEventManager.BBDorveTecWebSvc.BatchTemplateGetMetaDataRequest1()
        inValue.BatchTemplateGetMetaDataRequest = BatchTemplateGetMetaDataRequest
        ' The call is synchronous: the method blocks on the channel until the reply arrives, the
        ' binding's send timeout passes, or a fault comes back.
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.BatchTemplateGetMetaDataResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).BatchTemplateGetMetaData(inValue)
        BatchTemplateGetMetaDataReply = retVal.BatchTemplateGetMetaDataReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' This implements DorveTecWebServiceSoap.BatchTypeGetMetaData. Its signature is tied to the
    ''' interface, so renaming a wrapper type breaks the Implements clause.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function BatchTypeGetMetaData(ByVal request As CustomEventManager.BBDorveTecWebSvc.BatchTypeGetMetaDataRequest1) As CustomEventManager.BBDorveTecWebSvc.BatchTypeGetMetaDataResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.BatchTypeGetMetaData
        ' No retry, logging or conversion happens at this level, so whatever the channel returns
        ' or throws is exactly what the public overload below sees.
        Return MyBase.Channel.BatchTypeGetMetaData(request)
    End Function
    
    ''' <summary>
    ''' The bare BatchTypeGetMetaDataRequest is used only to fill the wrapper; the wrapper is a
    ''' local, so this class holds no reference to either once the method returns.
    ''' </summary>
    Public Function BatchTypeGetMetaData(ByVal BatchTypeGetMetaDataRequest As CustomEventManager.BBDorveTecWebSvc.BatchTypeGetMetaDataRequest, ByRef BatchTypeGetMetaDataReply As CustomEventManager.BBDorveTecWebSvc.BatchTypeGetMetaDataReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.BatchTypeGetMetaDataRequest1 = New CustomEventManager.BBDorveTecWebSvc.BatchTypeGetMetaDataRequest1()
        inValue.BatchTypeGetMetaDataRequest = BatchTypeGetMetaDataRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.BatchTypeGetMetaDataResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).BatchTypeGetMetaData(inValue)
        ' If the response arrives without a reply body, Nothing is assigned here and passed back
        ' to the caller as is.
        BatchTypeGetMetaDataReply = retVal.BatchTypeGetMetaDataReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' This is the only implementation of the interface's BatchValidate in this class, so every
    ''' BatchValidate call routed through DorveTecWebServiceSoap lands here, whether it comes from
    ''' the overload below or from outside code holding the interface.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function BatchValidate(ByVal request As CustomEventManager.BBDorveTecWebSvc.BatchValidateRequest1) As CustomEventManager.BBDorveTecWebSvc.BatchValidateResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.BatchValidate
        Return MyBase.Channel.BatchValidate(request)
    End Function
    
    ''' <summary>
    ''' This overload implements nothing on the interface, so it is reachable only through a
    ''' reference typed as the class, not through DorveTecWebServiceSoap.
    ''' </summary>
    Public Function BatchValidate(ByVal BatchValidateRequest As CustomEventManager.BBDorveTecWebSvc.BatchValidateRequest, ByRef BatchValidateReply As CustomEventManager.BBDorveTecWebSvc.BatchValidateReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        ' Only the request member of the wrapper is set; any other member keeps whatever the
        ' wrapper's parameterless constructor leaves in it.
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.BatchValidateRequest1 = New CustomEventManager.BBDorveTecWebSvc.BatchValidateRequest1()
        inValue.BatchValidateRequest = BatchValidateRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.BatchValidateResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).BatchValidate(inValue)
        BatchValidateReply = retVal.BatchValidateReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' Forwarding is direct, so the response wrapper and its members are whatever the channel
    ''' deserialized from the reply message.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function BusinessProcessGenerateActiveXScript(ByVal request As CustomEventManager.BBDorveTecWebSvc.BusinessProcessGenerateActiveXScriptRequest1) As CustomEventManager.BBDorveTecWebSvc.BusinessProcessGenerateActiveXScriptResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.BusinessProcessGenerateActiveXScript
        Return MyBase.Channel.BusinessProcessGenerateActiveXScript(request)
    End Function
    
    ''' <summary>
    ''' The reply is returned exactly as the service produced it; this method neither inspects nor
    ''' transforms it.
    ''' </summary>
    Public Function BusinessProcessGenerateActiveXScript(ByVal BusinessProcessGenerateActiveXScriptRequest As CustomEventManager.BBDorveTecWebSvc.BusinessProcessGenerateActiveXScriptRequest, ByRef BusinessProcessGenerateActiveXScriptReply As CustomEventManager.BBDorveTecWebSvc.BusinessProcessGenerateActiveXScriptReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.BusinessProcessGenerateActiveXScriptRequest1 = New CustomEventManager.BBDorveTecWebSvc.BusinessProcessGenerateActiveXScriptRequest1()
        inValue.BusinessProcessGenerateActiveXScriptRequest = BusinessProcessGenerateActiveXScriptRequest
        ' A second call on the same client made before this one returns would use the same
        ' channel; this method adds no locking of its own.
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.BusinessProcessGenerateActiveXScriptResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).BusinessProcessGenerateActiveXScript(inValue)
        BusinessProcessGenerateActiveXScriptReply = retVal.BusinessProcessGenerateActiveXScriptReply
        Return retVal.ResponseErrorHeader
    End Function
    
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function BusinessProcessInformation(ByVal request As CustomEventManager.BBDorveTecWebSvc.BusinessProcessInformationRequest1) As CustomEventManager.BBDorveTecWebSvc.BusinessProcessInformationResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.BusinessProcessInformation
        ' When the proxy returns normally, its result flows back unchanged through the interface
        ' cast in the overload below and becomes retVal there.
        Return MyBase.Channel.BusinessProcessInformation(request)
    End Function
    
    ''' <summary>
    ''' With no request to check and no reply to inspect, the only failures this method raises are
    ''' exceptions from the channel call; a header that reports a problem is an ordinary return.
    ''' </summary>
    Public Function BusinessProcessInformation(ByVal BusinessProcessInformationRequest As CustomEventManager.BBDorveTecWebSvc.BusinessProcessInformationRequest, ByRef BusinessProcessInformationReply As CustomEventManager.BBDorveTecWebSvc.BusinessProcessInformationReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.BusinessProcessInformationRequest1 = New CustomEventManager.BBDorveTecWebSvc.BusinessProcessInformationRequest1()
        inValue.BusinessProcessInformationRequest = BusinessProcessInformationRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.BusinessProcessInformationResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).BusinessProcessInformation(inValue)
        BusinessProcessInformationReply = retVal.BusinessProcessInformationReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' This implements DorveTecWebServiceSoap.BusinessProcessOutputLoad by forwarding to the
    ''' channel.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function BusinessProcessOutputLoad(ByVal request As CustomEventManager.BBDorveTecWebSvc.BusinessProcessOutputLoadRequest1) As CustomEventManager.BBDorveTecWebSvc.BusinessProcessOutputLoadResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.BusinessProcessOutputLoad
        ' Because this line is the whole body, any change to how requests are sent, such as adding
        ' tracing, has to be made once per operation, in each forwarding overload.
        Return MyBase.Channel.BusinessProcessOutputLoad(request)
    End Function
    
    ''' <summary>
    ''' BusinessProcessOutputLoadReply is output only; its incoming value has no effect on the
    ''' request.
    ''' </summary>
    Public Function BusinessProcessOutputLoad(ByVal BusinessProcessOutputLoadRequest As CustomEventManager.BBDorveTecWebSvc.BusinessProcessOutputLoadRequest, ByRef BusinessProcessOutputLoadReply As CustomEventManager.BBDorveTecWebSvc.BusinessProcessOutputLoadReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.BusinessProcessOutputLoadRequest1 = New CustomEventManager.BBDorveTecWebSvc.BusinessProcessOutputLoadRequest1()
        inValue.BusinessProcessOutputLoadRequest = BusinessProcessOutputLoadRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.BusinessProcessOutputLoadResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).BusinessProcessOutputLoad(inValue)
        BusinessProcessOutputLoadReply = retVal.BusinessProcessOutputLoadReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' The interface member this overload implements takes CatalogBrowserGetCatalogItemRequest1,
    ''' not the bare request, so code calling through the interface must build that wrapper itself,
    ''' as the overload below does.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function CatalogBrowserGetCatalogItem(ByVal request As CustomEventManager.BBDorveTecWebSvc.CatalogBrowserGetCatalogItemRequest1) As CustomEventManager.BBDorveTecWebSvc.CatalogBrowserGetCatalogItemResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.CatalogBrowserGetCatalogItem
        Return MyBase.Channel.CatalogBrowserGetCatalogItem(request)
    End Function
    
    ''' <summary>
    ''' Each call sends one message through the channel and hands back one reply and one header.
    ''' </summary>
    Public Function CatalogBrowserGetCatalogItem(ByVal CatalogBrowserGetCatalogItemRequest As CustomEventManager.BBDorveTecWebSvc.CatalogBrowserGetCatalogItemRequest, ByRef CatalogBrowserGetCatalogItemReply As CustomEventManager.BBDorveTecWebSvc.CatalogBrowserGetCatalogItemReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.CatalogBrowserGetCatalogItemRequest1 = New CustomEventManager.BBDorveTecWebSvc.CatalogBrowserGetCatalogItemRequest1()
        inValue.CatalogBrowserGetCatalogItemRequest = CatalogBrowserGetCatalogItemRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.CatalogBrowserGetCatalogItemResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).CatalogBrowserGetCatalogItem(inValue)
        CatalogBrowserGetCatalogItemReply = retVal.CatalogBrowserGetCatalogItemReply
        Return retVal.ResponseErrorHeader
    End Function
    
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function CatalogBrowserGetCatalogResource(ByVal request As CustomEventManager.BBDorveTecWebSvc.CatalogBrowserGetCatalogResourceRequest1) As CustomEventManager.BBDorveTecWebSvc.CatalogBrowserGetCatalogResourceResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.CatalogBrowserGetCatalogResource
        ' The same Channel serves every operation on this client, so if it enters the Faulted
        ' state during one operation, every other operation on this client instance fails as well.
        Return MyBase.Channel.CatalogBrowserGetCatalogResource(request)
    End Function
    
    ''' <summary>
    ''' A Nothing CatalogBrowserGetCatalogResourceRequest is not rejected here; it is stored in the
    ''' wrapper and sent.
    ''' </summary>
    Public Function CatalogBrowserGetCatalogResource(ByVal CatalogBrowserGetCatalogResourceRequest As CustomEventManager.BBDorveTecWebSvc.CatalogBrowserGetCatalogResourceRequest, ByRef CatalogBrowserGetCatalogResourceReply As CustomEventManager.BBDorveTecWebSvc.CatalogBrowserGetCatalogResourceReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.CatalogBrowserGetCatalogResourceRequest1 = New CustomEventManager.BBDorveTecWebSvc.CatalogBrowserGetCatalogResourceRequest1()
        inValue.CatalogBrowserGetCatalogResourceRequest = CatalogBrowserGetCatalogResourceRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.CatalogBrowserGetCatalogResourceResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).CatalogBrowserGetCatalogResource(inValue)
        CatalogBrowserGetCatalogResourceReply = retVal.CatalogBrowserGetCatalogResourceReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' The reply is passed back whole, however large; this class sets no size limit of its own
    ''' beyond what the binding enforces.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function CatalogBrowserGetDependencyTree(ByVal request As CustomEventManager.BBDorveTecWebSvc.CatalogBrowserGetDependencyTreeRequest1) As CustomEventManager.BBDorveTecWebSvc.CatalogBrowserGetDependencyTreeResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.CatalogBrowserGetDependencyTree
        Return MyBase.Channel.CatalogBrowserGetDependencyTree(request)
    End Function
    
    ''' <summary>
    ''' The reply comes back by reference rather than as the return value because the return slot
    ''' holds the header, which every public overload in this file returns.
    ''' </summary>
    Public Function CatalogBrowserGetDependencyTree(ByVal CatalogBrowserGetDependencyTreeRequest As CustomEventManager.BBDorveTecWebSvc.CatalogBrowserGetDependencyTreeRequest, ByRef CatalogBrowserGetDependencyTreeReply As CustomEventManager.BBDorveTecWebSvc.CatalogBrowserGetDependencyTreeReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.CatalogBrowserGetDependencyTreeRequest1 = New CustomEventManager.BBDorveTecWebSvc.CatalogBrowserGetDependencyTreeRequest1()
        inValue.CatalogBrowserGetDependencyTreeRequest = CatalogBrowserGetDependencyTreeRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.CatalogBrowserGetDependencyTreeResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).CatalogBrowserGetDependencyTree(inValue)
        CatalogBrowserGetDependencyTreeReply = retVal.CatalogBrowserGetDependencyTreeReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' This implements DorveTecWebServiceSoap.CatalogBrowserGetItemByID.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function CatalogBrowserGetItemByID(ByVal request As CustomEventManager.BBDorveTecWebSvc.CatalogBrowserGetItemByIDRequest1) As CustomEventManager.BBDorveTecWebSvc.CatalogBrowserGetItemByIDResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.CatalogBrowserGetItemByID
        ' As with the other forwarding overloads, nothing is validated before the send; an
        ' ill-formed wrapper reaches the serializer or the service as is.
        Return MyBase.Channel.CatalogBrowserGetItemByID(request)
    End Function
    
    ''' <summary>
    ''' Calling this method twice with the same request object sends two messages; the class keeps
    ''' no cache of replies.
    ''' </summary>
    Public Function CatalogBrowserGetItemByID(ByVal CatalogBrowserGetItemByIDRequest As CustomEventManager.BBDorveTecWebSvc.CatalogBrowserGetItemByIDRequest, ByRef CatalogBrowserGetItemByIDReply As CustomEventManager.BBDorveTecWebSvc.CatalogBrowserGetItemByIDReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.CatalogBrowserGetItemByIDRequest1 = New CustomEventManager.BBDorveTecWebSvc.CatalogBrowserGetItemByIDRequest1()
        inValue.CatalogBrowserGetItemByIDRequest = CatalogBrowserGetItemByIDRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.CatalogBrowserGetItemByIDResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).CatalogBrowserGetItemByID(inValue)
        CatalogBrowserGetItemByIDReply = retVal.CatalogBrowserGetItemByIDReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' Its Implements clause names CatalogBrowserGetItems on the interface, so this method, not the
    ''' public overload of the same name, is what interface callers reach.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function CatalogBrowserGetItems(ByVal request As CustomEventManager.BBDorveTecWebSvc.CatalogBrowserGetItemsRequest1) As CustomEventManager.BBDorveTecWebSvc.CatalogBrowserGetItemsResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.CatalogBrowserGetItems
        Return MyBase.Channel.CatalogBrowserGetItems(request)
    End Function
    
    ''' <summary>
    ''' The header type is the same ResponseErrorHeader for every public overload in this file, so
    ''' code that checks it can be shared across operations.
    ''' </summary>
    Public Function CatalogBrowserGetItems(ByVal CatalogBrowserGetItemsRequest As CustomEventManager.BBDorveTecWebSvc.CatalogBrowserGetItemsRequest, ByRef CatalogBrowserGetItemsReply As CustomEventManager.BBDorveTecWebSvc.CatalogBrowserGetItemsReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.CatalogBrowserGetItemsRequest1 = New CustomEventManager.BBDorveTecWebSvc.CatalogBrowserGetItemsRequest1()
        inValue.CatalogBrowserGetItemsRequest = CatalogBrowserGetItemsRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.CatalogBrowserGetItemsResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).CatalogBrowserGetItems(inValue)
        CatalogBrowserGetItemsReply = retVal.CatalogBrowserGetItemsReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' A Nothing wrapper passed to this overload reaches the proxy unchanged; there is no guard for
    ''' it here.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function CatalogBrowserLoadCatalogItem(ByVal request As CustomEventManager.BBDorveTecWebSvc.CatalogBrowserLoadCatalogItemRequest1) As CustomEventManager.BBDorveTecWebSvc.CatalogBrowserLoadCatalogItemResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.CatalogBrowserLoadCatalogItem
        Return MyBase.Channel.CatalogBrowserLoadCatalogItem(request)
    End Function
    
    ''' <summary>
    ''' Nothing done here depends on earlier calls on this client, so it can be called at any point
    ''' while the client is usable.
    ''' </summary>
    Public Function CatalogBrowserLoadCatalogItem(ByVal CatalogBrowserLoadCatalogItemRequest As CustomEventManager.BBDorveTecWebSvc.CatalogBrowserLoadCatalogItemRequest, ByRef CatalogBrowserLoadCatalogItemReply As CustomEventManager.BBDorveTecWebSvc.CatalogBrowserLoadCatalogItemReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.CatalogBrowserLoadCatalogItemRequest1 = New CustomEventManager.BBDorveTecWebSvc.CatalogBrowserLoadCatalogItemRequest1()
        inValue.CatalogBrowserLoadCatalogItemRequest = CatalogBrowserLoadCatalogItemRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.CatalogBrowserLoadCatalogItemResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).CatalogBrowserLoadCatalogItem(inValue)
        CatalogBrowserLoadCatalogItemReply = retVal.CatalogBrowserLoadCatalogItemReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' Hand-built wrappers passed to this overload skip the bare-request step entirely; the
    ''' wrapper's other members are then whatever the caller set.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function CodeTableEntryAdd(ByVal request As CustomEventManager.BBDorveTecWebSvc.CodeTableEntryAddRequest1) As CustomEventManager.BBDorveTecWebSvc.CodeTableEntryAddResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.CodeTableEntryAdd
        Return MyBase.Channel.CodeTableEntryAdd(request)
    End Function
    
    ''' <summary>
    ''' CodeTableEntryAddReply receives only the reply body; the outcome reported in the header has
    ''' to be read from the return value.
    ''' </summary>
    Public Function CodeTableEntryAdd(ByVal CodeTableEntryAddRequest As CustomEventManager.BBDorveTecWebSvc.CodeTableEntryAddRequest, ByRef CodeTableEntryAddReply As CustomEventManager.BBDorveTecWebSvc.CodeTableEntryAddReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.CodeTableEntryAddRequest1 = New CustomEventManager.BBDorveTecWebSvc.CodeTableEntryAddRequest1()
        inValue.CodeTableEntryAddRequest = CodeTableEntryAddRequest
        ' A timeout here says nothing about whether the service already acted; calling
        ' CodeTableEntryAdd again sends a fresh message with no link to the first.
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.CodeTableEntryAddResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).CodeTableEntryAdd(inValue)
        CodeTableEntryAddReply = retVal.CodeTableEntryAddReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' This implements DorveTecWebServiceSoap.CodeTableEntryDelete.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function CodeTableEntryDelete(ByVal request As CustomEventManager.BBDorveTecWebSvc.CodeTableEntryDeleteRequest1) As CustomEventManager.BBDorveTecWebSvc.CodeTableEntryDeleteResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.CodeTableEntryDelete
        ' The proxy member called here has the same name as the interface member this overload
        ' implements, which keeps the message sent in line with the request and response types of
        ' the public overload.
        Return MyBase.Channel.CodeTableEntryDelete(request)
    End Function
    
    ''' <summary>
    ''' The incoming value of CodeTableEntryDeleteReply is discarded; after a normal return it holds
    ''' the reply from this call, whatever the header says.
    ''' </summary>
    Public Function CodeTableEntryDelete(ByVal CodeTableEntryDeleteRequest As CustomEventManager.BBDorveTecWebSvc.CodeTableEntryDeleteRequest, ByRef CodeTableEntryDeleteReply As CustomEventManager.BBDorveTecWebSvc.CodeTableEntryDeleteReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.CodeTableEntryDeleteRequest1 = New CustomEventManager.BBDorveTecWebSvc.CodeTableEntryDeleteRequest1()
        inValue.CodeTableEntryDeleteRequest = CodeTableEntryDeleteRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.CodeTableEntryDeleteResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).CodeTableEntryDelete(inValue)
        CodeTableEntryDeleteReply = retVal.CodeTableEntryDeleteReply
        Return retVal.ResponseErrorHeader
    End Function
    
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function CodeTableEntryGetData(ByVal request As CustomEventManager.BBDorveTecWebSvc.CodeTableEntryGetDataRequest1) As CustomEventManager.BBDorveTecWebSvc.CodeTableEntryGetDataResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.CodeTableEntryGetData
        Return MyBase.Channel.CodeTableEntryGetData(request)
    End Function
    
    Public Function CodeTableEntryGetData(ByVal CodeTableEntryGetDataRequest As CustomEventManager.BBDorveTecWebSvc.CodeTableEntryGetDataRequest, ByRef CodeTableEntryGetDataReply As CustomEventManager.BBDorveTecWebSvc.CodeTableEntryGetDataReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.CodeTableEntryGetDataRequest1 = New CustomEventManager.BBDorveTecWebSvc.CodeTableEntryGetDataRequest1()
        inValue.CodeTableEntryGetDataRequest = CodeTableEntryGetDataRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.CodeTableEntryGetDataResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).CodeTableEntryGetData(inValue)
        CodeTableEntryGetDataReply = retVal.CodeTableEntryGetDataReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' The interface member implemented here takes and returns wrapper types only; code holding the
    ''' client as DorveTecWebServiceSoap has no access to the split-out form below.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function CodeTableEntryGetDescription(ByVal request As CustomEventManager.BBDorveTecWebSvc.CodeTableEntryGetDescriptionRequest1) As CustomEventManager.BBDorveTecWebSvc.CodeTableEntryGetDescriptionResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.CodeTableEntryGetDescription
        Return MyBase.Channel.CodeTableEntryGetDescription(request)
    End Function
    
    Public Function CodeTableEntryGetDescription(ByVal CodeTableEntryGetDescriptionRequest As CustomEventManager.BBDorveTecWebSvc.CodeTableEntryGetDescriptionRequest, ByRef CodeTableEntryGetDescriptionReply As CustomEventManager.BBDorveTecWebSvc.CodeTableEntryGetDescriptionReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.CodeTableEntryGetDescriptionRequest1 = New CustomEventManager.BBDorveTecWebSvc.CodeTableEntryGetDescriptionRequest1()
        inValue.CodeTableEntryGetDescriptionRequest = CodeTableEntryGetDescriptionRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.CodeTableEntryGetDescriptionResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).CodeTableEntryGetDescription(inValue)
        CodeTableEntryGetDescriptionReply = retVal.CodeTableEntryGetDescriptionReply
        Return retVal.ResponseErrorHeader
    End Function
    
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function CodeTableEntryGetID(ByVal request As CustomEventManager.BBDorveTecWebSvc.CodeTableEntryGetIDRequest1) As CustomEventManager.BBDorveTecWebSvc.CodeTableEntryGetIDResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.CodeTableEntryGetID
        Return MyBase.Channel.CodeTableEntryGetID(request)
    End Function
    
    ''' <summary>
    ''' CodeTableEntryGetIDReply is written exactly once, after the response arrives, so a caller
    ''' that sets it to Nothing first can test it afterwards to see whether a reply body came back.
    ''' </summary>
    Public Function CodeTableEntryGetID(ByVal CodeTableEntryGetIDRequest As CustomEventManager.BBDorveTecWebSvc.CodeTableEntryGetIDRequest, ByRef CodeTableEntryGetIDReply As CustomEventManager.BBDorveTecWebSvc.CodeTableEntryGetIDReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.CodeTableEntryGetIDRequest1 = New CustomEventManager.BBDorveTecWebSvc.CodeTableEntryGetIDRequest1()
        inValue.CodeTableEntryGetIDRequest = CodeTableEntryGetIDRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.CodeTableEntryGetIDResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).CodeTableEntryGetID(inValue)
        CodeTableEntryGetIDReply = retVal.CodeTableEntryGetIDReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' This implements DorveTecWebServiceSoap.CodeTableEntryGetList.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function CodeTableEntryGetList(ByVal request As CustomEventManager.BBDorveTecWebSvc.CodeTableEntryGetListRequest1) As CustomEventManager.BBDorveTecWebSvc.CodeTableEntryGetListResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.CodeTableEntryGetList
        ' Channel is read from the base class at the moment of the call, so it is the channel
        ' current for this client instance, whichever operation opened it.
        Return MyBase.Channel.CodeTableEntryGetList(request)
    End Function
    
    Public Function CodeTableEntryGetList(ByVal CodeTableEntryGetListRequest As CustomEventManager.BBDorveTecWebSvc.CodeTableEntryGetListRequest, ByRef CodeTableEntryGetListReply As CustomEventManager.BBDorveTecWebSvc.CodeTableEntryGetListReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.CodeTableEntryGetListRequest1 = New CustomEventManager.BBDorveTecWebSvc.CodeTableEntryGetListRequest1()
        inValue.CodeTableEntryGetListRequest = CodeTableEntryGetListRequest
        ' Any timeout on this call comes from the binding the client was configured with; this
        ' method sets none of its own.
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.CodeTableEntryGetListResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).CodeTableEntryGetList(inValue)
        CodeTableEntryGetListReply = retVal.CodeTableEntryGetListReply
        Return retVal.ResponseErrorHeader
    End Function
    
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function CodeTableEntryUpdate(ByVal request As CustomEventManager.BBDorveTecWebSvc.CodeTableEntryUpdateRequest1) As CustomEventManager.BBDorveTecWebSvc.CodeTableEntryUpdateResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.CodeTableEntryUpdate
        Return MyBase.Channel.CodeTableEntryUpdate(request)
    End Function
    
    ''' <summary>
    ''' The update is sent as given; sending the same CodeTableEntryUpdateRequest twice produces two
    ''' separate messages.
    ''' </summary>
    Public Function CodeTableEntryUpdate(ByVal CodeTableEntryUpdateRequest As CustomEventManager.BBDorveTecWebSvc.CodeTableEntryUpdateRequest, ByRef CodeTableEntryUpdateReply As CustomEventManager.BBDorveTecWebSvc.CodeTableEntryUpdateReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.CodeTableEntryUpdateRequest1 = New CustomEventManager.BBDorveTecWebSvc.CodeTableEntryUpdateRequest1()
        inValue.CodeTableEntryUpdateRequest = CodeTableEntryUpdateRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.CodeTableEntryUpdateResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).CodeTableEntryUpdate(inValue)
        CodeTableEntryUpdateReply = retVal.CodeTableEntryUpdateReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' A caller that already has a CodeTableGetDescriptionRequest1 can call this overload and skip
    ''' the extra wrapper allocation done below.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function CodeTableGetDescription(ByVal request As CustomEventManager.BBDorveTecWebSvc.CodeTableGetDescriptionRequest1) As CustomEventManager.BBDorveTecWebSvc.CodeTableGetDescriptionResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.CodeTableGetDescription
        Return MyBase.Channel.CodeTableGetDescription(request)
    End Function
    
    Public Function CodeTableGetDescription(ByVal CodeTableGetDescriptionRequest As CustomEventManager.BBDorveTecWebSvc.CodeTableGetDescriptionRequest, ByRef CodeTableGetDescriptionReply As CustomEventManager.BBDorveTecWebSvc.CodeTableGetDescriptionReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.CodeTableGetDescriptionRequest1 = New CustomEventManager.BBDorveTecWebSvc.CodeTableGetDescriptionRequest1()
        inValue.CodeTableGetDescriptionRequest = CodeTableGetDescriptionRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.CodeTableGetDescriptionResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).CodeTableGetDescription(inValue)
        CodeTableGetDescriptionReply = retVal.CodeTableGetDescriptionReply
        Return retVal.ResponseErrorHeader
    End Function
    
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function CodeTableGetLookupInfo(ByVal request As CustomEventManager.BBDorveTecWebSvc.CodeTableGetLookupInfoRequest1) As CustomEventManager.BBDorveTecWebSvc.CodeTableGetLookupInfoResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.CodeTableGetLookupInfo
        ' There is no cache here, so each lookup-info request goes to the service even if an
        ' identical one was just sent.
        Return MyBase.Channel.CodeTableGetLookupInfo(request)
    End Function
    
    Public Function CodeTableGetLookupInfo(ByVal CodeTableGetLookupInfoRequest As CustomEventManager.BBDorveTecWebSvc.CodeTableGetLookupInfoRequest, ByRef CodeTableGetLookupInfoReply As CustomEventManager.BBDorveTecWebSvc.CodeTableGetLookupInfoReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.CodeTableGetLookupInfoRequest1 = New CustomEventManager.BBDorveTecWebSvc.CodeTableGetLookupInfoRequest1()
        inValue.CodeTableGetLookupInfoRequest = CodeTableGetLookupInfoRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.CodeTableGetLookupInfoResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).CodeTableGetLookupInfo(inValue)
        CodeTableGetLookupInfoReply = retVal.CodeTableGetLookupInfoReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' This implements DorveTecWebServiceSoap.ConditionSettingExists and forwards to the channel.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function ConditionSettingExists(ByVal request As CustomEventManager.BBDorveTecWebSvc.ConditionSettingExistsRequest1) As CustomEventManager.BBDorveTecWebSvc.ConditionSettingExistsResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.ConditionSettingExists
        Return MyBase.Channel.ConditionSettingExists(request)
    End Function
    
    ''' <summary>
    ''' A Nothing ConditionSettingExistsReply afterwards means the response held no reply body; a
    ''' call that does not complete throws instead and leaves the caller's variable as it was.
    ''' </summary>
    Public Function ConditionSettingExists(ByVal ConditionSettingExistsRequest As CustomEventManager.BBDorveTecWebSvc.ConditionSettingExistsRequest, ByRef ConditionSettingExistsReply As CustomEventManager.BBDorveTecWebSvc.ConditionSettingExistsReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.ConditionSettingExistsRequest1 = New CustomEventManager.BBDorveTecWebSvc.ConditionSettingExistsRequest1()
        inValue.ConditionSettingExistsRequest = ConditionSettingExistsRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.ConditionSettingExistsResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).ConditionSettingExists(inValue)
        ConditionSettingExistsReply = retVal.ConditionSettingExistsReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' Since the public overload below calls this one through the interface cast, any code added
    ''' here runs for both kinds of caller.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function ConfigurationDataInformation(ByVal request As CustomEventManager.BBDorveTecWebSvc.ConfigurationDataInformationRequest1) As CustomEventManager.BBDorveTecWebSvc.ConfigurationDataInformationResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.ConfigurationDataInformation
        Return MyBase.Channel.ConfigurationDataInformation(request)
    End Function
    
    Public Function ConfigurationDataInformation(ByVal ConfigurationDataInformationRequest As CustomEventManager.BBDorveTecWebSvc.ConfigurationDataInformationRequest, ByRef ConfigurationDataInformationReply As CustomEventManager.BBDorveTecWebSvc.ConfigurationDataInformationReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.ConfigurationDataInformationRequest1 = New CustomEventManager.BBDorveTecWebSvc.ConfigurationDataInformationRequest1()
        inValue.ConfigurationDataInformationRequest = ConfigurationDataInformationRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.ConfigurationDataInformationResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).ConfigurationDataInformation(inValue)
        ConfigurationDataInformationReply = retVal.ConfigurationDataInformationReply
        Return retVal.ResponseErrorHeader
    End Function
    
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function ConfigurationDataList(ByVal request As CustomEventManager.BBDorveTecWebSvc.ConfigurationDataListRequest1) As CustomEventManager.BBDorveTecWebSvc.ConfigurationDataListResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.ConfigurationDataList
        Return MyBase.Channel.ConfigurationDataList(request)
    End Function
    
    ''' <summary>
    ''' As everywhere in this file, the reply is assigned before the header is returned, so by the
    ''' time the caller reads the return value the ByRef argument is already set.
    ''' </summary>
    Public Function ConfigurationDataList(ByVal ConfigurationDataListRequest As CustomEventManager.BBDorveTecWebSvc.ConfigurationDataListRequest, ByRef ConfigurationDataListReply As CustomEventManager.BBDorveTecWebSvc.ConfigurationDataListReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.ConfigurationDataListRequest1 = New CustomEventManager.BBDorveTecWebSvc.ConfigurationDataListRequest1()
        inValue.ConfigurationDataListRequest = ConfigurationDataListRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.ConfigurationDataListResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).ConfigurationDataList(inValue)
        ConfigurationDataListReply = retVal.ConfigurationDataListReply
        Return retVal.ResponseErrorHeader
    End Function
    
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function CountryGetFormats(ByVal request As CustomEventManager.BBDorveTecWebSvc.CountryGetFormatsRequest1) As CustomEventManager.BBDorveTecWebSvc.CountryGetFormatsResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.CountryGetFormats
        Return MyBase.Channel.CountryGetFormats(request)
    End Function
    
    Public Function CountryGetFormats(ByVal CountryGetFormatsRequest As CustomEventManager.BBDorveTecWebSvc.CountryGetFormatsRequest, ByRef CountryGetFormatsReply As CustomEventManager.BBDorveTecWebSvc.CountryGetFormatsReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.CountryGetFormatsRequest1 = New CustomEventManager.BBDorveTecWebSvc.CountryGetFormatsRequest1()
        inValue.CountryGetFormatsRequest = CountryGetFormatsRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.CountryGetFormatsResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).CountryGetFormats(inValue)
        CountryGetFormatsReply = retVal.CountryGetFormatsReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' This implements DorveTecWebServiceSoap.CountryStateGetID.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function CountryStateGetID(ByVal request As CustomEventManager.BBDorveTecWebSvc.CountryStateGetIDRequest1) As CustomEventManager.BBDorveTecWebSvc.CountryStateGetIDResponse Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.CountryStateGetID
        Return MyBase.Channel.CountryStateGetID(request)
    End Function
    
    ''' <summary>
    ''' Each call wraps its own request, so concurrent calls from different threads do not share
    ''' wrapper objects, though they do share the client's one channel.
    ''' </summary>
    Public Function CountryStateGetID(ByVal CountryStateGetIDRequest As CustomEventManager.BBDorveTecWebSvc.CountryStateGetIDRequest, ByRef CountryStateGetIDReply As CustomEventManager.BBDorveTecWebSvc.CountryStateGetIDReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.CountryStateGetIDRequest1 = New CustomEventManager.BBDorveTecWebSvc.CountryStateGetIDRequest1()
        inValue.CountryStateGetIDRequest = CountryStateGetIDRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.CountryStateGetIDResponse = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).CountryStateGetID(inValue)
        CountryStateGetIDReply = retVal.CountryStateGetIDReply
        Return retVal.ResponseErrorHeader
    End Function
    
    ''' <summary>
    ''' This overload implements DorveTecWebServiceSoap.CreditCardVault with
    ''' CreditCardVaultResponse1 as its return type. The signature must match the interface
    ''' declaration exactly, or the Implements clause will not compile.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function CreditCardVault(ByVal request As CustomEventManager.BBDorveTecWebSvc.CreditCardVaultRequest1) As CustomEventManager.BBDorveTecWebSvc.CreditCardVaultResponse1 Implements CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap.CreditCardVault
        ' CreditCardVaultResponse1 flows back untouched; the public overload below is the only
        ' place in this file that reads its members.
        Return MyBase.Channel.CreditCardVault(request)
    End Function
    
    ''' <summary>
    ''' Shaped like every other public overload here, but its response wrapper type,
    ''' CreditCardVaultResponse1, is the only one in this file with a numeric suffix, so code copied
    ''' from another operation must change that type as well as the request types.
    ''' </summary>
    Public Function CreditCardVault(ByVal CreditCardVaultRequest As CustomEventManager.BBDorveTecWebSvc.CreditCardVaultRequest, ByRef CreditCardVaultReply As CustomEventManager.BBDorveTecWebSvc.CreditCardVaultReply) As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
        Dim inValue As CustomEventManager.BBDorveTecWebSvc.CreditCardVaultRequest1 = New CustomEventManager.BBDorveTecWebSvc.CreditCardVaultRequest1()
        inValue.CreditCardVaultRequest = CreditCardVaultRequest
        Dim retVal As CustomEventManager.BBDorveTecWebSvc.CreditCardVaultResponse1 = CType(Me,CustomEventManager.BBDorveTecWebSvc.DorveTecWebServiceSoap).CreditCardVault(inValue)
        CreditCardVaultReply = retVal.CreditCardVaultReply
        Return retVal.ResponseErrorHeader
    End Function
    
End Class

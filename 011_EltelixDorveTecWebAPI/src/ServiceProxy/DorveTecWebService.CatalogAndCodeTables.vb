' Client-side SOAP calls for sixteen catalog-browser, code-table and condition-setting operations,
' each offered as a blocking method plus a Begin/End pair for asynchronous use. Every blocking
' method hands its one request object to the base class's Invoke. Invoke serializes the request
' into the SOAP body, posts it to the instance's Url, and deserializes the reply element into slot
' 0 of an object array, which the method then casts to the reply type. The Begin/End pairs pass
' the same operation name string to BeginInvoke and EndInvoke, so they use the attribute metadata
' of the blocking method with that name. Every operation writes the reply's
' ResponseErrorHeaderValue header into the same member of the instance, and all calls on one
' instance share that member as well as the connection settings.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ServiceProxy
    
    Partial Public Class DorveTecWebService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each operation uses document/literal style with bare parameters. The request object is
        ''' sent as the only body element, named after the parameter and placed in the
        ''' Eltelix.DorveTec.WebService.API.1 namespace, with no wrapper element. Bare style allows
        ''' only one body parameter, so these signatures cannot take extra arguments. The action
        ''' string is sent as the SOAPAction header and has to match the service's operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/CatalogBrowserGetCatalogItem", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function CatalogBrowserGetCatalogItem(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal CatalogBrowserGetCatalogItemRequest As CatalogBrowserGetCatalogItemRequest) As <System.Xml.Serialization.XmlElementAttribute("CatalogBrowserGetCatalogItemReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> CatalogBrowserGetCatalogItemReply
            ' Invoke looks up the operation by this name among the methods of the class, so the
            ' string must stay identical to the function's own name. The SOAPAction, bare binding
            ' and out header are read from that method's attributes, so a mismatch fails at run
            ' time, not at compile time.
            Dim results() As Object = Me.Invoke("CatalogBrowserGetCatalogItem", New Object() {CatalogBrowserGetCatalogItemRequest})
            ' Invoke returns the deserialized reply in slot 0, and a bare operation like this one
            ' has no ByRef parameters to add further slots. If slot 0 is Nothing, CType returns
            ' Nothing instead of throwing, so a caller cannot assume a non-null reply.
            Return CType(results(0),CatalogBrowserGetCatalogItemReply)
        End Function
        
        ''' <summary>
        ''' Starts the same request without blocking and returns at once. The callback may be
        ''' Nothing if the caller polls or waits on the returned IAsyncResult instead; otherwise it
        ''' runs when the exchange finishes. asyncState comes back unchanged as that IAsyncResult's
        ''' AsyncState.
        ''' </summary>
        Public Function BeginCatalogBrowserGetCatalogItem(ByVal CatalogBrowserGetCatalogItemRequest As CatalogBrowserGetCatalogItemRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' This method carries no SOAP attributes of its own. Passing the string
            ' CatalogBrowserGetCatalogItem makes BeginInvoke use the attributes of the blocking
            ' method with that name, so both paths send the same message.
            Return Me.BeginInvoke("CatalogBrowserGetCatalogItem", New Object() {CatalogBrowserGetCatalogItemRequest}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Must be given the IAsyncResult returned by BeginCatalogBrowserGetCatalogItem. This is
        ''' where the result and any failure of the asynchronous call reach the caller.
        ''' </summary>
        Public Function EndCatalogBrowserGetCatalogItem(ByVal asyncResult As System.IAsyncResult) As CatalogBrowserGetCatalogItemReply
            ' If the exchange is still running, EndInvoke waits for it and then deserializes the
            ' response. A SOAP fault or a network error is raised here as SoapException or
            ' WebException.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Passing in an IAsyncResult from another operation, for example one from
            ' BeginCodeTableEntryAdd, leaves a CodeTableEntryAddReply in slot 0, and this CType
            ' then throws InvalidCastException.
            Return CType(results(0),CatalogBrowserGetCatalogItemReply)
        End Function
        
        ''' <summary>
        ''' An out-header attribute names the class member to fill, not a type, so every operation
        ''' in this class writes into the same ResponseErrorHeaderValue member. A later reply's
        ''' header replaces the value stored from an earlier call.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/CatalogBrowserGetCatalogResource", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function CatalogBrowserGetCatalogResource(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal CatalogBrowserGetCatalogResourceRequest As CatalogBrowserGetCatalogResourceRequest) As <System.Xml.Serialization.XmlElementAttribute("CatalogBrowserGetCatalogResourceReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> CatalogBrowserGetCatalogResourceReply
            ' Worked example: this call sends the SOAPAction formed from the API namespace, a
            ' slash and CatalogBrowserGetCatalogResource, exactly as written in the attribute
            ' above. Editing either part changes the action the service receives.
            Dim results() As Object = Me.Invoke("CatalogBrowserGetCatalogResource", New Object() {CatalogBrowserGetCatalogResourceRequest})
            ' The serializer reads the reply from a body element named
            ' CatalogBrowserGetCatalogResourceReply in the API namespace, as set by the
            ' XmlElementAttribute on the return type, and builds that class from it.
            Return CType(results(0),CatalogBrowserGetCatalogResourceReply)
        End Function
        
        ''' <summary>
        ''' BeginInvoke takes its parameter metadata from the blocking method, so renaming the
        ''' parameter here has no effect on the wire. Renaming the blocking method's parameter
        ''' changes the element that both paths send.
        ''' </summary>
        Public Function BeginCatalogBrowserGetCatalogResource(ByVal CatalogBrowserGetCatalogResourceRequest As CatalogBrowserGetCatalogResourceRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Several Begin calls may be pending on one instance at once. Each gets its own
            ' IAsyncResult, but all of them share the instance's Url, credentials and out-header
            ' member.
            Return Me.BeginInvoke("CatalogBrowserGetCatalogResource", New Object() {CatalogBrowserGetCatalogResourceRequest}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' The End method takes no request, so the caller must keep the IAsyncResult, or use
        ''' asyncState, to match each reply to the request that produced it.
        ''' </summary>
        Public Function EndCatalogBrowserGetCatalogResource(ByVal asyncResult As System.IAsyncResult) As CatalogBrowserGetCatalogResourceReply
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),CatalogBrowserGetCatalogResourceReply)
        End Function
        
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/CatalogBrowserGetDependencyTree", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function CatalogBrowserGetDependencyTree(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal CatalogBrowserGetDependencyTreeRequest As CatalogBrowserGetDependencyTreeRequest) As <System.Xml.Serialization.XmlElementAttribute("CatalogBrowserGetDependencyTreeReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> CatalogBrowserGetDependencyTreeReply
            ' The blocking call holds the calling thread until the response arrives or the base
            ' class Timeout expires. A timeout is raised as WebException, and no reply object is
            ' returned.
            Dim results() As Object = Me.Invoke("CatalogBrowserGetDependencyTree", New Object() {CatalogBrowserGetDependencyTreeRequest})
            ' The whole reply is deserialized into an object graph before this line returns;
            ' nothing is handed to the caller in parts.
            Return CType(results(0),CatalogBrowserGetDependencyTreeReply)
        End Function
        
        ''' <summary>
        ''' The returned IAsyncResult also exposes AsyncWaitHandle, so a caller that passes Nothing
        ''' as the callback can wait on it and then call EndCatalogBrowserGetDependencyTree.
        ''' </summary>
        Public Function BeginCatalogBrowserGetDependencyTree(ByVal CatalogBrowserGetDependencyTreeRequest As CatalogBrowserGetDependencyTreeRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("CatalogBrowserGetDependencyTree", New Object() {CatalogBrowserGetDependencyTreeRequest}, callback, asyncState)
        End Function
        
        Public Function EndCatalogBrowserGetDependencyTree(ByVal asyncResult As System.IAsyncResult) As CatalogBrowserGetDependencyTreeReply
            ' Calling End before the exchange finishes is allowed, because EndInvoke waits for it.
            ' Calling End right after Begin on the same thread therefore makes the call blocking
            ' again.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),CatalogBrowserGetDependencyTreeReply)
        End Function
        
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/CatalogBrowserGetItemByID", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function CatalogBrowserGetItemByID(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal CatalogBrowserGetItemByIDRequest As CatalogBrowserGetItemByIDRequest) As <System.Xml.Serialization.XmlElementAttribute("CatalogBrowserGetItemByIDReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> CatalogBrowserGetItemByIDReply
            ' The proxy never retries. If Invoke throws, the request is not sent again, and the
            ' exception leaves the function before the Return runs.
            Dim results() As Object = Me.Invoke("CatalogBrowserGetItemByID", New Object() {CatalogBrowserGetItemByIDRequest})
            ' Two calls with the same request object send two separate messages, because the proxy
            ' keeps no cache of earlier replies.
            Return CType(results(0),CatalogBrowserGetItemByIDReply)
        End Function
        
        Public Function BeginCatalogBrowserGetItemByID(ByVal CatalogBrowserGetItemByIDRequest As CatalogBrowserGetItemByIDRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("CatalogBrowserGetItemByID", New Object() {CatalogBrowserGetItemByIDRequest}, callback, asyncState)
        End Function
        
        Public Function EndCatalogBrowserGetItemByID(ByVal asyncResult As System.IAsyncResult) As CatalogBrowserGetItemByIDReply
            ' If the asynchronous call failed, EndInvoke throws and the CType below never runs. A
            ' failure is never reported as a Nothing reply from this path.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),CatalogBrowserGetItemByIDReply)
        End Function
        
        ''' <summary>
        ''' Here the method attribute comes before the header attribute, the reverse of the
        ''' operations above. Attribute order has no meaning, so both forms give the same message
        ''' and the same header handling.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/CatalogBrowserGetItems", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out)>  _
        Public Function CatalogBrowserGetItems(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal CatalogBrowserGetItemsRequest As CatalogBrowserGetItemsRequest) As <System.Xml.Serialization.XmlElementAttribute("CatalogBrowserGetItemsReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> CatalogBrowserGetItemsReply
            ' Worked example: a CatalogBrowserGetItemsRequest goes out as a body whose only child
            ' is a CatalogBrowserGetItemsRequest element in the API namespace, holding the
            ' object's serialized fields.
            Dim results() As Object = Me.Invoke("CatalogBrowserGetItems", New Object() {CatalogBrowserGetItemsRequest})
            ' The cast is the only check on the reply's type. Option Strict Off does not loosen
            ' it, because CType is an explicit conversion.
            Return CType(results(0),CatalogBrowserGetItemsReply)
        End Function
        
        Public Function BeginCatalogBrowserGetItems(ByVal CatalogBrowserGetItemsRequest As CatalogBrowserGetItemsRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("CatalogBrowserGetItems", New Object() {CatalogBrowserGetItemsRequest}, callback, asyncState)
        End Function
        
        Public Function EndCatalogBrowserGetItems(ByVal asyncResult As System.IAsyncResult) As CatalogBrowserGetItemsReply
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),CatalogBrowserGetItemsReply)
        End Function
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/CatalogBrowserLoadCatalogItem", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out)>  _
        Public Function CatalogBrowserLoadCatalogItem(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal CatalogBrowserLoadCatalogItemRequest As CatalogBrowserLoadCatalogItemRequest) As <System.Xml.Serialization.XmlElementAttribute("CatalogBrowserLoadCatalogItemReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> CatalogBrowserLoadCatalogItemReply
            ' The endpoint Url and other connection settings live on the instance, so one proxy
            ' object can be pointed at another server between calls without changing any of these
            ' methods.
            Dim results() As Object = Me.Invoke("CatalogBrowserLoadCatalogItem", New Object() {CatalogBrowserLoadCatalogItemRequest})
            Return CType(results(0),CatalogBrowserLoadCatalogItemReply)
        End Function
        
        Public Function BeginCatalogBrowserLoadCatalogItem(ByVal CatalogBrowserLoadCatalogItemRequest As CatalogBrowserLoadCatalogItemRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("CatalogBrowserLoadCatalogItem", New Object() {CatalogBrowserLoadCatalogItemRequest}, callback, asyncState)
        End Function
        
        Public Function EndCatalogBrowserLoadCatalogItem(ByVal asyncResult As System.IAsyncResult) As CatalogBrowserLoadCatalogItemReply
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),CatalogBrowserLoadCatalogItemReply)
        End Function
        
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/CodeTableEntryAdd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function CodeTableEntryAdd(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal CodeTableEntryAddRequest As CodeTableEntryAddRequest) As <System.Xml.Serialization.XmlElementAttribute("CodeTableEntryAddReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> CodeTableEntryAddReply
            ' The proxy does not check the request before sending it. A rejection that the service
            ' returns as a SOAP fault is raised here as SoapException.
            Dim results() As Object = Me.Invoke("CodeTableEntryAdd", New Object() {CodeTableEntryAddRequest})
            Return CType(results(0),CodeTableEntryAddReply)
        End Function
        
        Public Function BeginCodeTableEntryAdd(ByVal CodeTableEntryAddRequest As CodeTableEntryAddRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Blocking calls and Begin calls can be mixed on one instance, but they write the same
            ' out-header member. Read that member right after the End or blocking call whose
            ' result it belongs to.
            Return Me.BeginInvoke("CodeTableEntryAdd", New Object() {CodeTableEntryAddRequest}, callback, asyncState)
        End Function
        
        Public Function EndCodeTableEntryAdd(ByVal asyncResult As System.IAsyncResult) As CodeTableEntryAddReply
            ' The reply read here updates ResponseErrorHeaderValue the same way the blocking path
            ' does, because both go through the base class's response handling.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),CodeTableEntryAddReply)
        End Function
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/CodeTableEntryDelete", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out)>  _
        Public Function CodeTableEntryDelete(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal CodeTableEntryDeleteRequest As CodeTableEntryDeleteRequest) As <System.Xml.Serialization.XmlElementAttribute("CodeTableEntryDeleteReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> CodeTableEntryDeleteReply
            ' A timeout or broken connection after the request was sent still raises WebException,
            ' even if the service has already processed the request. The exception alone does not
            ' show whether the service acted.
            Dim results() As Object = Me.Invoke("CodeTableEntryDelete", New Object() {CodeTableEntryDeleteRequest})
            Return CType(results(0),CodeTableEntryDeleteReply)
        End Function
        
        Public Function BeginCodeTableEntryDelete(ByVal CodeTableEntryDeleteRequest As CodeTableEntryDeleteRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("CodeTableEntryDelete", New Object() {CodeTableEntryDeleteRequest}, callback, asyncState)
        End Function
        
        Public Function EndCodeTableEntryDelete(ByVal asyncResult As System.IAsyncResult) As CodeTableEntryDeleteReply
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),CodeTableEntryDeleteReply)
        End Function
        
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/CodeTableEntryGetData", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function CodeTableEntryGetData(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal CodeTableEntryGetDataRequest As CodeTableEntryGetDataRequest) As <System.Xml.Serialization.XmlElementAttribute("CodeTableEntryGetDataReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> CodeTableEntryGetDataReply
            ' Every blocking method takes the same two steps, Invoke and then cast. A new
            ' operation therefore needs a copy of one of these functions with its attributes,
            ' keeping the name string, the parameter name and the reply element name in step.
            Dim results() As Object = Me.Invoke("CodeTableEntryGetData", New Object() {CodeTableEntryGetDataRequest})
            Return CType(results(0),CodeTableEntryGetDataReply)
        End Function
        
        Public Function BeginCodeTableEntryGetData(ByVal CodeTableEntryGetDataRequest As CodeTableEntryGetDataRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("CodeTableEntryGetData", New Object() {CodeTableEntryGetDataRequest}, callback, asyncState)
        End Function
        
        Public Function EndCodeTableEntryGetData(ByVal asyncResult As System.IAsyncResult) As CodeTableEntryGetDataReply
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),CodeTableEntryGetDataReply)
        End Function
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/CodeTableEntryGetDescription", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out)>  _
        Public Function CodeTableEntryGetDescription(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal CodeTableEntryGetDescriptionRequest As CodeTableEntryGetDescriptionRequest) As <System.Xml.Serialization.XmlElementAttribute("CodeTableEntryGetDescriptionReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> CodeTableEntryGetDescriptionReply
            ' The operation name appears in three places: the SOAPAction, the Invoke string and
            ' the function name. Changing only one of them leaves the proxy sending or looking up
            ' a different operation.
            Dim results() As Object = Me.Invoke("CodeTableEntryGetDescription", New Object() {CodeTableEntryGetDescriptionRequest})
            Return CType(results(0),CodeTableEntryGetDescriptionReply)
        End Function
        
        Public Function BeginCodeTableEntryGetDescription(ByVal CodeTableEntryGetDescriptionRequest As CodeTableEntryGetDescriptionRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("CodeTableEntryGetDescription", New Object() {CodeTableEntryGetDescriptionRequest}, callback, asyncState)
        End Function
        
        Public Function EndCodeTableEntryGetDescription(ByVal asyncResult As System.IAsyncResult) As CodeTableEntryGetDescriptionReply
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),CodeTableEntryGetDescriptionReply)
        End Function
        
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/CodeTableEntryGetID", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function CodeTableEntryGetID(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal CodeTableEntryGetIDRequest As CodeTableEntryGetIDRequest) As <System.Xml.Serialization.XmlElementAttribute("CodeTableEntryGetIDReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> CodeTableEntryGetIDReply
            ' Each call builds a new Object array for its single request, so concurrent calls
            ' never share an argument array.
            Dim results() As Object = Me.Invoke("CodeTableEntryGetID", New Object() {CodeTableEntryGetIDRequest})
            Return CType(results(0),CodeTableEntryGetIDReply)
        End Function
        
        Public Function BeginCodeTableEntryGetID(ByVal CodeTableEntryGetIDRequest As CodeTableEntryGetIDRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("CodeTableEntryGetID", New Object() {CodeTableEntryGetIDRequest}, callback, asyncState)
        End Function
        
        Public Function EndCodeTableEntryGetID(ByVal asyncResult As System.IAsyncResult) As CodeTableEntryGetIDReply
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),CodeTableEntryGetIDReply)
        End Function
        
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/CodeTableEntryGetList", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function CodeTableEntryGetList(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal CodeTableEntryGetListRequest As CodeTableEntryGetListRequest) As <System.Xml.Serialization.XmlElementAttribute("CodeTableEntryGetListReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> CodeTableEntryGetListReply
            ' The reply is returned as the service sent it; the client does no filtering, paging
            ' or other processing.
            Dim results() As Object = Me.Invoke("CodeTableEntryGetList", New Object() {CodeTableEntryGetListRequest})
            Return CType(results(0),CodeTableEntryGetListReply)
        End Function
        
        Public Function BeginCodeTableEntryGetList(ByVal CodeTableEntryGetListRequest As CodeTableEntryGetListRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("CodeTableEntryGetList", New Object() {CodeTableEntryGetListRequest}, callback, asyncState)
        End Function
        
        Public Function EndCodeTableEntryGetList(ByVal asyncResult As System.IAsyncResult) As CodeTableEntryGetListReply
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),CodeTableEntryGetListReply)
        End Function
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/CodeTableEntryUpdate", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out)>  _
        Public Function CodeTableEntryUpdate(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal CodeTableEntryUpdateRequest As CodeTableEntryUpdateRequest) As <System.Xml.Serialization.XmlElementAttribute("CodeTableEntryUpdateReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> CodeTableEntryUpdateReply
            Dim results() As Object = Me.Invoke("CodeTableEntryUpdate", New Object() {CodeTableEntryUpdateRequest})
            Return CType(results(0),CodeTableEntryUpdateReply)
        End Function
        
        Public Function BeginCodeTableEntryUpdate(ByVal CodeTableEntryUpdateRequest As CodeTableEntryUpdateRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("CodeTableEntryUpdate", New Object() {CodeTableEntryUpdateRequest}, callback, asyncState)
        End Function
        
        Public Function EndCodeTableEntryUpdate(ByVal asyncResult As System.IAsyncResult) As CodeTableEntryUpdateReply
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),CodeTableEntryUpdateReply)
        End Function
        
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/CodeTableGetDescription", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function CodeTableGetDescription(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal CodeTableGetDescriptionRequest As CodeTableGetDescriptionRequest) As <System.Xml.Serialization.XmlElementAttribute("CodeTableGetDescriptionReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> CodeTableGetDescriptionReply
            ' CodeTableGetDescription and CodeTableEntryGetDescription differ only by the word
            ' Entry. Putting the other name in this string would pick up that operation's
            ' metadata, which expects a different request type.
            Dim results() As Object = Me.Invoke("CodeTableGetDescription", New Object() {CodeTableGetDescriptionRequest})
            Return CType(results(0),CodeTableGetDescriptionReply)
        End Function
        
        Public Function BeginCodeTableGetDescription(ByVal CodeTableGetDescriptionRequest As CodeTableGetDescriptionRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("CodeTableGetDescription", New Object() {CodeTableGetDescriptionRequest}, callback, asyncState)
        End Function
        
        Public Function EndCodeTableGetDescription(ByVal asyncResult As System.IAsyncResult) As CodeTableGetDescriptionReply
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),CodeTableGetDescriptionReply)
        End Function
        
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/CodeTableGetLookupInfo", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function CodeTableGetLookupInfo(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal CodeTableGetLookupInfoRequest As CodeTableGetLookupInfoRequest) As <System.Xml.Serialization.XmlElementAttribute("CodeTableGetLookupInfoReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> CodeTableGetLookupInfoReply
            Dim results() As Object = Me.Invoke("CodeTableGetLookupInfo", New Object() {CodeTableGetLookupInfoRequest})
            Return CType(results(0),CodeTableGetLookupInfoReply)
        End Function
        
        Public Function BeginCodeTableGetLookupInfo(ByVal CodeTableGetLookupInfoRequest As CodeTableGetLookupInfoRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("CodeTableGetLookupInfo", New Object() {CodeTableGetLookupInfoRequest}, callback, asyncState)
        End Function
        
        Public Function EndCodeTableGetLookupInfo(ByVal asyncResult As System.IAsyncResult) As CodeTableGetLookupInfoReply
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),CodeTableGetLookupInfoReply)
        End Function
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/ConditionSettingExists", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out)>  _
        Public Function ConditionSettingExists(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal ConditionSettingExistsRequest As ConditionSettingExistsRequest) As <System.Xml.Serialization.XmlElementAttribute("ConditionSettingExistsReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> ConditionSettingExistsReply
            ' This returns the whole reply object, not a Boolean. The caller reads the result from
            ' its members and must handle a Nothing reply separately.
            Dim results() As Object = Me.Invoke("ConditionSettingExists", New Object() {ConditionSettingExistsRequest})
            Return CType(results(0),ConditionSettingExistsReply)
        End Function
        
        ''' <summary>
        ''' There is no guarantee that the callback runs on the caller's thread. Code in it that
        ''' touches shared state must take that into account.
        ''' </summary>
        Public Function BeginConditionSettingExists(ByVal ConditionSettingExistsRequest As ConditionSettingExistsRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ConditionSettingExists", New Object() {ConditionSettingExistsRequest}, callback, asyncState)
        End Function
        
        Public Function EndConditionSettingExists(ByVal asyncResult As System.IAsyncResult) As ConditionSettingExistsReply
            ' The IAsyncResult must come from BeginConditionSettingExists. This call is the last
            ' point at which this operation's exceptions and out header become visible.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),ConditionSettingExistsReply)
        End Function
    End Class
    
End Namespace

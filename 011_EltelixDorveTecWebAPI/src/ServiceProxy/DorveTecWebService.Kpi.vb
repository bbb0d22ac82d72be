Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Imports Eltelix.DorveTec.XmlTypes

Namespace ServiceProxy
    
    Partial Public Class DorveTecWebService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        Public Function EndInstalledProductCount(ByVal asyncResult As System.IAsyncResult) As InstalledProductCountReply
            ' A server fault or transport failure surfaces here as an exception, not when the
            ' Begin call is made. The asyncResult passed in must be the one the matching Begin
            ' method returned. results(0) holds the reply, the only value this operation returns.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' CType passes Nothing through unchanged, so a Nothing in results(0) reaches the
            ' caller as Nothing rather than raising an error. A reply object of any other type
            ' throws InvalidCastException.
            Return CType(results(0),InstalledProductCountReply)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/ProductIs", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function ProductIs(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal ProductIsRequest As ProductIsRequest) As <System.Xml.Serialization.XmlElementAttribute("ProductIsReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> ProductIsReply
            ' This string must equal this method's own name, because Invoke reads the attributes
            ' above from the method it names. With Bare parameter style the single request object
            ' becomes the whole SOAP body element, so the array holds exactly one entry.
            Dim results() As Object = Me.Invoke("ProductIs", New Object() {ProductIsRequest})
            ' Invoke returns the reply first and then any ByRef or out values. ProductIs declares
            ' none, so index 0 is the only entry and holds the deserialized ProductIsReply.
            Return CType(results(0),ProductIsReply)
        End Function
        
        '''<remarks/>
        Public Function BeginProductIs(ByVal ProductIsRequest As ProductIsRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' BeginInvoke finds its method by this name string. The SOAP action, element
            ' namespaces and out error header declared on the synchronous ProductIs therefore also
            ' govern this asynchronous call. Renaming ProductIs without changing this string makes
            ' the lookup fail at run time.
            Return Me.BeginInvoke("ProductIs", New Object() {ProductIsRequest}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndProductIs(ByVal asyncResult As System.IAsyncResult) As ProductIsReply
            ' If EndProductIs runs before the request has finished, this line blocks the calling
            ' thread until it completes. Calling it straight after BeginProductIs therefore
            ' behaves like the synchronous ProductIs.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The reply read here is the ProductIsReply element in the API namespace. That element
            ' is declared on the synchronous ProductIs, because both paths share one method
            ' description.
            Return CType(results(0),ProductIsReply)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/UnlockModule", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function UnlockModule(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal UnlockModuleRequest As UnlockModuleRequest) As <System.Xml.Serialization.XmlElementAttribute("UnlockModuleReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> UnlockModuleReply
            ' A SOAP fault from the server is raised from Invoke as a SoapException, so no
            ' UnlockModuleReply is returned in that case.
            Dim results() As Object = Me.Invoke("UnlockModule", New Object() {UnlockModuleRequest})
            ' By the time Invoke returns, the header marked Direction Out has been read from the
            ' response into the ResponseErrorHeaderValue member of this instance. The returned
            ' UnlockModuleReply does not carry that header, so callers wanting it read the member.
            Return CType(results(0),UnlockModuleReply)
        End Function
        
        '''<remarks/>
        Public Function BeginUnlockModule(ByVal UnlockModuleRequest As UnlockModuleRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' callback may be Nothing. The caller then waits on the returned IAsyncResult and must
            ' still call EndUnlockModule to obtain the reply or the exception. asyncState is
            ' handed back unchanged as IAsyncResult.AsyncState.
            Return Me.BeginInvoke("UnlockModule", New Object() {UnlockModuleRequest}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndUnlockModule(ByVal asyncResult As System.IAsyncResult) As UnlockModuleReply
            ' EndInvoke rethrows whatever failed while the request was in flight, such as a
            ' SoapException for a server fault or a WebException for transport trouble. Error
            ' handling therefore belongs around this call rather than around BeginUnlockModule.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The asynchronous path yields the same UnlockModuleReply type as UnlockModule.
            ' BeginInvoke used the UnlockModule method description, with its reply element name
            ' and namespace.
            Return CType(results(0),UnlockModuleReply)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/UpdateProductsList", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=SoapHeaderDirection.Out)>  _
        Public Function UpdateProductsList(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal UpdateProductsListRequest As UpdateProductsListRequest) As <System.Xml.Serialization.XmlElementAttribute("UpdateProductsListReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> UpdateProductsListReply
            ' The two attributes above appear in the opposite order from those on ProductIs.
            ' Attribute order carries no meaning here, and both forms bind the same out header.
            Dim results() As Object = Me.Invoke("UpdateProductsList", New Object() {UpdateProductsListRequest})
            ' With Bare style and no element name in the parameter's XmlElementAttribute, the
            ' request body element takes the parameter's own name, UpdateProductsListRequest.
            ' Renaming the parameter changes the XML sent to the server.
            Return CType(results(0),UpdateProductsListReply)
        End Function
        
        '''<remarks/>
        Public Function BeginUpdateProductsList(ByVal UpdateProductsListRequest As UpdateProductsListRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' This returns as soon as the request has been started. The callback, if one is given,
            ' runs once the reply or the failure is ready, and it may run on a thread other than
            ' the caller's.
            Return Me.BeginInvoke("UpdateProductsList", New Object() {UpdateProductsListRequest}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndUpdateProductsList(ByVal asyncResult As System.IAsyncResult) As UpdateProductsListReply
            ' Inside a callback, pass the IAsyncResult the callback received. Its AsyncState is
            ' the asyncState given to BeginUpdateProductsList, which lets one callback tell
            ' several pending calls apart.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The result is the same reply type that UpdateProductsList returns, deserialized
            ' under the UpdateProductsListReply element name declared on that method.
            Return CType(results(0),UpdateProductsListReply)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/KpiDashboardGetMetaData", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function KpiDashboardGetMetaData(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal KpiDashboardGetMetaDataRequest As KpiDashboardGetMetaDataRequest) As <System.Xml.Serialization.XmlElementAttribute("KpiDashboardGetMetaDataReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> KpiDashboardGetMetaDataReply
            ' The action string, the request element namespace and the reply element name and
            ' namespace must all match what the server sends and expects. If the reply element
            ' name or namespace differs, XmlSerializer cannot map the reply body to
            ' KpiDashboardGetMetaDataReply.
            Dim results() As Object = Me.Invoke("KpiDashboardGetMetaData", New Object() {KpiDashboardGetMetaDataRequest})
            ' The SOAPAction HTTP header for this call is taken from the first argument of
            ' SoapDocumentMethodAttribute. Here that is the API namespace, a slash, then
            ' KpiDashboardGetMetaData.
            Return CType(results(0),KpiDashboardGetMetaDataReply)
        End Function
        
        '''<remarks/>
        Public Function BeginKpiDashboardGetMetaData(ByVal KpiDashboardGetMetaDataRequest As KpiDashboardGetMetaDataRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The action, the element names and the out header used for this asynchronous send
            ' come from the attributes on KpiDashboardGetMetaData. This string must keep naming
            ' that method exactly.
            Return Me.BeginInvoke("KpiDashboardGetMetaData", New Object() {KpiDashboardGetMetaDataRequest}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndKpiDashboardGetMetaData(ByVal asyncResult As System.IAsyncResult) As KpiDashboardGetMetaDataReply
            ' Pass an IAsyncResult from BeginKpiDashboardGetMetaData only. Results of other Begin
            ' methods hold other reply types, and the cast on the next line then fails.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' A Nothing here would come through to the caller as Nothing, so code that reads
            ' fields of the reply may need to check for it.
            Return CType(results(0),KpiDashboardGetMetaDataReply)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/KpiDashboardSave", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=SoapHeaderDirection.Out)>  _
        Public Function KpiDashboardSave(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal KpiDashboardSaveRequest As KpiDashboardSaveRequest) As <System.Xml.Serialization.XmlElementAttribute("KpiDashboardSaveReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> KpiDashboardSaveReply
            ' The request object is serialized during Invoke. Changes made to it after this call
            ' returns never reach the server.
            Dim results() As Object = Me.Invoke("KpiDashboardSave", New Object() {KpiDashboardSaveRequest})
            ' The reply arrives as a new object deserialized from the response body. It is never
            ' the request object passed in, even when both describe the same dashboard.
            Return CType(results(0),KpiDashboardSaveReply)
        End Function
        
        '''<remarks/>
        Public Function BeginKpiDashboardSave(ByVal KpiDashboardSaveRequest As KpiDashboardSaveRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The request is written out when the asynchronous send starts. Changes made to
            ' KpiDashboardSaveRequest after this returns may or may not reach the server, so
            ' finish building the request before calling.
            Return Me.BeginInvoke("KpiDashboardSave", New Object() {KpiDashboardSaveRequest}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndKpiDashboardSave(ByVal asyncResult As System.IAsyncResult) As KpiDashboardSaveReply
            ' Each End method may be called once per IAsyncResult. The reply, or the exception for
            ' a failed call, is delivered only through that call.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' For a failed save this line is never reached, because the exception from EndInvoke
            ' propagates first. A KpiDashboardSaveReply returned here always comes from a response
            ' that deserialized without error.
            Return CType(results(0),KpiDashboardSaveReply)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/KpiGetMetaData", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function KpiGetMetaData(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal KpiGetMetaDataRequest As KpiGetMetaDataRequest) As <System.Xml.Serialization.XmlElementAttribute("KpiGetMetaDataReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> KpiGetMetaDataReply
            ' The request element is written in the API namespace named by the parameter's
            ' XmlElementAttribute. The server matches that namespace along with the element name,
            ' so both must stay as declared.
            Dim results() As Object = Me.Invoke("KpiGetMetaData", New Object() {KpiGetMetaDataRequest})
            ' The reply element named KpiGetMetaDataReply is deserialized into this type. The
            ' declared name and namespace on the return value must match the server's response.
            Return CType(results(0),KpiGetMetaDataReply)
        End Function
        
        '''<remarks/>
        Public Function BeginKpiGetMetaData(ByVal KpiGetMetaDataRequest As KpiGetMetaDataRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' ResponseErrorHeaderValue is a single member of this instance. When several
            ' asynchronous calls overlap, each completion overwrites it, so read it right after
            ' the End call for the reply it belongs to.
            Return Me.BeginInvoke("KpiGetMetaData", New Object() {KpiGetMetaDataRequest}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndKpiGetMetaData(ByVal asyncResult As System.IAsyncResult) As KpiGetMetaDataReply
            ' EndKpiGetMetaData may be called from the callback or from the code that called
            ' BeginKpiGetMetaData, but only once for each IAsyncResult.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The cast is the only conversion step. Option Strict Off does not loosen it, since
            ' CType to a class type checks the runtime type.
            Return CType(results(0),KpiGetMetaDataReply)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/KpiGetTree", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=SoapHeaderDirection.Out)>  _
        Public Function KpiGetTree(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal KpiGetTreeRequest As KpiGetTreeRequest) As <System.Xml.Serialization.XmlElementAttribute("KpiGetTreeReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> KpiGetTreeReply
            ' For example, this call sends a body whose single element is KpiGetTreeRequest, with
            ' SOAPAction "Eltelix.DorveTec.WebService.API.1/KpiGetTree", and it expects a
            ' KpiGetTreeReply element back.
            Dim results() As Object = Me.Invoke("KpiGetTree", New Object() {KpiGetTreeRequest})
            ' Attribute order on KpiGetTree differs from some other operations, but the reply
            ' binding is the same: one element, KpiGetTreeReply, in the API namespace.
            Return CType(results(0),KpiGetTreeReply)
        End Function
        
        '''<remarks/>
        Public Function BeginKpiGetTree(ByVal KpiGetTreeRequest As KpiGetTreeRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' A null callback is allowed. The returned IAsyncResult's AsyncWaitHandle can then be
            ' waited on before EndKpiGetTree is called.
            Return Me.BeginInvoke("KpiGetTree", New Object() {KpiGetTreeRequest}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndKpiGetTree(ByVal asyncResult As System.IAsyncResult) As KpiGetTreeReply
            ' Passing the result of, say, BeginKpiGetMetaData here would make results(0) a
            ' KpiGetMetaDataReply. The cast below then throws unless that type converts to
            ' KpiGetTreeReply.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The reply type is the one declared on KpiGetTree, whose description BeginKpiGetTree
            ' selected by name.
            Return CType(results(0),KpiGetTreeReply)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/KpiInstanceDelete", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=SoapHeaderDirection.Out)>  _
        Public Function KpiInstanceDelete(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal KpiInstanceDeleteRequest As KpiInstanceDeleteRequest) As <System.Xml.Serialization.XmlElementAttribute("KpiInstanceDeleteReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> KpiInstanceDeleteReply
            ' Invoke blocks the calling thread until the reply arrives or the Timeout property
            ' elapses, which is 100000 ms unless changed on this instance. A timeout raises
            ' WebException instead of returning a reply.
            Dim results() As Object = Me.Invoke("KpiInstanceDelete", New Object() {KpiInstanceDeleteRequest})
            ' When the server answers with a SOAP fault, this line is not reached. The fault
            ' details travel in the SoapException raised by Invoke rather than in a reply object.
            Return CType(results(0),KpiInstanceDeleteReply)
        End Function
        
        '''<remarks/>
        Public Function BeginKpiInstanceDelete(ByVal KpiInstanceDeleteRequest As KpiInstanceDeleteRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Timeout on this instance is a property of the shared base protocol. Changing it
            ' affects every later synchronous call on the instance, not just KpiInstanceDelete.
            Return Me.BeginInvoke("KpiInstanceDelete", New Object() {KpiInstanceDeleteRequest}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndKpiInstanceDelete(ByVal asyncResult As System.IAsyncResult) As KpiInstanceDeleteReply
            ' EndInvoke rethrows failures of the delete request here, so a thrown exception means
            ' no KpiInstanceDeleteReply was received for it.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Only a reply element matching the name declared on KpiInstanceDelete reaches this
            ' cast. It carries whatever outcome the server reported for the delete.
            Return CType(results(0),KpiInstanceDeleteReply)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/KpiInstanceGetDynamicGoalValue", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=SoapHeaderDirection.Out)>  _
        Public Function KpiInstanceGetDynamicGoalValue(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal KpiInstanceGetDynamicGoalValueRequest As KpiInstanceGetDynamicGoalValueRequest) As <System.Xml.Serialization.XmlElementAttribute("KpiInstanceGetDynamicGoalValueReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> KpiInstanceGetDynamicGoalValueReply
            ' The request goes to the Url of this instance, a property of the base protocol. Every
            ' operation here shares that one endpoint and differs only in action and body element.
            Dim results() As Object = Me.Invoke("KpiInstanceGetDynamicGoalValue", New Object() {KpiInstanceGetDynamicGoalValueRequest})
            ' Index 0 holds the return value because KpiInstanceGetDynamicGoalValue has no ByRef
            ' parameters. Adding one would append entries after it, not before.
            Return CType(results(0),KpiInstanceGetDynamicGoalValueReply)
        End Function
        
        '''<remarks/>
        Public Function BeginKpiInstanceGetDynamicGoalValue(ByVal KpiInstanceGetDynamicGoalValueRequest As KpiInstanceGetDynamicGoalValueRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' As with the other Begin methods, the operation name string selects the attributes
            ' declared on the synchronous method, and it must match that method's name exactly.
            Return Me.BeginInvoke("KpiInstanceGetDynamicGoalValue", New Object() {KpiInstanceGetDynamicGoalValueRequest}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndKpiInstanceGetDynamicGoalValue(ByVal asyncResult As System.IAsyncResult) As KpiInstanceGetDynamicGoalValueReply
            ' This blocks until the goal value request completes if it has not already done so,
            ' then returns its reply or rethrows its failure.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Nothing reaches the caller unchanged, and a reply of any other type throws
            ' InvalidCastException.
            Return CType(results(0),KpiInstanceGetDynamicGoalValueReply)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/KpiInstanceGetIDByName", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function KpiInstanceGetIDByName(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal KpiInstanceGetIDByNameRequest As KpiInstanceGetIDByNameRequest) As <System.Xml.Serialization.XmlElementAttribute("KpiInstanceGetIDByNameReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> KpiInstanceGetIDByNameReply
            ' Lookup by name is done entirely on the server. This method only wraps the request
            ' object into the KpiInstanceGetIDByNameRequest body element and sends it.
            Dim results() As Object = Me.Invoke("KpiInstanceGetIDByName", New Object() {KpiInstanceGetIDByNameRequest})
            ' The identifier found by the server, if any, is inside the returned reply object.
            ' This method does no checking of its own.
            Return CType(results(0),KpiInstanceGetIDByNameReply)
        End Function
        
        '''<remarks/>
        Public Function BeginKpiInstanceGetIDByName(ByVal KpiInstanceGetIDByNameRequest As KpiInstanceGetIDByNameRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The callback runs once when the call ends, whether it succeeded or failed. The
            ' outcome is only known after EndKpiInstanceGetIDByName is called inside it.
            Return Me.BeginInvoke("KpiInstanceGetIDByName", New Object() {KpiInstanceGetIDByNameRequest}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndKpiInstanceGetIDByName(ByVal asyncResult As System.IAsyncResult) As KpiInstanceGetIDByNameReply
            ' EndInvoke also reads the response headers, so the out error header for this call is
            ' available on this instance once this line returns.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The cast yields the same reply type as the synchronous KpiInstanceGetIDByName.
            Return CType(results(0),KpiInstanceGetIDByNameReply)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/KpiInstanceGetListByKpiCatalogID", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function KpiInstanceGetListByKpiCatalogID(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal KpiInstanceGetListByKpiCatalogIDRequest As KpiInstanceGetListByKpiCatalogIDRequest) As <System.Xml.Serialization.XmlElementAttribute("KpiInstanceGetListByKpiCatalogIDReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> KpiInstanceGetListByKpiCatalogIDReply
            ' The whole list comes back in one response body. Invoke does not return until all of
            ' it has been received and deserialized, and a large list holds the thread for that
            ' time.
            Dim results() As Object = Me.Invoke("KpiInstanceGetListByKpiCatalogID", New Object() {KpiInstanceGetListByKpiCatalogIDRequest})
            ' A single reply object wraps the list. index 0 is the
            ' KpiInstanceGetListByKpiCatalogIDReply element, not an item of the list.
            Return CType(results(0),KpiInstanceGetListByKpiCatalogIDReply)
        End Function
        
        '''<remarks/>
        Public Function BeginKpiInstanceGetListByKpiCatalogID(ByVal KpiInstanceGetListByKpiCatalogIDRequest As KpiInstanceGetListByKpiCatalogIDRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The long operation name must be spelled exactly as the synchronous method. A
            ' mismatch is only found at run time, when BeginInvoke cannot locate the method.
            Return Me.BeginInvoke("KpiInstanceGetListByKpiCatalogID", New Object() {KpiInstanceGetListByKpiCatalogIDRequest}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndKpiInstanceGetListByKpiCatalogID(ByVal asyncResult As System.IAsyncResult) As KpiInstanceGetListByKpiCatalogIDReply
            ' Call this once per IAsyncResult from BeginKpiInstanceGetListByKpiCatalogID. Both the
            ' reply and any failure are delivered only through it.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The reply list arrives as one object of the declared reply type.
            Return CType(results(0),KpiInstanceGetListByKpiCatalogIDReply)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/KpiInstanceGetMetaData", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function KpiInstanceGetMetaData(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal KpiInstanceGetMetaDataRequest As KpiInstanceGetMetaDataRequest) As <System.Xml.Serialization.XmlElementAttribute("KpiInstanceGetMetaDataReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> KpiInstanceGetMetaDataReply
            ' The request element is KpiInstanceGetMetaDataRequest and the expected reply element
            ' is KpiInstanceGetMetaDataReply, both in the API namespace. Changing either on one
            ' side only breaks the exchange.
            Dim results() As Object = Me.Invoke("KpiInstanceGetMetaData", New Object() {KpiInstanceGetMetaDataRequest})
            ' As in the other synchronous methods, the reply is the sole entry of the results
            ' array.
            Return CType(results(0),KpiInstanceGetMetaDataReply)
        End Function
        
        '''<remarks/>
        Public Function BeginKpiInstanceGetMetaData(ByVal KpiInstanceGetMetaDataRequest As KpiInstanceGetMetaDataRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Any failure while starting the send may surface here, but failures during the
            ' exchange are held until EndKpiInstanceGetMetaData.
            Return Me.BeginInvoke("KpiInstanceGetMetaData", New Object() {KpiInstanceGetMetaDataRequest}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndKpiInstanceGetMetaData(ByVal asyncResult As System.IAsyncResult) As KpiInstanceGetMetaDataReply
            ' EndInvoke returns the same array shape as Invoke, with the reply alone at index 0.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The reply type matches that of KpiInstanceGetMetaData, since both paths use its
            ' description.
            Return CType(results(0),KpiInstanceGetMetaDataReply)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/KpiInstanceGetStatus", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function KpiInstanceGetStatus(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal KpiInstanceGetStatusRequest As KpiInstanceGetStatusRequest) As <System.Xml.Serialization.XmlElementAttribute("KpiInstanceGetStatusReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> KpiInstanceGetStatusReply
            ' Each status call is a separate request. Nothing from earlier replies is cached on
            ' this instance apart from the out header member, which this call overwrites.
            Dim results() As Object = Me.Invoke("KpiInstanceGetStatus", New Object() {KpiInstanceGetStatusRequest})
            ' The reply is the status as the server reported it at the time the response was
            ' written.
            Return CType(results(0),KpiInstanceGetStatusReply)
        End Function
        
        '''<remarks/>
        Public Function BeginKpiInstanceGetStatus(ByVal KpiInstanceGetStatusRequest As KpiInstanceGetStatusRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Begin and End form a pair on the same instance. Pass the returned IAsyncResult back
            ' to EndKpiInstanceGetStatus on this proxy.
            Return Me.BeginInvoke("KpiInstanceGetStatus", New Object() {KpiInstanceGetStatusRequest}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndKpiInstanceGetStatus(ByVal asyncResult As System.IAsyncResult) As KpiInstanceGetStatusReply
            ' Exceptions from a failed status request are raised here, in the thread that calls
            ' the End method, and not in the Begin call.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The result is the same reply type as the synchronous KpiInstanceGetStatus.
            Return CType(results(0),KpiInstanceGetStatusReply)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/KpiInstanceGetTree", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=SoapHeaderDirection.Out)>  _
        Public Function KpiInstanceGetTree(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal KpiInstanceGetTreeRequest As KpiInstanceGetTreeRequest) As <System.Xml.Serialization.XmlElementAttribute("KpiInstanceGetTreeReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> KpiInstanceGetTreeReply
            ' A tree reply may be a nested object graph. XmlSerializer builds all of it inside
            ' Invoke before this method gets the result.
            Dim results() As Object = Me.Invoke("KpiInstanceGetTree", New Object() {KpiInstanceGetTreeRequest})
            ' The nested reply arrives as a single object of the declared type.
            Return CType(results(0),KpiInstanceGetTreeReply)
        End Function
        
        '''<remarks/>
        Public Function BeginKpiInstanceGetTree(ByVal KpiInstanceGetTreeRequest As KpiInstanceGetTreeRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The callback receives the IAsyncResult that BeginKpiInstanceGetTree also returns, so
            ' either one may be passed to the End method.
            Return Me.BeginInvoke("KpiInstanceGetTree", New Object() {KpiInstanceGetTreeRequest}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndKpiInstanceGetTree(ByVal asyncResult As System.IAsyncResult) As KpiInstanceGetTreeReply
            ' If the request is still running, this waits for it. Calling it from the callback
            ' does not wait, because the call has already finished by then.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The reply type is the one declared on KpiInstanceGetTree.
            Return CType(results(0),KpiInstanceGetTreeReply)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/KpiInstanceSave", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=SoapHeaderDirection.Out)>  _
        Public Function KpiInstanceSave(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal KpiInstanceSaveRequest As KpiInstanceSaveRequest) As <System.Xml.Serialization.XmlElementAttribute("KpiInstanceSaveReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> KpiInstanceSaveReply
            ' The instance is saved on the server only if the request reaches it and it accepts
            ' the save. A thrown exception here does not show whether the server stored anything
            ' before failing.
            Dim results() As Object = Me.Invoke("KpiInstanceSave", New Object() {KpiInstanceSaveRequest})
            ' Whatever the server reports about the save is carried in this reply object.
            Return CType(results(0),KpiInstanceSaveReply)
        End Function
        
        '''<remarks/>
        Public Function BeginKpiInstanceSave(ByVal KpiInstanceSaveRequest As KpiInstanceSaveRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Finish filling KpiInstanceSaveRequest before calling, because it is serialized as
            ' the send begins.
            Return Me.BeginInvoke("KpiInstanceSave", New Object() {KpiInstanceSaveRequest}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndKpiInstanceSave(ByVal asyncResult As System.IAsyncResult) As KpiInstanceSaveReply
            ' A failed save surfaces here as an exception, and in that case no
            ' KpiInstanceSaveReply is returned.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The cast yields the same reply type as the synchronous KpiInstanceSave.
            Return CType(results(0),KpiInstanceSaveReply)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/KpiSupportsWebUI", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function KpiSupportsWebUI(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal KpiSupportsWebUIRequest As KpiSupportsWebUIRequest) As <System.Xml.Serialization.XmlElementAttribute("KpiSupportsWebUIReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> KpiSupportsWebUIReply
            ' The answer is a reply object, not a Boolean return value. Callers read the outcome
            ' from KpiSupportsWebUIReply.
            Dim results() As Object = Me.Invoke("KpiSupportsWebUI", New Object() {KpiSupportsWebUIRequest})
            ' The reply is the only entry in the results array.
            Return CType(results(0),KpiSupportsWebUIReply)
        End Function
        
        '''<remarks/>
        Public Function BeginKpiSupportsWebUI(ByVal KpiSupportsWebUIRequest As KpiSupportsWebUIRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The KpiSupportsWebUI string ties this call to the action and element names declared
            ' on the synchronous method.
            Return Me.BeginInvoke("KpiSupportsWebUI", New Object() {KpiSupportsWebUIRequest}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndKpiSupportsWebUI(ByVal asyncResult As System.IAsyncResult) As KpiSupportsWebUIReply
            ' This completes the call started by BeginKpiSupportsWebUI and rethrows its failure,
            ' if any.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The result is the same reply type as the synchronous method.
            Return CType(results(0),KpiSupportsWebUIReply)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/MergeTaskGetMetaData", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function MergeTaskGetMetaData(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal MergeTaskGetMetaDataRequest As MergeTaskGetMetaDataRequest) As <System.Xml.Serialization.XmlElementAttribute("MergeTaskGetMetaDataReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> MergeTaskGetMetaDataReply
            ' This follows the same single-element Bare exchange as the other operations. The body
            ' element is MergeTaskGetMetaDataRequest, and the action ends in
            ' /MergeTaskGetMetaData.
            Dim results() As Object = Me.Invoke("MergeTaskGetMetaData", New Object() {MergeTaskGetMetaDataRequest})
            ' Only a MergeTaskGetMetaDataReply element, or Nothing, comes through. A reply object
            ' of any other type throws InvalidCastException.
            Return CType(results(0),MergeTaskGetMetaDataReply)
        End Function
        
    End Class
    
End Namespace

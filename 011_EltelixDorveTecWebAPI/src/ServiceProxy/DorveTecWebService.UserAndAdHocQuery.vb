' Exposes operations of a remote SOAP service as methods of this partial proxy class, each as a
' blocking call plus a Begin/End asynchronous pair. Each blocking method passes its single request
' object to the inherited Invoke. Invoke serializes the object as the bare body of a
' document-literal message, posts it with the SOAP action taken from the method's attribute, and
' deserializes the reply element into a one-slot result array. Each Begin method starts the same
' exchange through BeginInvoke and returns a token. That token must later go to the matching End
' method, which waits for the reply and unpacks it. Every blocking method also declares a response
' header bound to the ResponseErrorHeaderValue member, so each completed call writes that member
' on this shared proxy instance.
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
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/UserFavoritesSave", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function UserFavoritesSave(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal UserFavoritesSaveRequest As UserFavoritesSaveRequest) As <System.Xml.Serialization.XmlElementAttribute("UserFavoritesSaveReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> UserFavoritesSaveReply
            ' Invoke looks up the method's SOAP metadata by this name string, so the string must
            ' match the function name exactly. If the function is renamed and the string is not,
            ' the call fails at run time. The request is the only element of the argument array,
            ' in parameter order.
            Dim results() As Object = Me.Invoke("UserFavoritesSave", New Object() {UserFavoritesSaveRequest})
            ' results(0) holds the deserialized UserFavoritesSaveReply element. A SOAP fault from
            ' the server is thrown from Invoke as a SoapException, so this line runs only when a
            ' normal reply arrives.
            Return CType(results(0),UserFavoritesSaveReply)
        End Function
        
        '''<remarks/>
        Public Function BeginUserFavoritesSave(ByVal UserFavoritesSaveRequest As UserFavoritesSaveRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The Begin form has no SOAP attributes of its own. BeginInvoke reuses the metadata of
            ' the synchronous method whose name is passed, so this string must name that function.
            ' The returned IAsyncResult carries asyncState as its AsyncState, and callback runs
            ' once the exchange completes.
            Return Me.BeginInvoke("UserFavoritesSave", New Object() {UserFavoritesSaveRequest}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndUserFavoritesSave(ByVal asyncResult As System.IAsyncResult) As UserFavoritesSaveReply
            ' asyncResult must be the token returned by BeginUserFavoritesSave on this same proxy
            ' instance. EndInvoke blocks until the exchange finishes if it has not already. It
            ' also rethrows any fault or transport error raised during the exchange.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' This unpacks the single slot the same way as the blocking form, casting to the reply
            ' type declared on UserFavoritesSave.
            Return CType(results(0),UserFavoritesSaveReply)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/UserHomePageGet", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out)>  _
        Public Function UserHomePageGet(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal UserHomePageGetRequest As UserHomePageGetRequest) As <System.Xml.Serialization.XmlElementAttribute("UserHomePageGetReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> UserHomePageGetReply
            ' The style is Bare and the parameter attribute gives no element name, so the request
            ' is written as an element named after the parameter, UserHomePageGetRequest. Renaming
            ' the parameter therefore changes the XML the server receives.
            Dim results() As Object = Me.Invoke("UserHomePageGet", New Object() {UserHomePageGetRequest})
            ' Invoke fills ResponseErrorHeaderValue from the response header. Read it after this
            ' returns and before another call on the same instance overwrites it.
            Return CType(results(0),UserHomePageGetReply)
        End Function
        
        '''<remarks/>
        Public Function BeginUserHomePageGet(ByVal UserHomePageGetRequest As UserHomePageGetRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' For example, BeginUserHomePageGet(req, cb, ctx) returns at once. When the reply
            ' arrives, cb receives an IAsyncResult whose AsyncState is ctx, and cb then passes
            ' that IAsyncResult to EndUserHomePageGet.
            Return Me.BeginInvoke("UserHomePageGet", New Object() {UserHomePageGetRequest}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndUserHomePageGet(ByVal asyncResult As System.IAsyncResult) As UserHomePageGetReply
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The reply element name, UserHomePageGetReply in the service namespace, comes from
            ' the return attribute on the blocking method, not from anything declared on this End
            ' method.
            Return CType(results(0),UserHomePageGetReply)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/UserHomePageSave", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function UserHomePageSave(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal UserHomePageSaveRequest As UserHomePageSaveRequest) As <System.Xml.Serialization.XmlElementAttribute("UserHomePageSaveReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> UserHomePageSaveReply
            ' The action string Eltelix.DorveTec.WebService.API.1/UserHomePageSave from the
            ' attribute is sent with the request as the SOAPAction HTTP header.
            Dim results() As Object = Me.Invoke("UserHomePageSave", New Object() {UserHomePageSaveRequest})
            ' CType is an explicit cast, so a results(0) of some other type throws
            ' InvalidCastException instead of being converted. A Nothing slot passes through as
            ' Nothing.
            Return CType(results(0),UserHomePageSaveReply)
        End Function
        
        '''<remarks/>
        Public Function BeginUserHomePageSave(ByVal UserHomePageSaveRequest As UserHomePageSaveRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Calling Begin and then End on the same thread gives the same result as
            ' UserHomePageSave. The pair only lets the caller keep working while the HTTP request
            ' is pending.
            Return Me.BeginInvoke("UserHomePageSave", New Object() {UserHomePageSaveRequest}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndUserHomePageSave(ByVal asyncResult As System.IAsyncResult) As UserHomePageSaveReply
            ' For an asynchronous call, the response, including the ResponseErrorHeaderValue
            ' header, is read during EndInvoke. The member reflects this reply only after this
            ' line has run.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),UserHomePageSaveReply)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/UserMultiPageHistoryGet", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out)>  _
        Public Function UserMultiPageHistoryGet(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal UserMultiPageHistoryGetRequest As UserMultiPageHistoryGetRequest) As <System.Xml.Serialization.XmlElementAttribute("UserMultiPageHistoryGetReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> UserMultiPageHistoryGetReply
            ' Literal use means XmlSerializer writes the request according to the XML attributes
            ' on the UserMultiPageHistoryGetRequest type, without SOAP encoding type annotations.
            Dim results() As Object = Me.Invoke("UserMultiPageHistoryGet", New Object() {UserMultiPageHistoryGetRequest})
            ' Only the body element comes back in this object. Header data from the same response
            ' is on the proxy member, not inside the reply.
            Return CType(results(0),UserMultiPageHistoryGetReply)
        End Function
        
        '''<remarks/>
        Public Function BeginUserMultiPageHistoryGet(ByVal UserMultiPageHistoryGetRequest As UserMultiPageHistoryGetRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Several Begin calls may be outstanding on one proxy at once. Each returns its own
            ' token, and each End call must receive the token from its own Begin.
            Return Me.BeginInvoke("UserMultiPageHistoryGet", New Object() {UserMultiPageHistoryGetRequest}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndUserMultiPageHistoryGet(ByVal asyncResult As System.IAsyncResult) As UserMultiPageHistoryGetReply
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The cast type must match the return type of UserMultiPageHistoryGet, because
            ' EndInvoke deserializes with the synchronous method's metadata.
            Return CType(results(0),UserMultiPageHistoryGetReply)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/UserPageHistoryGet", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out)>  _
        Public Function UserPageHistoryGet(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal UserPageHistoryGetRequest As UserPageHistoryGetRequest) As <System.Xml.Serialization.XmlElementAttribute("UserPageHistoryGetReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> UserPageHistoryGetReply
            ' Transport failures, such as a timeout set by the inherited Timeout property or an
            ' unreachable URL, surface here as a WebException. Server faults surface as a
            ' SoapException.
            Dim results() As Object = Me.Invoke("UserPageHistoryGet", New Object() {UserPageHistoryGetRequest})
            ' The result array has one slot because the operation returns a single value and
            ' declares no ByRef or out parameters.
            Return CType(results(0),UserPageHistoryGetReply)
        End Function
        
        '''<remarks/>
        Public Function BeginUserPageHistoryGet(ByVal UserPageHistoryGetRequest As UserPageHistoryGetRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The operation name here must stay identical to the one in UserPageHistoryGet. A
            ' mismatch would send this request under another operation's action and serializer.
            Return Me.BeginInvoke("UserPageHistoryGet", New Object() {UserPageHistoryGetRequest}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndUserPageHistoryGet(ByVal asyncResult As System.IAsyncResult) As UserPageHistoryGetReply
            ' EndInvoke works on the IAsyncResult alone. The operation it belongs to was fixed
            ' when BeginUserPageHistoryGet created the token.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),UserPageHistoryGetReply)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/UserPageHistoryUpdate", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out)>  _
        Public Function UserPageHistoryUpdate(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal UserPageHistoryUpdateRequest As UserPageHistoryUpdateRequest) As <System.Xml.Serialization.XmlElementAttribute("UserPageHistoryUpdateReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> UserPageHistoryUpdateReply
            ' The request element is UserPageHistoryUpdateRequest in namespace
            ' Eltelix.DorveTec.WebService.API.1. Both the name and the namespace must match what
            ' the service expects, or the body will not be recognized.
            Dim results() As Object = Me.Invoke("UserPageHistoryUpdate", New Object() {UserPageHistoryUpdateRequest})
            ' The reply is whatever UserPageHistoryUpdateReply element the server sent. No local
            ' check of its contents happens before it is returned.
            Return CType(results(0),UserPageHistoryUpdateReply)
        End Function
        
        '''<remarks/>
        Public Function BeginUserPageHistoryUpdate(ByVal UserPageHistoryUpdateRequest As UserPageHistoryUpdateRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' If callback is Nothing, no notification is raised. The caller must then poll
            ' IsCompleted, wait on AsyncWaitHandle, or simply call EndUserPageHistoryUpdate, which
            ' blocks.
            Return Me.BeginInvoke("UserPageHistoryUpdate", New Object() {UserPageHistoryUpdateRequest}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndUserPageHistoryUpdate(ByVal asyncResult As System.IAsyncResult) As UserPageHistoryUpdateReply
            ' Calling End with a token from a different Begin method of this class unpacks that
            ' other operation's reply, and the cast on the next line then throws
            ' InvalidCastException.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),UserPageHistoryUpdateReply)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/UserPrimarySiteGet", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function UserPrimarySiteGet(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal UserPrimarySiteGetRequest As UserPrimarySiteGetRequest) As <System.Xml.Serialization.XmlElementAttribute("UserPrimarySiteGetReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> UserPrimarySiteGetReply
            ' The attributes on UserPrimarySiteGet list the header before the method attribute.
            ' Attribute order has no effect; the binding is the same as for the other operations.
            Dim results() As Object = Me.Invoke("UserPrimarySiteGet", New Object() {UserPrimarySiteGetRequest})
            ' A normal return here means the HTTP exchange succeeded and the body was
            ' deserialized. Application-level status, if the service reports any, is in the reply
            ' or the response header.
            Return CType(results(0),UserPrimarySiteGetReply)
        End Function
        
        '''<remarks/>
        Public Function BeginUserPrimarySiteGet(ByVal UserPrimarySiteGetRequest As UserPrimarySiteGetRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The request object is captured in the argument array now. Serialization happens as
            ' part of the exchange that BeginInvoke starts.
            Return Me.BeginInvoke("UserPrimarySiteGet", New Object() {UserPrimarySiteGetRequest}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndUserPrimarySiteGet(ByVal asyncResult As System.IAsyncResult) As UserPrimarySiteGetReply
            ' The wait inside EndInvoke is unbounded apart from the proxy's Timeout, so calling
            ' this from a UI thread before completion blocks that thread.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),UserPrimarySiteGetReply)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/UserSearchListTaskHistoryGet", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function UserSearchListTaskHistoryGet(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal UserSearchListTaskHistoryGetRequest As UserSearchListTaskHistoryGetRequest) As <System.Xml.Serialization.XmlElementAttribute("UserSearchListTaskHistoryGetReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> UserSearchListTaskHistoryGetReply
            ' Each argument array is freshly built, so concurrent calls do not share request
            ' state. They do share the proxy's URL, credentials and header member.
            Dim results() As Object = Me.Invoke("UserSearchListTaskHistoryGet", New Object() {UserSearchListTaskHistoryGetRequest})
            ' A reply whose root element name or namespace differs from
            ' UserSearchListTaskHistoryGetReply makes Invoke throw while deserializing, before
            ' this cast runs.
            Return CType(results(0),UserSearchListTaskHistoryGetReply)
        End Function
        
        '''<remarks/>
        Public Function BeginUserSearchListTaskHistoryGet(ByVal UserSearchListTaskHistoryGetRequest As UserSearchListTaskHistoryGetRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' BeginUserSearchListTaskHistoryGet returns as soon as the request is started. An
            ' error raised later appears only when the End method is called.
            Return Me.BeginInvoke("UserSearchListTaskHistoryGet", New Object() {UserSearchListTaskHistoryGetRequest}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndUserSearchListTaskHistoryGet(ByVal asyncResult As System.IAsyncResult) As UserSearchListTaskHistoryGetReply
            ' Exceptions saved during the asynchronous exchange are rethrown here, on the thread
            ' that calls End, not on the thread that ran callback.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),UserSearchListTaskHistoryGetReply)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/UserSearchListTaskHistoryGetList", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out)>  _
        Public Function UserSearchListTaskHistoryGetList(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal UserSearchListTaskHistoryGetListRequest As UserSearchListTaskHistoryGetListRequest) As <System.Xml.Serialization.XmlElementAttribute("UserSearchListTaskHistoryGetListReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> UserSearchListTaskHistoryGetListReply
            ' UserSearchListTaskHistoryGetList posts to its own action, distinct from
            ' UserSearchListTaskHistoryGet, and uses separate request and reply types. The two
            ' operations do not share a serializer.
            Dim results() As Object = Me.Invoke("UserSearchListTaskHistoryGetList", New Object() {UserSearchListTaskHistoryGetListRequest})
            ' The cast is the only typing step. Invoke returns Object slots whatever the declared
            ' return type.
            Return CType(results(0),UserSearchListTaskHistoryGetListReply)
        End Function
        
        '''<remarks/>
        Public Function BeginUserSearchListTaskHistoryGetList(ByVal UserSearchListTaskHistoryGetListRequest As UserSearchListTaskHistoryGetListRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Begin and End are plain wrappers, so any retry or cancellation logic belongs to the
            ' caller. The Abort method inherited from the base class can cancel the pending
            ' request.
            Return Me.BeginInvoke("UserSearchListTaskHistoryGetList", New Object() {UserSearchListTaskHistoryGetListRequest}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndUserSearchListTaskHistoryGetList(ByVal asyncResult As System.IAsyncResult) As UserSearchListTaskHistoryGetListReply
            ' After a call cancelled by Abort, EndInvoke throws instead of returning a reply.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),UserSearchListTaskHistoryGetListReply)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/AdHocQueryBuildReportDefinition", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function AdHocQueryBuildReportDefinition(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal AdHocQueryBuildReportDefinitionRequest As AdHocQueryBuildReportDefinitionRequest) As <System.Xml.Serialization.XmlElementAttribute("AdHocQueryBuildReportDefinitionReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> AdHocQueryBuildReportDefinitionReply
            ' The action string and the operation name passed to Invoke both end in
            ' AdHocQueryBuildReportDefinition. The string selects the .NET method metadata; the
            ' action is what goes on the wire.
            Dim results() As Object = Me.Invoke("AdHocQueryBuildReportDefinition", New Object() {AdHocQueryBuildReportDefinitionRequest})
            ' For example, a normal reply produces results = {reply}, and this returns reply typed
            ' as AdHocQueryBuildReportDefinitionReply.
            Return CType(results(0),AdHocQueryBuildReportDefinitionReply)
        End Function
        
        '''<remarks/>
        Public Function BeginAdHocQueryBuildReportDefinition(ByVal AdHocQueryBuildReportDefinitionRequest As AdHocQueryBuildReportDefinitionRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' asyncState is not inspected or sent by the proxy. It is only handed back through the
            ' IAsyncResult for the caller's own use.
            Return Me.BeginInvoke("AdHocQueryBuildReportDefinition", New Object() {AdHocQueryBuildReportDefinitionRequest}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndAdHocQueryBuildReportDefinition(ByVal asyncResult As System.IAsyncResult) As AdHocQueryBuildReportDefinitionReply
            ' This must run once for each Begin call so that the reply is consumed and any error
            ' is observed.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),AdHocQueryBuildReportDefinitionReply)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/AdHocQueryDelete", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out)>  _
        Public Function AdHocQueryDelete(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal AdHocQueryDeleteRequest As AdHocQueryDeleteRequest) As <System.Xml.Serialization.XmlElementAttribute("AdHocQueryDeleteReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> AdHocQueryDeleteReply
            ' Each call on this proxy opens its own HTTP request to the inherited Url property.
            ' Changing Url between calls redirects later operations, including this one.
            Dim results() As Object = Me.Invoke("AdHocQueryDelete", New Object() {AdHocQueryDeleteRequest})
            ' The reply is returned as the caller's to keep. The proxy holds no reference to it
            ' after returning.
            Return CType(results(0),AdHocQueryDeleteReply)
        End Function
        
        '''<remarks/>
        Public Function BeginAdHocQueryDelete(ByVal AdHocQueryDeleteRequest As AdHocQueryDeleteRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The request body for this asynchronous form is identical to the one sent by
            ' AdHocQueryDelete, because both go through the same metadata.
            Return Me.BeginInvoke("AdHocQueryDelete", New Object() {AdHocQueryDeleteRequest}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndAdHocQueryDelete(ByVal asyncResult As System.IAsyncResult) As AdHocQueryDeleteReply
            ' ResponseErrorHeaderValue is written from this exchange's response when EndInvoke
            ' reads it. Any value left there from an earlier call is replaced.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),AdHocQueryDeleteReply)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/AdHocQueryGetDefinition", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function AdHocQueryGetDefinition(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal AdHocQueryGetDefinitionRequest As AdHocQueryGetDefinitionRequest) As <System.Xml.Serialization.XmlElementAttribute("AdHocQueryGetDefinitionReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> AdHocQueryGetDefinitionReply
            ' AdHocQueryGetDefinition and its ForDataList, ForReport and ForSmartQuery variants
            ' are separate operations with separate actions and types. Only the name prefix is
            ' shared.
            Dim results() As Object = Me.Invoke("AdHocQueryGetDefinition", New Object() {AdHocQueryGetDefinitionRequest})
            ' Deserialization of the AdHocQueryGetDefinitionReply element follows the XML
            ' attributes on that type, so changes there change what this call can read.
            Return CType(results(0),AdHocQueryGetDefinitionReply)
        End Function
        
        '''<remarks/>
        Public Function BeginAdHocQueryGetDefinition(ByVal AdHocQueryGetDefinitionRequest As AdHocQueryGetDefinitionRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The operation name must be exactly AdHocQueryGetDefinition. A near match such as one
            ' of its suffixed variants would run a different operation.
            Return Me.BeginInvoke("AdHocQueryGetDefinition", New Object() {AdHocQueryGetDefinitionRequest}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndAdHocQueryGetDefinition(ByVal asyncResult As System.IAsyncResult) As AdHocQueryGetDefinitionReply
            ' EndAdHocQueryGetDefinition can be called from the callback or from any other thread
            ' holding the token.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),AdHocQueryGetDefinitionReply)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/AdHocQueryGetDefinitionForDataList", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out)>  _
        Public Function AdHocQueryGetDefinitionForDataList(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal AdHocQueryGetDefinitionForDataListRequest As AdHocQueryGetDefinitionForDataListRequest) As <System.Xml.Serialization.XmlElementAttribute("AdHocQueryGetDefinitionForDataListReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> AdHocQueryGetDefinitionForDataListReply
            ' The request element is AdHocQueryGetDefinitionForDataListRequest in the service
            ' namespace, taken from the parameter name as in the other operations.
            Dim results() As Object = Me.Invoke("AdHocQueryGetDefinitionForDataList", New Object() {AdHocQueryGetDefinitionForDataListRequest})
            ' A wrong cast type here would compile, because results(0) is typed Object, and fail
            ' only at run time.
            Return CType(results(0),AdHocQueryGetDefinitionForDataListReply)
        End Function
        
        '''<remarks/>
        Public Function BeginAdHocQueryGetDefinitionForDataList(ByVal AdHocQueryGetDefinitionForDataListRequest As AdHocQueryGetDefinitionForDataListRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The callback may run on a thread-pool thread, so code in it that touches UI state
            ' must marshal back to the UI thread.
            Return Me.BeginInvoke("AdHocQueryGetDefinitionForDataList", New Object() {AdHocQueryGetDefinitionForDataListRequest}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndAdHocQueryGetDefinitionForDataList(ByVal asyncResult As System.IAsyncResult) As AdHocQueryGetDefinitionForDataListReply
            ' The results array mirrors the synchronous one, with one slot holding the reply.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),AdHocQueryGetDefinitionForDataListReply)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/AdHocQueryGetDefinitionForReport", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function AdHocQueryGetDefinitionForReport(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal AdHocQueryGetDefinitionForReportRequest As AdHocQueryGetDefinitionForReportRequest) As <System.Xml.Serialization.XmlElementAttribute("AdHocQueryGetDefinitionForReportReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> AdHocQueryGetDefinitionForReportReply
            ' Requests for AdHocQueryGetDefinitionForReport use the same namespace as every other
            ' operation here. Only the element name and the action vary.
            Dim results() As Object = Me.Invoke("AdHocQueryGetDefinitionForReport", New Object() {AdHocQueryGetDefinitionForReportRequest})
            ' A SoapException thrown before this line carries the fault details, and the header
            ' member is not a substitute for catching it.
            Return CType(results(0),AdHocQueryGetDefinitionForReportReply)
        End Function
        
        '''<remarks/>
        Public Function BeginAdHocQueryGetDefinitionForReport(ByVal AdHocQueryGetDefinitionForReportRequest As AdHocQueryGetDefinitionForReportRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The string passed to BeginInvoke is the synchronous method's name, not this Begin
            ' method's name.
            Return Me.BeginInvoke("AdHocQueryGetDefinitionForReport", New Object() {AdHocQueryGetDefinitionForReportRequest}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndAdHocQueryGetDefinitionForReport(ByVal asyncResult As System.IAsyncResult) As AdHocQueryGetDefinitionForReportReply
            ' This blocks until AdHocQueryGetDefinitionForReport's exchange ends if it is still
            ' running.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),AdHocQueryGetDefinitionForReportReply)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/AdHocQueryGetDefinitionForSmartQuery", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function AdHocQueryGetDefinitionForSmartQuery(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal AdHocQueryGetDefinitionForSmartQueryRequest As AdHocQueryGetDefinitionForSmartQueryRequest) As <System.Xml.Serialization.XmlElementAttribute("AdHocQueryGetDefinitionForSmartQueryReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> AdHocQueryGetDefinitionForSmartQueryReply
            ' The request element is AdHocQueryGetDefinitionForSmartQueryRequest, and the expected
            ' reply element is AdHocQueryGetDefinitionForSmartQueryReply.
            Dim results() As Object = Me.Invoke("AdHocQueryGetDefinitionForSmartQuery", New Object() {AdHocQueryGetDefinitionForSmartQueryRequest})
            ' The reply is cast only, not validated further.
            Return CType(results(0),AdHocQueryGetDefinitionForSmartQueryReply)
        End Function
        
        '''<remarks/>
        Public Function BeginAdHocQueryGetDefinitionForSmartQuery(ByVal AdHocQueryGetDefinitionForSmartQueryRequest As AdHocQueryGetDefinitionForSmartQueryRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The returned IAsyncResult is the only handle to this request and must be kept to
            ' call EndAdHocQueryGetDefinitionForSmartQuery later.
            Return Me.BeginInvoke("AdHocQueryGetDefinitionForSmartQuery", New Object() {AdHocQueryGetDefinitionForSmartQueryRequest}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndAdHocQueryGetDefinitionForSmartQuery(ByVal asyncResult As System.IAsyncResult) As AdHocQueryGetDefinitionForSmartQueryReply
            ' Transport and fault exceptions from the asynchronous exchange are raised here, in
            ' the same way as from Invoke in the blocking form.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),AdHocQueryGetDefinitionForSmartQueryReply)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/AdHocQueryGetIDByName", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function AdHocQueryGetIDByName(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal AdHocQueryGetIDByNameRequest As AdHocQueryGetIDByNameRequest) As <System.Xml.Serialization.XmlElementAttribute("AdHocQueryGetIDByNameReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> AdHocQueryGetIDByNameReply
            ' The name used to look up the request is sent inside the AdHocQueryGetIDByNameRequest
            ' object. The proxy itself adds nothing to the message beyond the SOAP envelope and
            ' action.
            Dim results() As Object = Me.Invoke("AdHocQueryGetIDByName", New Object() {AdHocQueryGetIDByNameRequest})
            ' The identifier, if any, is inside the AdHocQueryGetIDByNameReply object, and its
            ' form is defined by that type.
            Return CType(results(0),AdHocQueryGetIDByNameReply)
        End Function
        
        '''<remarks/>
        Public Function BeginAdHocQueryGetIDByName(ByVal AdHocQueryGetIDByNameRequest As AdHocQueryGetIDByNameRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The pairing rules are the same as for every Begin method here: keep the token and
            ' pass it to the End method with the same operation name.
            Return Me.BeginInvoke("AdHocQueryGetIDByName", New Object() {AdHocQueryGetIDByNameRequest}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndAdHocQueryGetIDByName(ByVal asyncResult As System.IAsyncResult) As AdHocQueryGetIDByNameReply
            ' End must receive the token from BeginAdHocQueryGetIDByName on this instance, because
            ' EndInvoke resolves the reply through that token's recorded operation.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' results(0) is cast to AdHocQueryGetIDByNameReply, the same type as the blocking
            ' AdHocQueryGetIDByName returns.
            Return CType(results(0),AdHocQueryGetIDByNameReply)
        End Function
        
    End Class
    
End Namespace

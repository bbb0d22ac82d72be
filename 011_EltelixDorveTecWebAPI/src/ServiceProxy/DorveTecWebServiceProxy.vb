' Client-side SOAP proxy that lets the program call a remote web service's operations as ordinary
' methods over HTTP. Each operation comes as a synchronous method plus a Begin/End pair, and all
' of them hand off to the inherited Invoke, BeginInvoke and EndInvoke. Those base methods
' serialize the argument array into a SOAP body according to the calling method's attributes, post
' it to the instance's Url, and deserialize the reply into an object array whose first slot is the
' return value. Fourteen of the eighteen operations also declare an outbound header that the
' framework copies into the member named ResponseErrorHeaderValue, so calls on one instance share
' that member. An asynchronous call is finished by passing its IAsyncResult to the End method of
' the same operation.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace ServiceProxy
    
    Partial Public Class DorveTecWebService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/SecurityGetRoleFeaturePermTree", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function SecurityGetRoleFeaturePermTree(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal SecurityGetRoleFeaturePermTreeRequest As SecurityGetRoleFeaturePermTreeRequest) As <System.Xml.Serialization.XmlElementAttribute("SecurityGetRoleFeaturePermTreeReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> SecurityGetRoleFeaturePermTreeReply
            ' Invoke finds this method's serialization metadata by the name string, so that string
            ' must stay equal to the method's own name. The request becomes the bare body element,
            ' named after the parameter because the XmlElement attribute supplies only a
            ' namespace. Renaming the parameter changes the element name the server receives.
            Dim results() As Object = Me.Invoke("SecurityGetRoleFeaturePermTree", New Object() {SecurityGetRoleFeaturePermTreeRequest})
            ' With the Bare style and no ByRef parameters, the reply array has one slot: the
            ' deserialized SecurityGetRoleFeaturePermTreeReply element. A SOAP fault never reaches
            ' this line, because Invoke raises it as an exception instead.
            Return CType(results(0),SecurityGetRoleFeaturePermTreeReply)
        End Function
        
        '''<remarks/>
        Public Function BeginSecurityGetRoleFeaturePermTree(ByVal SecurityGetRoleFeaturePermTreeRequest As SecurityGetRoleFeaturePermTreeRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' BeginInvoke sends the same single-element argument array but returns at once. The
            ' callback runs when the exchange completes, asyncState comes back through
            ' IAsyncResult.AsyncState, and any error is held until the End call.
            Return Me.BeginInvoke("SecurityGetRoleFeaturePermTree", New Object() {SecurityGetRoleFeaturePermTreeRequest}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndSecurityGetRoleFeaturePermTree(ByVal asyncResult As System.IAsyncResult) As SecurityGetRoleFeaturePermTreeReply
            ' EndInvoke blocks until the exchange begun by BeginSecurityGetRoleFeaturePermTree
            ' finishes. It then throws any fault or transport error captured during it, so a
            ' failure surfaces here, not in the callback.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Unpacks the reply the same way as the synchronous form: slot zero holds the
            ' deserialized reply object.
            Return CType(results(0),SecurityGetRoleFeaturePermTreeReply)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/SecurityUserGrantedFeature", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function SecurityUserGrantedFeature(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal SecurityUserGrantedFeatureRequest As SecurityUserGrantedFeatureRequest) As <System.Xml.Serialization.XmlElementAttribute("SecurityUserGrantedFeatureReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> SecurityUserGrantedFeatureReply
            ' The SOAPAction header for this request is the first argument of the method
            ' attribute, namespace and operation name joined by a slash. Invoke sends it together
            ' with the bare SecurityUserGrantedFeatureRequest element.
            Dim results() As Object = Me.Invoke("SecurityUserGrantedFeature", New Object() {SecurityUserGrantedFeatureRequest})
            ' By the time Invoke returns, the out header declared on this method has already been
            ' read from the reply into ResponseErrorHeaderValue, so a caller can inspect it
            ' straight after this returns.
            Return CType(results(0),SecurityUserGrantedFeatureReply)
        End Function
        
        '''<remarks/>
        Public Function BeginSecurityUserGrantedFeature(ByVal SecurityUserGrantedFeatureRequest As SecurityUserGrantedFeatureRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The argument array built here must match the synchronous method's parameter list in
            ' count and order, because BeginInvoke serializes it with that method's metadata,
            ' looked up by the name string.
            Return Me.BeginInvoke("SecurityUserGrantedFeature", New Object() {SecurityUserGrantedFeatureRequest}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndSecurityUserGrantedFeature(ByVal asyncResult As System.IAsyncResult) As SecurityUserGrantedFeatureReply
            ' Passing an IAsyncResult that did not come from BeginSecurityUserGrantedFeature on
            ' this proxy makes EndInvoke fail, not return another operation's reply.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Slot zero is cast to the reply type expected by this operation's return element.
            Return CType(results(0),SecurityUserGrantedFeatureReply)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/SiteFilterGetRows", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function SiteFilterGetRows(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal SiteFilterGetRowsRequest As SiteFilterGetRowsRequest) As <System.Xml.Serialization.XmlElementAttribute("SiteFilterGetRowsReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> SiteFilterGetRowsReply
            ' The request element is SiteFilterGetRowsRequest in the service namespace, and the
            ' reply must arrive as a SiteFilterGetRowsReply element in the same namespace, as
            ' named in the return attribute.
            Dim results() As Object = Me.Invoke("SiteFilterGetRows", New Object() {SiteFilterGetRowsRequest})
            ' The cast only unwraps the already deserialized object. The XmlSerializer has already
            ' built the reply, so no conversion happens here.
            Return CType(results(0),SiteFilterGetRowsReply)
        End Function
        
        '''<remarks/>
        Public Function BeginSiteFilterGetRows(ByVal SiteFilterGetRowsRequest As SiteFilterGetRowsRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts SiteFilterGetRows without blocking the caller's thread. The returned
            ' IAsyncResult is the only handle for collecting the reply later.
            Return Me.BeginInvoke("SiteFilterGetRows", New Object() {SiteFilterGetRowsRequest}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndSiteFilterGetRows(ByVal asyncResult As System.IAsyncResult) As SiteFilterGetRowsReply
            ' Waits for the pending SiteFilterGetRows exchange if it has not finished yet, then
            ' returns its results or throws its error.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Slot zero holds the deserialized SiteFilterGetRowsReply.
            Return CType(results(0),SiteFilterGetRowsReply)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/SyncRoleUsers", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function SyncRoleUsers(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal SyncRoleUsersRequest As SyncRoleUsersRequest) As <System.Xml.Serialization.XmlElementAttribute("SyncRoleUsersReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> SyncRoleUsersReply
            ' Sends SyncRoleUsersRequest as the whole SOAP body. With the Bare style, no wrapper
            ' element named after the operation surrounds it.
            Dim results() As Object = Me.Invoke("SyncRoleUsers", New Object() {SyncRoleUsersRequest})
            ' The returned object is the deserialized SyncRoleUsersReply. ResponseErrorHeaderValue
            ' has been updated from this call's reply header.
            Return CType(results(0),SyncRoleUsersReply)
        End Function
        
        '''<remarks/>
        Public Function BeginSyncRoleUsers(ByVal SyncRoleUsersRequest As SyncRoleUsersRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Asynchronous start of SyncRoleUsers. Its error header is processed when the exchange
            ' completes, not when this method returns.
            Return Me.BeginInvoke("SyncRoleUsers", New Object() {SyncRoleUsersRequest}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndSyncRoleUsers(ByVal asyncResult As System.IAsyncResult) As SyncRoleUsersReply
            ' Completes the SyncRoleUsers exchange and surfaces any fault it raised.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Slot zero is the SyncRoleUsersReply.
            Return CType(results(0),SyncRoleUsersReply)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/SystemRoleAddWebLocalUser", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out)>  _
        Public Function SystemRoleAddWebLocalUser(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal SystemRoleAddWebLocalUserRequest As SystemRoleAddWebLocalUserRequest) As <System.Xml.Serialization.XmlElementAttribute("SystemRoleAddWebLocalUserReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> SystemRoleAddWebLocalUserReply
            ' The two method attributes are listed in the reverse order here. Attribute order has
            ' no effect, so this operation serializes exactly like the others that carry the out
            ' header.
            Dim results() As Object = Me.Invoke("SystemRoleAddWebLocalUser", New Object() {SystemRoleAddWebLocalUserRequest})
            ' Returns the deserialized SystemRoleAddWebLocalUserReply from the single reply slot.
            Return CType(results(0),SystemRoleAddWebLocalUserReply)
        End Function
        
        '''<remarks/>
        Public Function BeginSystemRoleAddWebLocalUser(ByVal SystemRoleAddWebLocalUserRequest As SystemRoleAddWebLocalUserRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts SystemRoleAddWebLocalUser asynchronously with the same one-element argument
            ' array as the synchronous call.
            Return Me.BeginInvoke("SystemRoleAddWebLocalUser", New Object() {SystemRoleAddWebLocalUserRequest}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndSystemRoleAddWebLocalUser(ByVal asyncResult As System.IAsyncResult) As SystemRoleAddWebLocalUserReply
            ' Blocks until the SystemRoleAddWebLocalUser exchange is done, then returns the reply
            ' array or throws its error.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Unpacks slot zero as the reply type.
            Return CType(results(0),SystemRoleAddWebLocalUserReply)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/SelectionGetQueryInfo", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out)>  _
        Public Function SelectionGetQueryInfo(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal SelectionGetQueryInfoRequest As SelectionGetQueryInfoRequest) As <System.Xml.Serialization.XmlElementAttribute("SelectionGetQueryInfoReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> SelectionGetQueryInfoReply
            ' SelectionGetQueryInfoRequest travels as the bare body element. The SOAPAction and
            ' element names all come from the attributes on this method, found through the name
            ' string.
            Dim results() As Object = Me.Invoke("SelectionGetQueryInfo", New Object() {SelectionGetQueryInfoRequest})
            ' Casts the single reply entry to SelectionGetQueryInfoReply.
            Return CType(results(0),SelectionGetQueryInfoReply)
        End Function
        
        '''<remarks/>
        Public Function BeginSelectionGetQueryInfo(ByVal SelectionGetQueryInfoRequest As SelectionGetQueryInfoRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Non-blocking start of SelectionGetQueryInfo. The callback may be Nothing if the
            ' caller only waits on the returned IAsyncResult.
            Return Me.BeginInvoke("SelectionGetQueryInfo", New Object() {SelectionGetQueryInfoRequest}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndSelectionGetQueryInfo(ByVal asyncResult As System.IAsyncResult) As SelectionGetQueryInfoReply
            ' Collects the SelectionGetQueryInfo result, rethrowing any error recorded during the
            ' exchange.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Slot zero is the reply object.
            Return CType(results(0),SelectionGetQueryInfoReply)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/CurrentUserInfoGet", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out)>  _
        Public Function CurrentUserInfoGet(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal CurrentUserInfoGetRequest As CurrentUserInfoGetRequest) As <System.Xml.Serialization.XmlElementAttribute("CurrentUserInfoGetReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> CurrentUserInfoGetReply
            ' Invokes CurrentUserInfoGet with its request as the bare body. The reply header fills
            ' ResponseErrorHeaderValue before Invoke returns.
            Dim results() As Object = Me.Invoke("CurrentUserInfoGet", New Object() {CurrentUserInfoGetRequest})
            ' Returns the deserialized CurrentUserInfoGetReply.
            Return CType(results(0),CurrentUserInfoGetReply)
        End Function
        
        '''<remarks/>
        Public Function BeginCurrentUserInfoGet(ByVal CurrentUserInfoGetRequest As CurrentUserInfoGetRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Asynchronous start of CurrentUserInfoGet, keyed by the same name string as the
            ' synchronous form.
            Return Me.BeginInvoke("CurrentUserInfoGet", New Object() {CurrentUserInfoGetRequest}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndCurrentUserInfoGet(ByVal asyncResult As System.IAsyncResult) As CurrentUserInfoGetReply
            ' Ends the CurrentUserInfoGet exchange. Any fault is thrown here.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Slot zero holds CurrentUserInfoGetReply.
            Return CType(results(0),CurrentUserInfoGetReply)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/DataSourceGetLastUpdated", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out)>  _
        Public Function DataSourceGetLastUpdated(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal DataSourceGetLastUpdatedRequest As DataSourceGetLastUpdatedRequest) As <System.Xml.Serialization.XmlElementAttribute("DataSourceGetLastUpdatedReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> DataSourceGetLastUpdatedReply
            ' Sends DataSourceGetLastUpdatedRequest. Invoke throws on HTTP or SOAP failure, so the
            ' next line only runs after a successful reply.
            Dim results() As Object = Me.Invoke("DataSourceGetLastUpdated", New Object() {DataSourceGetLastUpdatedRequest})
            ' Casts the one reply entry to DataSourceGetLastUpdatedReply.
            Return CType(results(0),DataSourceGetLastUpdatedReply)
        End Function
        
        '''<remarks/>
        Public Function BeginDataSourceGetLastUpdated(ByVal DataSourceGetLastUpdatedRequest As DataSourceGetLastUpdatedRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts DataSourceGetLastUpdated without waiting, and returns the handle needed by
            ' the End method.
            Return Me.BeginInvoke("DataSourceGetLastUpdated", New Object() {DataSourceGetLastUpdatedRequest}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndDataSourceGetLastUpdated(ByVal asyncResult As System.IAsyncResult) As DataSourceGetLastUpdatedReply
            ' Waits for and completes the DataSourceGetLastUpdated exchange.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Unpacks the reply from slot zero.
            Return CType(results(0),DataSourceGetLastUpdatedReply)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/GetAvailableREDatabases", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function GetAvailableREDatabases(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal GetAvailableREDatabasesRequest As GetAvailableREDatabasesRequest) As <System.Xml.Serialization.XmlElementAttribute("GetAvailableREDatabasesReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> GetAvailableREDatabasesReply
            ' Invokes GetAvailableREDatabases. The operation name inside the string must match
            ' both this method and the name in its SOAPAction attribute.
            Dim results() As Object = Me.Invoke("GetAvailableREDatabases", New Object() {GetAvailableREDatabasesRequest})
            ' Returns the deserialized GetAvailableREDatabasesReply.
            Return CType(results(0),GetAvailableREDatabasesReply)
        End Function
        
        '''<remarks/>
        Public Function BeginGetAvailableREDatabases(ByVal GetAvailableREDatabasesRequest As GetAvailableREDatabasesRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Non-blocking start of GetAvailableREDatabases with the request as the only argument.
            Return Me.BeginInvoke("GetAvailableREDatabases", New Object() {GetAvailableREDatabasesRequest}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetAvailableREDatabases(ByVal asyncResult As System.IAsyncResult) As GetAvailableREDatabasesReply
            ' Finishes the GetAvailableREDatabases exchange and throws any error captured during
            ' it.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Slot zero is the reply object.
            Return CType(results(0),GetAvailableREDatabasesReply)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/GetFiscalYearLastMonth", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function GetFiscalYearLastMonth(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal GetFiscalYearLastMonthRequest As GetFiscalYearLastMonthRequest) As <System.Xml.Serialization.XmlElementAttribute("GetFiscalYearLastMonthReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> GetFiscalYearLastMonthReply
            ' Sends GetFiscalYearLastMonthRequest as the bare body element in the service
            ' namespace.
            Dim results() As Object = Me.Invoke("GetFiscalYearLastMonth", New Object() {GetFiscalYearLastMonthRequest})
            ' Casts the reply slot to GetFiscalYearLastMonthReply. Its contents are whatever the
            ' XmlSerializer read from the reply element.
            Return CType(results(0),GetFiscalYearLastMonthReply)
        End Function
        
        '''<remarks/>
        Public Function BeginGetFiscalYearLastMonth(ByVal GetFiscalYearLastMonthRequest As GetFiscalYearLastMonthRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Asynchronous start of GetFiscalYearLastMonth.
            Return Me.BeginInvoke("GetFiscalYearLastMonth", New Object() {GetFiscalYearLastMonthRequest}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetFiscalYearLastMonth(ByVal asyncResult As System.IAsyncResult) As GetFiscalYearLastMonthReply
            ' Blocks until GetFiscalYearLastMonth completes, then returns its results or throws.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Unpacks slot zero.
            Return CType(results(0),GetFiscalYearLastMonthReply)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/GetFormatPhonesSetting", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function GetFormatPhonesSetting(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal GetFormatPhonesSettingRequest As GetFormatPhonesSettingRequest) As <System.Xml.Serialization.XmlElementAttribute("GetFormatPhonesSettingReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> GetFormatPhonesSettingReply
            ' Invokes GetFormatPhonesSetting with the bare request element. The out header is
            ' processed on the reply.
            Dim results() As Object = Me.Invoke("GetFormatPhonesSetting", New Object() {GetFormatPhonesSettingRequest})
            ' Returns the deserialized GetFormatPhonesSettingReply.
            Return CType(results(0),GetFormatPhonesSettingReply)
        End Function
        
        '''<remarks/>
        Public Function BeginGetFormatPhonesSetting(ByVal GetFormatPhonesSettingRequest As GetFormatPhonesSettingRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts GetFormatPhonesSetting without blocking.
            Return Me.BeginInvoke("GetFormatPhonesSetting", New Object() {GetFormatPhonesSettingRequest}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetFormatPhonesSetting(ByVal asyncResult As System.IAsyncResult) As GetFormatPhonesSettingReply
            ' Completes the pending GetFormatPhonesSetting exchange.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Slot zero holds the reply.
            Return CType(results(0),GetFormatPhonesSettingReply)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/InvokeService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function InvokeService(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal InvokeServiceRequest As InvokeServiceRequest) As <System.Xml.Serialization.XmlElementAttribute("InvokeServiceReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> InvokeServiceReply
            ' "InvokeService" names the remote operation wrapped by this method. It is unrelated
            ' to the inherited Invoke it calls, and the string is what selects this method's
            ' metadata.
            Dim results() As Object = Me.Invoke("InvokeService", New Object() {InvokeServiceRequest})
            ' Casts the single reply entry to InvokeServiceReply.
            Return CType(results(0),InvokeServiceReply)
        End Function
        
        '''<remarks/>
        Public Function BeginInvokeService(ByVal InvokeServiceRequest As InvokeServiceRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' BeginInvokeService is a separate member from the inherited BeginInvoke. It calls
            ' BeginInvoke with the InvokeService operation name.
            Return Me.BeginInvoke("InvokeService", New Object() {InvokeServiceRequest}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndInvokeService(ByVal asyncResult As System.IAsyncResult) As InvokeServiceReply
            ' Ends the InvokeService exchange and rethrows any captured failure.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Slot zero is the InvokeServiceReply.
            Return CType(results(0),InvokeServiceReply)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/PingSimple", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function PingSimple(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal PingSimpleRequest As String) As <System.Xml.Serialization.XmlElementAttribute("PingSimpleReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> String
            ' PingSimple sends a plain string as the body element. It declares no out header, so
            ' this call does not fill ResponseErrorHeaderValue.
            Dim results() As Object = Me.Invoke("PingSimple", New Object() {PingSimpleRequest})
            ' The reply is a string element. If it deserializes to Nothing, CType passes Nothing
            ' through to the caller.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Function BeginPingSimple(ByVal PingSimpleRequest As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Asynchronous PingSimple. The string argument is placed in the array the same way as
            ' the synchronous form.
            Return Me.BeginInvoke("PingSimple", New Object() {PingSimpleRequest}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndPingSimple(ByVal asyncResult As System.IAsyncResult) As String
            ' Completes the PingSimple exchange.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Slot zero holds the echoed string, or Nothing.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/Ping", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function Ping(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal PingRequest As PingRequest) As <System.Xml.Serialization.XmlElementAttribute("PingReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> PingReply
            ' Ping, unlike PingSimple, sends a structured request and declares the out header, so
            ' it updates ResponseErrorHeaderValue.
            Dim results() As Object = Me.Invoke("Ping", New Object() {PingRequest})
            ' Returns the deserialized PingReply.
            Return CType(results(0),PingReply)
        End Function
        
        '''<remarks/>
        Public Function BeginPing(ByVal PingRequest As PingRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts Ping asynchronously.
            Return Me.BeginInvoke("Ping", New Object() {PingRequest}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndPing(ByVal asyncResult As System.IAsyncResult) As PingReply
            ' Waits for and finishes the Ping exchange.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Unpacks slot zero as PingReply.
            Return CType(results(0),PingReply)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/ServiceInfoGetVersionNumber", RequestElementName:="ServiceInfoGetVersionNumberRequest", RequestNamespace:="Eltelix.DorveTec.WebService.API.1", ResponseElementName:="ServiceInfoGetVersionNumberReply", ResponseNamespace:="Eltelix.DorveTec.WebService.API.1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ServiceInfoGetVersionNumber() As <System.Xml.Serialization.XmlElementAttribute("ServiceVersionNumber")> Integer
            ' New Object(-1) {} is a zero-length array, since -1 is the upper bound. With the
            ' Wrapped style this sends an empty ServiceInfoGetVersionNumberRequest element in the
            ' service namespace.
            Dim results() As Object = Me.Invoke("ServiceInfoGetVersionNumber", New Object(-1) {})
            ' The wrapper reply's ServiceVersionNumber child arrives boxed in slot zero. CType
            ' unboxes it to Integer.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Function BeginServiceInfoGetVersionNumber(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Same empty argument array as the synchronous call, because this operation takes no
            ' parameters.
            Return Me.BeginInvoke("ServiceInfoGetVersionNumber", New Object(-1) {}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndServiceInfoGetVersionNumber(ByVal asyncResult As System.IAsyncResult) As Integer
            ' Completes the version-number exchange. This operation declares no out header, so
            ' ResponseErrorHeaderValue is not involved.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Unboxes the ServiceVersionNumber value from slot zero.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/ServiceInfoGetVersionInfo", RequestElementName:="ServiceInfoGetVersionInfoRequest", RequestNamespace:="Eltelix.DorveTec.WebService.API.1", ResponseElementName:="ServiceInfoGetVersionInfoReply", ResponseNamespace:="Eltelix.DorveTec.WebService.API.1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ServiceInfoGetVersionInfo() As <System.Xml.Serialization.XmlElementAttribute("ServiceVersionInfo")> ServiceVersionInfo
            ' Sends an empty ServiceInfoGetVersionInfoRequest wrapper. The reply wrapper must
            ' contain a ServiceVersionInfo child element.
            Dim results() As Object = Me.Invoke("ServiceInfoGetVersionInfo", New Object(-1) {})
            ' Casts the deserialized ServiceVersionInfo child to its type.
            Return CType(results(0),ServiceVersionInfo)
        End Function
        
        '''<remarks/>
        Public Function BeginServiceInfoGetVersionInfo(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Asynchronous start of the version-info request, with no arguments.
            Return Me.BeginInvoke("ServiceInfoGetVersionInfo", New Object(-1) {}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndServiceInfoGetVersionInfo(ByVal asyncResult As System.IAsyncResult) As ServiceVersionInfo
            ' Finishes the version-info exchange and rethrows any error.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Slot zero is the ServiceVersionInfo object.
            Return CType(results(0),ServiceVersionInfo)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/ServiceInfoGet", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function ServiceInfoGet(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal ServiceInfoGetRequest As ServiceInfoGetRequest) As <System.Xml.Serialization.XmlElementAttribute("ServiceInfoGetReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> ServiceInfoGetReply
            ' ServiceInfoGet, unlike the two version operations, uses the Bare style with a
            ' request object and the out header.
            Dim results() As Object = Me.Invoke("ServiceInfoGet", New Object() {ServiceInfoGetRequest})
            ' Returns the deserialized ServiceInfoGetReply.
            Return CType(results(0),ServiceInfoGetReply)
        End Function
        
        '''<remarks/>
        Public Function BeginServiceInfoGet(ByVal ServiceInfoGetRequest As ServiceInfoGetRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts ServiceInfoGet without blocking.
            Return Me.BeginInvoke("ServiceInfoGet", New Object() {ServiceInfoGetRequest}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndServiceInfoGet(ByVal asyncResult As System.IAsyncResult) As ServiceInfoGetReply
            ' Completes ServiceInfoGet, surfacing any fault.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Unpacks slot zero.
            Return CType(results(0),ServiceInfoGetReply)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/SessionEndOneWay", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare, OneWay:=true)>  _
        Public Sub SessionEndOneWay(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal SessionEndOneWayRequest As SessionEndOneWayRequest)
            ' OneWay makes Invoke return once the server accepts the request, without waiting for
            ' a reply body. Nothing is unpacked, and failures during the server's processing are
            ' not reported back here.
            Me.Invoke("SessionEndOneWay", New Object() {SessionEndOneWayRequest})
        End Sub
        
        '''<remarks/>
        Public Function BeginSessionEndOneWay(ByVal SessionEndOneWayRequest As SessionEndOneWayRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Asynchronous form of the one-way call. Completion means the request was accepted, so
            ' no reply value is produced.
            Return Me.BeginInvoke("SessionEndOneWay", New Object() {SessionEndOneWayRequest}, callback, asyncState)
        End Function
        
    End Class
    
End Namespace

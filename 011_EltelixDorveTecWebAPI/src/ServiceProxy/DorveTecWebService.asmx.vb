' Typed SOAP client for one remote service: each of its sixteen operations is offered as a
' blocking call plus a Begin/End pair for asynchronous use, and all of them go through the Invoke,
' BeginInvoke and EndInvoke methods inherited from SoapHttpClientProtocol. Only the blocking
' method of each operation carries the attributes that define the wire format: document style,
' literal use and a bare body, so the request object itself becomes the body element. The Begin
' and End methods reach that same metadata because the base class looks it up by the operation
' name string they pass. Every operation also declares a reply header that the base class writes
' into the instance member ResponseErrorHeaderValue, so that member is state shared by every call
' on one instance and is overwritten by each reply. An End call needs the IAsyncResult that the
' Begin call of the same operation returned.
Imports System
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports System.Web.Services
Imports System.Web.Services.Protocols

Namespace ServiceProxy

Partial Public Class DorveTecWebService
  Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

    ''' <summary>
    ''' The header attribute names a member of this class, not an element, and Direction Out means
    ''' the header travels only from the service back to the client. After a reply is read, the
    ''' member holds that reply's header, so a caller that checks it must do so before the next call
    ''' on the same instance. Two threads sharing one instance can overwrite each other's header, so
    ''' use one instance per thread or lock around each call and its header check.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out)>  _
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/SmartQueryGetMetaData", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
    Public Function SmartQueryGetMetaData(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal SmartQueryGetMetaDataRequest As SmartQueryGetMetaDataRequest) As <System.Xml.Serialization.XmlElementAttribute("SmartQueryGetMetaDataReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> SmartQueryGetMetaDataReply
        ' Invoke finds this method's attributes by the name string, so the string must equal the
        ' method's own name exactly. If only the method is renamed, the lookup fails at run time,
        ' not at compile time. A SOAP fault from the service surfaces here as an exception, so no
        ' reply object is returned in that case.
        Dim results() As Object = Me.Invoke("SmartQueryGetMetaData", New Object() {SmartQueryGetMetaDataRequest})
        ' The method has no ByRef parameters, so results holds a single element: index 0 is the
        ' deserialized reply body. CType turns a Nothing element into Nothing, so callers should
        ' check the result before using it.
        Return CType(results(0), SmartQueryGetMetaDataReply)
    End Function

    ''' <summary>
    ''' No attributes are needed here; BeginInvoke takes the serialization rules from
    ''' SmartQueryGetMetaData through the name string. The callback runs when the call completes,
    ''' and asyncState comes back unchanged in IAsyncResult.AsyncState so the caller can tell calls
    ''' apart.
    ''' </summary>
    Public Function BeginSmartQueryGetMetaData(ByVal SmartQueryGetMetaDataRequest As SmartQueryGetMetaDataRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The request is packed into a one-element array in the same position as the blocking
        ' method's only parameter, because the base class matches array items to that method's
        ' parameters by position.
        Return Me.BeginInvoke("SmartQueryGetMetaData", New Object() {SmartQueryGetMetaDataRequest}, callback, asyncState)
    End Function
  
    ''' <summary>
    ''' Must be called once for each BeginSmartQueryGetMetaData, with the IAsyncResult it returned;
    ''' an error from the call, including a SOAP fault, is raised here and not in the callback.
    ''' </summary>
    Public Function EndSmartQueryGetMetaData(ByVal asyncResult As System.IAsyncResult) As SmartQueryGetMetaDataReply
        ' EndInvoke blocks until the call has finished if it has not yet done so, so calling it
        ' straight after Begin gives the same result as the blocking method.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' If an IAsyncResult from another operation is passed in, EndInvoke returns that
        ' operation's reply, and this cast then fails with an InvalidCastException.
        Return CType(results(0), SmartQueryGetMetaDataReply)
    End Function

    ''' <summary>
    ''' The order of the two attributes differs from the method above, but attribute order has no
    ''' effect on the message; what matters is that the action string, request namespace and reply
    ''' element agree.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/SmartQueryInstanceDelete", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
    <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out)>  _
    Public Function SmartQueryInstanceDelete(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal SmartQueryInstanceDeleteRequest As SmartQueryInstanceDeleteRequest) As <System.Xml.Serialization.XmlElementAttribute("SmartQueryInstanceDeleteReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> SmartQueryInstanceDeleteReply
        ' A delete reaches the service as a plain call like any other; no retry happens here, so a
        ' call that times out may or may not have deleted anything.
        Dim results() As Object = Me.Invoke("SmartQueryInstanceDelete", New Object() {SmartQueryInstanceDeleteRequest})
        ' The reply element name SmartQueryInstanceDeleteReply must match what the service sends,
        ' or the body does not deserialize into this type.
        Return CType(results(0), SmartQueryInstanceDeleteReply)
    End Function

    ''' <summary>
    ''' The asynchronous form of the delete returns at once; the outcome is known only after
    ''' EndSmartQueryInstanceDelete.
    ''' </summary>
    Public Function BeginSmartQueryInstanceDelete(ByVal SmartQueryInstanceDeleteRequest As SmartQueryInstanceDeleteRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The name string ties this call to SmartQueryInstanceDelete's attributes; a typo here
        ' fails only when the call is made.
        Return Me.BeginInvoke("SmartQueryInstanceDelete", New Object() {SmartQueryInstanceDeleteRequest}, callback, asyncState)
    End Function
  
    ''' <summary>
    ''' Pair this with the IAsyncResult from BeginSmartQueryInstanceDelete only.
    ''' </summary>
    Public Function EndSmartQueryInstanceDelete(ByVal asyncResult As System.IAsyncResult) As SmartQueryInstanceDeleteReply
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' The cast is checked at run time, so a mismatched IAsyncResult is caught here and not by
        ' the compiler.
        Return CType(results(0), SmartQueryInstanceDeleteReply)
    End Function

    ''' <summary>
    ''' Same document-literal, bare layout as the other operations: the request object is written as
    ''' a single body element in the service namespace.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/SmartQueryInstanceGetIDByName", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
    <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out)>  _
    Public Function SmartQueryInstanceGetIDByName(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal SmartQueryInstanceGetIDByNameRequest As SmartQueryInstanceGetIDByNameRequest) As <System.Xml.Serialization.XmlElementAttribute("SmartQueryInstanceGetIDByNameReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> SmartQueryInstanceGetIDByNameReply
        ' Invoke sends the request and blocks the calling thread until the reply arrives or the
        ' timeout of the base class expires.
        Dim results() As Object = Me.Invoke("SmartQueryInstanceGetIDByName", New Object() {SmartQueryInstanceGetIDByNameRequest})
        ' The ID sits inside the reply object, so callers read it from the returned reply rather
        ' than from a return value of its own.
        Return CType(results(0), SmartQueryInstanceGetIDByNameReply)
    End Function

    ''' <summary>
    ''' Starts the call without blocking; any exception from the request, such as a connection
    ''' failure, is raised later in EndSmartQueryInstanceGetIDByName.
    ''' </summary>
    Public Function BeginSmartQueryInstanceGetIDByName(ByVal SmartQueryInstanceGetIDByNameRequest As SmartQueryInstanceGetIDByNameRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("SmartQueryInstanceGetIDByName", New Object() {SmartQueryInstanceGetIDByNameRequest}, callback, asyncState)
    End Function
  
    ''' <summary>
    ''' Call once per Begin call; the IAsyncResult must come from
    ''' BeginSmartQueryInstanceGetIDByName.
    ''' </summary>
    Public Function EndSmartQueryInstanceGetIDByName(ByVal asyncResult As System.IAsyncResult) As SmartQueryInstanceGetIDByNameReply
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' With a matching IAsyncResult, index 0 holds a SmartQueryInstanceGetIDByNameReply, so the
        ' cast succeeds.
        Return CType(results(0), SmartQueryInstanceGetIDByNameReply)
    End Function

    ''' <summary>
    ''' The reply header lands in ResponseErrorHeaderValue as with every operation here, so error
    ''' details travel there next to the reply body.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out)>  _
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/SmartQueryInstanceGetMetaData", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
    Public Function SmartQueryInstanceGetMetaData(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal SmartQueryInstanceGetMetaDataRequest As SmartQueryInstanceGetMetaDataRequest) As <System.Xml.Serialization.XmlElementAttribute("SmartQueryInstanceGetMetaDataReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> SmartQueryInstanceGetMetaDataReply
        ' The operation name string must equal this method's name exactly, since Invoke looks up
        ' the serialization rules by it.
        Dim results() As Object = Me.Invoke("SmartQueryInstanceGetMetaData", New Object() {SmartQueryInstanceGetMetaDataRequest})
        ' Only one element comes back because there are no ByRef parameters.
        Return CType(results(0), SmartQueryInstanceGetMetaDataReply)
    End Function

    ''' <summary>
    ''' The callback may run on a thread other than the caller's, so work it does must not assume
    ''' the caller's thread.
    ''' </summary>
    Public Function BeginSmartQueryInstanceGetMetaData(ByVal SmartQueryInstanceGetMetaDataRequest As SmartQueryInstanceGetMetaDataRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("SmartQueryInstanceGetMetaData", New Object() {SmartQueryInstanceGetMetaDataRequest}, callback, asyncState)
    End Function
  
    ''' <summary>
    ''' Calling this twice for the same IAsyncResult is not supported by the pattern; keep one End
    ''' per Begin.
    ''' </summary>
    Public Function EndSmartQueryInstanceGetMetaData(ByVal asyncResult As System.IAsyncResult) As SmartQueryInstanceGetMetaDataReply
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0), SmartQueryInstanceGetMetaDataReply)
    End Function

    ''' <summary>
    ''' The save request is sent as the whole body element; its fields are serialized by
    ''' XmlSerializer using the attributes on the request type.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/SmartQueryInstanceSave", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
    <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out)>  _
    Public Function SmartQueryInstanceSave(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal SmartQueryInstanceSaveRequest As SmartQueryInstanceSaveRequest) As <System.Xml.Serialization.XmlElementAttribute("SmartQueryInstanceSaveReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> SmartQueryInstanceSaveReply
        ' The save happens once per call; no retry happens here, so repeating the call after a
        ' failure is the caller's decision.
        Dim results() As Object = Me.Invoke("SmartQueryInstanceSave", New Object() {SmartQueryInstanceSaveRequest})
        ' Whatever the service returns about the save arrives in this reply object and, for
        ' errors, possibly in ResponseErrorHeaderValue too.
        Return CType(results(0), SmartQueryInstanceSaveReply)
    End Function

    ''' <summary>
    ''' Nothing is known about the save's outcome until EndSmartQuerySaveInstance... the End call
    ''' for this operation, EndSmartQueryInstanceSave, returns.
    ''' </summary>
    Public Function BeginSmartQueryInstanceSave(ByVal SmartQueryInstanceSaveRequest As SmartQueryInstanceSaveRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("SmartQueryInstanceSave", New Object() {SmartQueryInstanceSaveRequest}, callback, asyncState)
    End Function
  
    ''' <summary>
    ''' Use only with the IAsyncResult of BeginSmartQueryInstanceSave; a SOAP fault from the save is
    ''' raised here.
    ''' </summary>
    Public Function EndSmartQueryInstanceSave(ByVal asyncResult As System.IAsyncResult) As SmartQueryInstanceSaveReply
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0), SmartQueryInstanceSaveReply)
    End Function

    ''' <summary>
    ''' Declares the same reply header and body layout as the other operations, so a client that
    ''' handles the header for one handles it for all.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out)>  _
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/SmartQueryInstanceUserGranted", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
    Public Function SmartQueryInstanceUserGranted(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal SmartQueryInstanceUserGrantedRequest As SmartQueryInstanceUserGrantedRequest) As <System.Xml.Serialization.XmlElementAttribute("SmartQueryInstanceUserGrantedReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> SmartQueryInstanceUserGrantedReply
        ' The answer to the grant query comes back inside the reply object, deserialized from the
        ' SmartQueryInstanceUserGrantedReply element.
        Dim results() As Object = Me.Invoke("SmartQueryInstanceUserGranted", New Object() {SmartQueryInstanceUserGrantedRequest})
        ' CType passes Nothing through, so a missing body element yields Nothing here rather than
        ' an exception.
        Return CType(results(0), SmartQueryInstanceUserGrantedReply)
    End Function

    ''' <summary>
    ''' Starts the grant query without blocking; the request travels in a one-element array as for
    ''' the blocking call.
    ''' </summary>
    Public Function BeginSmartQueryInstanceUserGranted(ByVal SmartQueryInstanceUserGrantedRequest As SmartQueryInstanceUserGrantedRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("SmartQueryInstanceUserGranted", New Object() {SmartQueryInstanceUserGrantedRequest}, callback, asyncState)
    End Function
  
    ''' <summary>
    ''' The callback's IAsyncResult can be passed straight to this method to finish the call.
    ''' </summary>
    Public Function EndSmartQueryInstanceUserGranted(ByVal asyncResult As System.IAsyncResult) As SmartQueryInstanceUserGrantedReply
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0), SmartQueryInstanceUserGrantedReply)
    End Function

    ''' <summary>
    ''' The SOAP action string is sent as the SOAPAction HTTP header, so it must match the action
    ''' the service expects for this operation.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/SmartQueryRefreshStaticIDSet", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
    <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out)>  _
    Public Function SmartQueryRefreshStaticIDSet(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal SmartQueryRefreshStaticIDSetRequest As SmartQueryRefreshStaticIDSetRequest) As <System.Xml.Serialization.XmlElementAttribute("SmartQueryRefreshStaticIDSetReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> SmartQueryRefreshStaticIDSetReply
        ' Invoke serializes the request, posts it to the URL of the base class and deserializes
        ' the reply before returning.
        Dim results() As Object = Me.Invoke("SmartQueryRefreshStaticIDSet", New Object() {SmartQueryRefreshStaticIDSetRequest})
        ' One element, the reply, because the operation has a single ByVal parameter.
        Return CType(results(0), SmartQueryRefreshStaticIDSetReply)
    End Function

    ''' <summary>
    ''' The name string links this call to SmartQueryRefreshStaticIDSet's attributes.
    ''' </summary>
    Public Function BeginSmartQueryRefreshStaticIDSet(ByVal SmartQueryRefreshStaticIDSetRequest As SmartQueryRefreshStaticIDSetRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("SmartQueryRefreshStaticIDSet", New Object() {SmartQueryRefreshStaticIDSetRequest}, callback, asyncState)
    End Function
  
    ''' <summary>
    ''' The IAsyncResult of BeginSmartQueryRefreshStaticIDSet is the only valid argument.
    ''' </summary>
    Public Function EndSmartQueryRefreshStaticIDSet(ByVal asyncResult As System.IAsyncResult) As SmartQueryRefreshStaticIDSetReply
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0), SmartQueryRefreshStaticIDSetReply)
    End Function

    ''' <summary>
    ''' Reply header and body rules match every other operation, so this call can be handled by the
    ''' same error-checking code.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/SmartQuerySupportsWebUI", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
    <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out)>  _
    Public Function SmartQuerySupportsWebUI(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal SmartQuerySupportsWebUIRequest As SmartQuerySupportsWebUIRequest) As <System.Xml.Serialization.XmlElementAttribute("SmartQuerySupportsWebUIReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> SmartQuerySupportsWebUIReply
        ' The request is the only body element, because the parameter style is bare.
        Dim results() As Object = Me.Invoke("SmartQuerySupportsWebUI", New Object() {SmartQuerySupportsWebUIRequest})
        ' The reply element is SmartQuerySupportsWebUIReply in the service namespace, as the
        ' return attribute states.
        Return CType(results(0), SmartQuerySupportsWebUIReply)
    End Function

    ''' <summary>
    ''' Returns immediately with an IAsyncResult that can be polled, waited on or passed to the End
    ''' method.
    ''' </summary>
    Public Function BeginSmartQuerySupportsWebUI(ByVal SmartQuerySupportsWebUIRequest As SmartQuerySupportsWebUIRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("SmartQuerySupportsWebUI", New Object() {SmartQuerySupportsWebUIRequest}, callback, asyncState)
    End Function
  
    ''' <summary>
    ''' Errors raised during the call come out of this method, so wrap it, not the Begin call, in
    ''' the handler for service errors.
    ''' </summary>
    Public Function EndSmartQuerySupportsWebUI(ByVal asyncResult As System.IAsyncResult) As SmartQuerySupportsWebUIReply
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0), SmartQuerySupportsWebUIReply)
    End Function

    ''' <summary>
    ''' Every operation uses the namespace Eltelix.DorveTec.WebService.API.1 for the request element,
    ''' the reply element and the prefix of the SOAP action. A change to that namespace must be made
    ''' in all three places on every method, or the body is not matched to the operation.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out)>  _
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/BatchSettingsGet", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
    Public Function BatchSettingsGet(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal BatchSettingsGetRequest As BatchSettingsGetRequest) As <System.Xml.Serialization.XmlElementAttribute("BatchSettingsGetReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> BatchSettingsGetReply
        ' The settings request is sent through the same Invoke path as the query operations; the
        ' operation name selects the attributes above.
        Dim results() As Object = Me.Invoke("BatchSettingsGet", New Object() {BatchSettingsGetRequest})
        ' Index 0 is the deserialized BatchSettingsGetReply; no other elements exist because there
        ' are no ByRef parameters.
        Return CType(results(0), BatchSettingsGetReply)
    End Function

    ''' <summary>
    ''' The name string must stay equal to the blocking method's name, since this method has no
    ''' attributes of its own.
    ''' </summary>
    Public Function BeginBatchSettingsGet(ByVal BatchSettingsGetRequest As BatchSettingsGetRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("BatchSettingsGet", New Object() {BatchSettingsGetRequest}, callback, asyncState)
    End Function
  
    ''' <summary>
    ''' Finishes a BeginBatchSettingsGet call; a mismatched IAsyncResult makes the cast below fail.
    ''' </summary>
    Public Function EndBatchSettingsGet(ByVal asyncResult As System.IAsyncResult) As BatchSettingsGetReply
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0), BatchSettingsGetReply)
    End Function

    ''' <summary>
    ''' Save operations use the same reply header, so a caller checking ResponseErrorHeaderValue
    ''' after BatchSettingsGet sees it replaced by this call's header.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out)>  _
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/BatchSettingsSave", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
    Public Function BatchSettingsSave(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal BatchSettingsSaveRequest As BatchSettingsSaveRequest) As <System.Xml.Serialization.XmlElementAttribute("BatchSettingsSaveReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> BatchSettingsSaveReply
        ' The whole settings object travels as the body element; any field it does not serialize
        ' is lost.
        Dim results() As Object = Me.Invoke("BatchSettingsSave", New Object() {BatchSettingsSaveRequest})
        ' The reply only reports on the save; the saved settings are whatever was in the request.
        Return CType(results(0), BatchSettingsSaveReply)
    End Function

    ''' <summary>
    ''' Asynchronous form of the save; the outcome is known only after EndBatchSettingsSave.
    ''' </summary>
    Public Function BeginBatchSettingsSave(ByVal BatchSettingsSaveRequest As BatchSettingsSaveRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("BatchSettingsSave", New Object() {BatchSettingsSaveRequest}, callback, asyncState)
    End Function
  
    ''' <summary>
    ''' One End call per Begin call, with the IAsyncResult that Begin returned.
    ''' </summary>
    Public Function EndBatchSettingsSave(ByVal asyncResult As System.IAsyncResult) As BatchSettingsSaveReply
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0), BatchSettingsSaveReply)
    End Function

    ''' <summary>
    ''' The Get and Save pair for shell settings follows the same layout as the batch settings pair
    ''' above.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/ShellSettingsGet", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
    <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out)>  _
    Public Function ShellSettingsGet(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal ShellSettingsGetRequest As ShellSettingsGetRequest) As <System.Xml.Serialization.XmlElementAttribute("ShellSettingsGetReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> ShellSettingsGetReply
        ' Blocks until the reply has arrived and been deserialized, or an exception is thrown.
        Dim results() As Object = Me.Invoke("ShellSettingsGet", New Object() {ShellSettingsGetRequest})
        ' A Nothing element is passed through by CType, so check the reply before reading its
        ' fields.
        Return CType(results(0), ShellSettingsGetReply)
    End Function

    ''' <summary>
    ''' The operation name string carries the link to the attributes on ShellSettingsGet.
    ''' </summary>
    Public Function BeginShellSettingsGet(ByVal ShellSettingsGetRequest As ShellSettingsGetRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ShellSettingsGet", New Object() {ShellSettingsGetRequest}, callback, asyncState)
    End Function
  
    ''' <summary>
    ''' Accepts only the IAsyncResult of BeginShellSettingsGet.
    ''' </summary>
    Public Function EndShellSettingsGet(ByVal asyncResult As System.IAsyncResult) As ShellSettingsGetReply
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0), ShellSettingsGetReply)
    End Function

    ''' <summary>
    ''' A save made while another call on the same instance is still running can overwrite that
    ''' call's ResponseErrorHeaderValue.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out)>  _
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/ShellSettingsSave", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
    Public Function ShellSettingsSave(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal ShellSettingsSaveRequest As ShellSettingsSaveRequest) As <System.Xml.Serialization.XmlElementAttribute("ShellSettingsSaveReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> ShellSettingsSaveReply
        ' The request is sent once; a timeout leaves it unknown whether the settings were stored.
        Dim results() As Object = Me.Invoke("ShellSettingsSave", New Object() {ShellSettingsSaveRequest})
        ' The reply is returned as deserialized, with no further checks here.
        Return CType(results(0), ShellSettingsSaveReply)
    End Function

    ''' <summary>
    ''' Starts the save without blocking the caller's thread.
    ''' </summary>
    Public Function BeginShellSettingsSave(ByVal ShellSettingsSaveRequest As ShellSettingsSaveRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ShellSettingsSave", New Object() {ShellSettingsSaveRequest}, callback, asyncState)
    End Function
  
    ''' <summary>
    ''' Raises any error from the save, including a SOAP fault, when it is called.
    ''' </summary>
    Public Function EndShellSettingsSave(ByVal asyncResult As System.IAsyncResult) As ShellSettingsSaveReply
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0), ShellSettingsSaveReply)
    End Function

    ''' <summary>
    ''' Form settings use a Get and Update pair in place of Get and Save; the body layout is the
    ''' same.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/UserDataFormSettingsGet", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
    <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out)>  _
    Public Function UserDataFormSettingsGet(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal UserDataFormSettingsGetRequest As UserDataFormSettingsGetRequest) As <System.Xml.Serialization.XmlElementAttribute("UserDataFormSettingsGetReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> UserDataFormSettingsGetReply
        ' Invoke matches this name to UserDataFormSettingsGet's attributes to build the body
        ' element.
        Dim results() As Object = Me.Invoke("UserDataFormSettingsGet", New Object() {UserDataFormSettingsGetRequest})
        ' The form settings are returned in the reply object, read from the
        ' UserDataFormSettingsGetReply element.
        Return CType(results(0), UserDataFormSettingsGetReply)
    End Function

    ''' <summary>
    ''' The request is sent in the same position as the blocking method's parameter.
    ''' </summary>
    Public Function BeginUserDataFormSettingsGet(ByVal UserDataFormSettingsGetRequest As UserDataFormSettingsGetRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UserDataFormSettingsGet", New Object() {UserDataFormSettingsGetRequest}, callback, asyncState)
    End Function
  
    ''' <summary>
    ''' Finishes a BeginUserDataFormSettingsGet call and returns its reply.
    ''' </summary>
    Public Function EndUserDataFormSettingsGet(ByVal asyncResult As System.IAsyncResult) As UserDataFormSettingsGetReply
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0), UserDataFormSettingsGetReply)
    End Function

    ''' <summary>
    ''' Update sends the settings as the single body element and reads back the
    ''' UserDataFormSettingsUpdateReply element.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/UserDataFormSettingsUpdate", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
    <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out)>  _
    Public Function UserDataFormSettingsUpdate(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal UserDataFormSettingsUpdateRequest As UserDataFormSettingsUpdateRequest) As <System.Xml.Serialization.XmlElementAttribute("UserDataFormSettingsUpdateReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> UserDataFormSettingsUpdateReply
        ' Blocks until the service answers; the reply header is stored in ResponseErrorHeaderValue
        ' once the reply is read.
        Dim results() As Object = Me.Invoke("UserDataFormSettingsUpdate", New Object() {UserDataFormSettingsUpdateRequest})
        ' A reply of another type would fail this cast, which is possible only if the reply
        ' element does not match the declared type.
        Return CType(results(0), UserDataFormSettingsUpdateReply)
    End Function

    ''' <summary>
    ''' Asynchronous form of the update; completion is reported through the callback or by polling
    ''' the IAsyncResult.
    ''' </summary>
    Public Function BeginUserDataFormSettingsUpdate(ByVal UserDataFormSettingsUpdateRequest As UserDataFormSettingsUpdateRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UserDataFormSettingsUpdate", New Object() {UserDataFormSettingsUpdateRequest}, callback, asyncState)
    End Function
  
    ''' <summary>
    ''' Must receive the IAsyncResult of BeginUserDataFormSettingsUpdate.
    ''' </summary>
    Public Function EndUserDataFormSettingsUpdate(ByVal asyncResult As System.IAsyncResult) As UserDataFormSettingsUpdateReply
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0), UserDataFormSettingsUpdateReply)
    End Function

    ''' <summary>
    ''' List settings have only a Get operation here, with the same header and body layout as the
    ''' rest.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out)>  _
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/UserDataListSettingsGet", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
    Public Function UserDataListSettingsGet(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal UserDataListSettingsGetRequest As UserDataListSettingsGetRequest) As <System.Xml.Serialization.XmlElementAttribute("UserDataListSettingsGetReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> UserDataListSettingsGetReply
        ' The request object is serialized as the body element in the service namespace.
        Dim results() As Object = Me.Invoke("UserDataListSettingsGet", New Object() {UserDataListSettingsGetRequest})
        ' The list settings come back inside the reply object.
        Return CType(results(0), UserDataListSettingsGetReply)
    End Function

    ''' <summary>
    ''' Starts the list settings call without blocking.
    ''' </summary>
    Public Function BeginUserDataListSettingsGet(ByVal UserDataListSettingsGetRequest As UserDataListSettingsGetRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UserDataListSettingsGet", New Object() {UserDataListSettingsGetRequest}, callback, asyncState)
    End Function
  
    ''' <summary>
    ''' Errors from the list settings call are raised here.
    ''' </summary>
    Public Function EndUserDataListSettingsGet(ByVal asyncResult As System.IAsyncResult) As UserDataListSettingsGetReply
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0), UserDataListSettingsGetReply)
    End Function

    ''' <summary>
    ''' Favorites also have only a Get operation here, following the same document-literal, bare
    ''' layout.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/UserFavoritesGet", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
    <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out)>  _
    Public Function UserFavoritesGet(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal UserFavoritesGetRequest As UserFavoritesGetRequest) As <System.Xml.Serialization.XmlElementAttribute("UserFavoritesGetReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> UserFavoritesGetReply
        ' Blocks until the favorites reply arrives or the call fails with an exception.
        Dim results() As Object = Me.Invoke("UserFavoritesGet", New Object() {UserFavoritesGetRequest})
        ' Index 0 holds the UserFavoritesGetReply; CType passes Nothing through unchanged.
        Return CType(results(0), UserFavoritesGetReply)
    End Function

    ''' <summary>
    ''' The name string must stay equal to UserFavoritesGet for the attributes to be found.
    ''' </summary>
    Public Function BeginUserFavoritesGet(ByVal UserFavoritesGetRequest As UserFavoritesGetRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("UserFavoritesGet", New Object() {UserFavoritesGetRequest}, callback, asyncState)
    End Function
  
    ''' <summary>
    ''' Finishes the favorites call; pass only the IAsyncResult of BeginUserFavoritesGet.
    ''' </summary>
    Public Function EndUserFavoritesGet(ByVal asyncResult As System.IAsyncResult) As UserFavoritesGetReply
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' As in every End method, a reply from another operation would fail this cast.
        Return CType(results(0), UserFavoritesGetReply)
    End Function

End Class

End Namespace

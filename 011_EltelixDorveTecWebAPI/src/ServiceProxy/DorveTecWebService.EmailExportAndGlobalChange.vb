' Sends typed request objects to a remote SOAP service and returns typed reply objects, with one
' synchronous method and a Begin and End pair for each operation. Each synchronous method passes
' its single request to the inherited Invoke, which reads the method's attributes to serialize the
' request as a bare, literal body element in the service namespace, posts it with the matching
' SOAPAction, and deserializes the reply element. The first slot of the returned array is then
' cast to the reply type. The Begin and End methods run the same operations through BeginInvoke
' and EndInvoke, and an End call must receive the IAsyncResult that its own Begin returned. After
' each call the service's response error header is read into the ResponseErrorHeaderValue member,
' where the caller can inspect it; a later call on the same instance writes to it again.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ServiceProxy

    Partial Public Class DorveTecWebService 
        Inherits SoapHttpClientProtocol
        
        ''' <summary>
        ''' The SoapHeader attribute with Direction Out makes the framework read the
        ''' ResponseErrorHeaderValue header from the reply into the member of that name on this
        ''' instance; that header is only read back, never sent. The SoapDocument attribute sets the
        ''' SOAPAction to the namespace plus the operation name. Bare style makes the request object
        ''' itself the body element rather than wrapping it in an element named after the method.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/SimpleDataListGetTranslation", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function SimpleDataListGetTranslation(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal SimpleDataListGetTranslationRequest As SimpleDataListGetTranslationRequest) As <System.Xml.Serialization.XmlElementAttribute("SimpleDataListGetTranslationReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> SimpleDataListGetTranslationReply
            ' Invoke finds this method's SOAP metadata by the name string, so the literal must
            ' equal the attributed method's name, and renaming one without the other fails at run
            ' time. The calling thread waits for the whole HTTP round trip. A SOAP fault is thrown
            ' as a SoapException and a transport failure as a WebException, so no reply object
            ' comes back in either case.
            Dim results() As Object = Me.Invoke("SimpleDataListGetTranslation", New Object() {SimpleDataListGetTranslationRequest})
            ' Index 0 holds the deserialized return value. CType passes a Nothing through
            ' unchanged, so a caller that reads members of the reply must allow for Nothing.
            Return CType(results(0),SimpleDataListGetTranslationReply)
        End Function
        
        ''' <summary>
        ''' Starts the same operation without blocking. The callback runs once the call completes,
        ''' and asyncState comes back as the AsyncState of the returned IAsyncResult so the callback
        ''' can recover its context.
        ''' </summary>
        Public Function BeginSimpleDataListGetTranslation(ByVal SimpleDataListGetTranslationRequest As SimpleDataListGetTranslationRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' This method carries no SOAP attributes, so BeginInvoke resolves them through the
            ' operation name string, which therefore has to match the synchronous method above.
            Return Me.BeginInvoke("SimpleDataListGetTranslation", New Object() {SimpleDataListGetTranslationRequest}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Takes the IAsyncResult that BeginSimpleDataListGetTranslation returned on this instance
        ''' and waits if that call is still running; call it once for each Begin.
        ''' </summary>
        Public Function EndSimpleDataListGetTranslation(ByVal asyncResult As System.IAsyncResult) As SimpleDataListGetTranslationReply
            ' Failures of the asynchronous call, SOAP faults included, are thrown here from
            ' EndInvoke rather than from the Begin call, so this is where they must be caught.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' EndInvoke yields the same array shape as Invoke, so the reply is again at index 0.
            Return CType(results(0),SimpleDataListGetTranslationReply)
        End Function
        
        ''' <summary>
        ''' Worked example of these values: the SOAPAction for this call is
        ''' Eltelix.DorveTec.WebService.API.1/SimpleDataListLoad. The body carries one
        ''' SimpleDataListLoadRequest element, and the reply must arrive as a
        ''' SimpleDataListLoadReply element, both in the Eltelix.DorveTec.WebService.API.1
        ''' namespace. With literal use, the XmlSerializer attributes on the request and reply types
        ''' alone decide that XML.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/SimpleDataListLoad", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function SimpleDataListLoad(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal SimpleDataListLoadRequest As SimpleDataListLoadRequest) As <System.Xml.Serialization.XmlElementAttribute("SimpleDataListLoadReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> SimpleDataListLoadReply
            ' The request goes to whatever endpoint the inherited Url property holds at the moment
            ' of the call, and it fails if no reply arrives within the inherited Timeout.
            Dim results() As Object = Me.Invoke("SimpleDataListLoad", New Object() {SimpleDataListLoadRequest})
            Return CType(results(0),SimpleDataListLoadReply)
        End Function
        
        ''' <summary>
        ''' The inherited Timeout bounds only synchronous calls, so a caller that needs a limit on
        ''' this asynchronous call has to impose it itself, for example by waiting on the
        ''' AsyncWaitHandle with a timeout.
        ''' </summary>
        Public Function BeginSimpleDataListLoad(ByVal SimpleDataListLoadRequest As SimpleDataListLoadRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Returns at once with the pending call's IAsyncResult; no part of the reply is
            ' available until EndSimpleDataListLoad receives it.
            Return Me.BeginInvoke("SimpleDataListLoad", New Object() {SimpleDataListLoadRequest}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Uses the reply mapping declared on the synchronous SimpleDataListLoad, because the
        ''' asynchronous path resolves the same metadata by name.
        ''' </summary>
        Public Function EndSimpleDataListLoad(ByVal asyncResult As System.IAsyncResult) As SimpleDataListLoadReply
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),SimpleDataListLoadReply)
        End Function
        
        ''' <summary>
        ''' Every operation in this class writes the response error header to
        ''' ResponseErrorHeaderValue, so a value found there may come from another call on the same
        ''' instance. Read it straight after the call it is meant to describe, and keep calls on one
        ''' instance from overlapping when the header matters.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/EmailGetDbMailConfigInfo", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function EmailGetDbMailConfigInfo(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal EmailGetDbMailConfigInfoRequest As EmailGetDbMailConfigInfoRequest) As <System.Xml.Serialization.XmlElementAttribute("EmailGetDbMailConfigInfoReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> EmailGetDbMailConfigInfoReply
            ' The request element takes its name from the parameter name, because the parameter's
            ' XmlElement attribute sets only the namespace. Here the name is
            ' EmailGetDbMailConfigInfoRequest, so renaming the parameter would change the XML the
            ' service receives.
            Dim results() As Object = Me.Invoke("EmailGetDbMailConfigInfo", New Object() {EmailGetDbMailConfigInfoRequest})
            Return CType(results(0),EmailGetDbMailConfigInfoReply)
        End Function
        
        ''' <summary>
        ''' Passing Nothing for callback is allowed. The caller then polls IsCompleted or waits on
        ''' the AsyncWaitHandle of the returned IAsyncResult before calling
        ''' EndEmailGetDbMailConfigInfo.
        ''' </summary>
        Public Function BeginEmailGetDbMailConfigInfo(ByVal EmailGetDbMailConfigInfoRequest As EmailGetDbMailConfigInfoRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("EmailGetDbMailConfigInfo", New Object() {EmailGetDbMailConfigInfoRequest}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' The cast to EmailGetDbMailConfigInfoReply works because the reply element name declared
        ''' on the synchronous method's return value tells the deserializer which type to build.
        ''' </summary>
        Public Function EndEmailGetDbMailConfigInfo(ByVal asyncResult As System.IAsyncResult) As EmailGetDbMailConfigInfoReply
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),EmailGetDbMailConfigInfoReply)
        End Function
        
        ''' <summary>
        ''' Worked example: the SOAPAction is Eltelix.DorveTec.WebService.API.1/EmailSendToAppUser,
        ''' and the XmlElement attribute on the return value names the expected reply element
        ''' EmailSendToAppUserReply in the same namespace. A reply under another name or namespace
        ''' would not map onto that type.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/EmailSendToAppUser", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function EmailSendToAppUser(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal EmailSendToAppUserRequest As EmailSendToAppUserRequest) As <System.Xml.Serialization.XmlElementAttribute("EmailSendToAppUserReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> EmailSendToAppUserReply
            ' One Invoke makes one HTTP POST with no retry. If it throws after the request has
            ' left, this method cannot tell the caller whether the service acted on it.
            Dim results() As Object = Me.Invoke("EmailSendToAppUser", New Object() {EmailSendToAppUserRequest})
            Return CType(results(0),EmailSendToAppUserReply)
        End Function
        
        ''' <summary>
        ''' Non-blocking form of EmailSendToAppUser; the result can be reached only through
        ''' EndEmailSendToAppUser with the IAsyncResult returned here.
        ''' </summary>
        Public Function BeginEmailSendToAppUser(ByVal EmailSendToAppUserRequest As EmailSendToAppUserRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("EmailSendToAppUser", New Object() {EmailSendToAppUserRequest}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' If the asynchronous call has not finished, this waits for it, so calling it straight
        ''' after BeginEmailSendToAppUser behaves like the synchronous method.
        ''' </summary>
        Public Function EndEmailSendToAppUser(ByVal asyncResult As System.IAsyncResult) As EmailSendToAppUserReply
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),EmailSendToAppUserReply)
        End Function
        
        ''' <summary>
        ''' Worked example of Bare style: for SOAPAction
        ''' Eltelix.DorveTec.WebService.API.1/GetGeneralPurposeEmailStatus, the SOAP Body holds a
        ''' GetGeneralPurposeEmailStatusRequest element directly, with no
        ''' GetGeneralPurposeEmailStatus wrapper element around it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/GetGeneralPurposeEmailStatus", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function GetGeneralPurposeEmailStatus(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal GetGeneralPurposeEmailStatusRequest As GetGeneralPurposeEmailStatusRequest) As <System.Xml.Serialization.XmlElementAttribute("GetGeneralPurposeEmailStatusReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> GetGeneralPurposeEmailStatusReply
            ' Invoke matches the argument array to the method's parameters by position, so the
            ' one-element array pairs with the single request parameter.
            Dim results() As Object = Me.Invoke("GetGeneralPurposeEmailStatus", New Object() {GetGeneralPurposeEmailStatusRequest})
            Return CType(results(0),GetGeneralPurposeEmailStatusReply)
        End Function
        
        ''' <summary>
        ''' asyncState is not sent to the service; the proxy only hands it back through the
        ''' IAsyncResult.
        ''' </summary>
        Public Function BeginGetGeneralPurposeEmailStatus(ByVal GetGeneralPurposeEmailStatusRequest As GetGeneralPurposeEmailStatusRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetGeneralPurposeEmailStatus", New Object() {GetGeneralPurposeEmailStatusRequest}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Any SOAP fault for this status request surfaces here as an exception rather than as a
        ''' reply object.
        ''' </summary>
        Public Function EndGetGeneralPurposeEmailStatus(ByVal asyncResult As System.IAsyncResult) As GetGeneralPurposeEmailStatusReply
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),GetGeneralPurposeEmailStatusReply)
        End Function
        
        ''' <summary>
        ''' The SOAPAction sent for this operation is
        ''' Eltelix.DorveTec.WebService.API.1/SendGeneralPurposeEmail. The request and reply
        ''' elements are SendGeneralPurposeEmailRequest and SendGeneralPurposeEmailReply in that
        ''' namespace.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/SendGeneralPurposeEmail", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function SendGeneralPurposeEmail(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal SendGeneralPurposeEmailRequest As SendGeneralPurposeEmailRequest) As <System.Xml.Serialization.XmlElementAttribute("SendGeneralPurposeEmailReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> SendGeneralPurposeEmailReply
            ' As with the other operations, the string must match this method's name, or Invoke
            ' cannot find the attributes that drive serialization.
            Dim results() As Object = Me.Invoke("SendGeneralPurposeEmail", New Object() {SendGeneralPurposeEmailRequest})
            Return CType(results(0),SendGeneralPurposeEmailReply)
        End Function
        
        ''' <summary>
        ''' Returns without waiting for the service; completion is signalled through the callback or
        ''' the returned IAsyncResult.
        ''' </summary>
        Public Function BeginSendGeneralPurposeEmail(ByVal SendGeneralPurposeEmailRequest As SendGeneralPurposeEmailRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SendGeneralPurposeEmail", New Object() {SendGeneralPurposeEmailRequest}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Call once per BeginSendGeneralPurposeEmail; the reply and any error are delivered only
        ''' through this method.
        ''' </summary>
        Public Function EndSendGeneralPurposeEmail(ByVal asyncResult As System.IAsyncResult) As SendGeneralPurposeEmailReply
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),SendGeneralPurposeEmailReply)
        End Function
        
        ''' <summary>
        ''' Worked example: SOAPAction
        ''' Eltelix.DorveTec.WebService.API.1/ExportDefinitionGetIDByName, with an
        ''' ExportDefinitionGetIDByNameRequest body element and an ExportDefinitionGetIDByNameReply
        ''' element expected back.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/ExportDefinitionGetIDByName", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function ExportDefinitionGetIDByName(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal ExportDefinitionGetIDByNameRequest As ExportDefinitionGetIDByNameRequest) As <System.Xml.Serialization.XmlElementAttribute("ExportDefinitionGetIDByNameReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> ExportDefinitionGetIDByNameReply
            ' Runs the lookup synchronously on the calling thread; whatever the reply holds is
            ' returned as it is, without checks here.
            Dim results() As Object = Me.Invoke("ExportDefinitionGetIDByName", New Object() {ExportDefinitionGetIDByNameRequest})
            Return CType(results(0),ExportDefinitionGetIDByNameReply)
        End Function
        
        ''' <summary>
        ''' Asynchronous form of ExportDefinitionGetIDByName, sharing its metadata through the
        ''' operation name string.
        ''' </summary>
        Public Function BeginExportDefinitionGetIDByName(ByVal ExportDefinitionGetIDByNameRequest As ExportDefinitionGetIDByNameRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ExportDefinitionGetIDByName", New Object() {ExportDefinitionGetIDByNameRequest}, callback, asyncState)
        End Function
        
        Public Function EndExportDefinitionGetIDByName(ByVal asyncResult As System.IAsyncResult) As ExportDefinitionGetIDByNameReply
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),ExportDefinitionGetIDByNameReply)
        End Function
        
        ''' <summary>
        ''' SOAPAction Eltelix.DorveTec.WebService.API.1/ExportDefinitionLoad; the reply is
        ''' deserialized from an ExportDefinitionLoadReply element in the service namespace.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/ExportDefinitionLoad", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function ExportDefinitionLoad(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal ExportDefinitionLoadRequest As ExportDefinitionLoadRequest) As <System.Xml.Serialization.XmlElementAttribute("ExportDefinitionLoadReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> ExportDefinitionLoadReply
            ' The request object is serialized by XmlSerializer, so only its public, serializable
            ' members reach the service.
            Dim results() As Object = Me.Invoke("ExportDefinitionLoad", New Object() {ExportDefinitionLoadRequest})
            Return CType(results(0),ExportDefinitionLoadReply)
        End Function
        
        ''' <summary>
        ''' The callback receives the same IAsyncResult that this method returns, and passing it to
        ''' EndExportDefinitionLoad yields the reply.
        ''' </summary>
        Public Function BeginExportDefinitionLoad(ByVal ExportDefinitionLoadRequest As ExportDefinitionLoadRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ExportDefinitionLoad", New Object() {ExportDefinitionLoadRequest}, callback, asyncState)
        End Function
        
        Public Function EndExportDefinitionLoad(ByVal asyncResult As System.IAsyncResult) As ExportDefinitionLoadReply
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),ExportDefinitionLoadReply)
        End Function
        
        ''' <summary>
        ''' SOAPAction Eltelix.DorveTec.WebService.API.1/ExportDefinitionSave, with
        ''' ExportDefinitionSaveRequest sent bare as the body element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/ExportDefinitionSave", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function ExportDefinitionSave(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal ExportDefinitionSaveRequest As ExportDefinitionSaveRequest) As <System.Xml.Serialization.XmlElementAttribute("ExportDefinitionSaveReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> ExportDefinitionSaveReply
            ' A failure thrown after the POST was sent leaves the caller unable to tell from this
            ' method whether the save took effect on the service.
            Dim results() As Object = Me.Invoke("ExportDefinitionSave", New Object() {ExportDefinitionSaveRequest})
            Return CType(results(0),ExportDefinitionSaveReply)
        End Function
        
        ''' <summary>
        ''' Asynchronous form of ExportDefinitionSave; errors appear only when
        ''' EndExportDefinitionSave is called.
        ''' </summary>
        Public Function BeginExportDefinitionSave(ByVal ExportDefinitionSaveRequest As ExportDefinitionSaveRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ExportDefinitionSave", New Object() {ExportDefinitionSaveRequest}, callback, asyncState)
        End Function
        
        Public Function EndExportDefinitionSave(ByVal asyncResult As System.IAsyncResult) As ExportDefinitionSaveReply
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),ExportDefinitionSaveReply)
        End Function
        
        ''' <summary>
        ''' SOAPAction Eltelix.DorveTec.WebService.API.1/GlobalChangeInformation; the request
        ''' element is GlobalChangeInformationRequest and the reply element is
        ''' GlobalChangeInformationReply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/GlobalChangeInformation", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function GlobalChangeInformation(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal GlobalChangeInformationRequest As GlobalChangeInformationRequest) As <System.Xml.Serialization.XmlElementAttribute("GlobalChangeInformationReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> GlobalChangeInformationReply
            ' Blocks until the information reply is deserialized or an exception is thrown.
            Dim results() As Object = Me.Invoke("GlobalChangeInformation", New Object() {GlobalChangeInformationRequest})
            Return CType(results(0),GlobalChangeInformationReply)
        End Function
        
        Public Function BeginGlobalChangeInformation(ByVal GlobalChangeInformationRequest As GlobalChangeInformationRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GlobalChangeInformation", New Object() {GlobalChangeInformationRequest}, callback, asyncState)
        End Function
        
        Public Function EndGlobalChangeInformation(ByVal asyncResult As System.IAsyncResult) As GlobalChangeInformationReply
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),GlobalChangeInformationReply)
        End Function
        
        ''' <summary>
        ''' SOAPAction Eltelix.DorveTec.WebService.API.1/GlobalChangeList, with the reply read from
        ''' a GlobalChangeListReply element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/GlobalChangeList", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function GlobalChangeList(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal GlobalChangeListRequest As GlobalChangeListRequest) As <System.Xml.Serialization.XmlElementAttribute("GlobalChangeListReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> GlobalChangeListReply
            ' Like every synchronous method here, it returns exactly the first result slot and
            ' ignores any others.
            Dim results() As Object = Me.Invoke("GlobalChangeList", New Object() {GlobalChangeListRequest})
            Return CType(results(0),GlobalChangeListReply)
        End Function
        
        Public Function BeginGlobalChangeList(ByVal GlobalChangeListRequest As GlobalChangeListRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GlobalChangeList", New Object() {GlobalChangeListRequest}, callback, asyncState)
        End Function
        
        Public Function EndGlobalChangeList(ByVal asyncResult As System.IAsyncResult) As GlobalChangeListReply
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),GlobalChangeListReply)
        End Function
        
        ''' <summary>
        ''' SOAPAction Eltelix.DorveTec.WebService.API.1/GlobalChangeParametersLoad; literal use
        ''' means the parameter types' XmlSerializer attributes define the body XML.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/GlobalChangeParametersLoad", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function GlobalChangeParametersLoad(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal GlobalChangeParametersLoadRequest As GlobalChangeParametersLoadRequest) As <System.Xml.Serialization.XmlElementAttribute("GlobalChangeParametersLoadReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> GlobalChangeParametersLoadReply
            ' Blocking call with the request as the single positional argument.
            Dim results() As Object = Me.Invoke("GlobalChangeParametersLoad", New Object() {GlobalChangeParametersLoadRequest})
            Return CType(results(0),GlobalChangeParametersLoadReply)
        End Function
        
        Public Function BeginGlobalChangeParametersLoad(ByVal GlobalChangeParametersLoadRequest As GlobalChangeParametersLoadRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GlobalChangeParametersLoad", New Object() {GlobalChangeParametersLoadRequest}, callback, asyncState)
        End Function
        
        Public Function EndGlobalChangeParametersLoad(ByVal asyncResult As System.IAsyncResult) As GlobalChangeParametersLoadReply
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),GlobalChangeParametersLoadReply)
        End Function
        
        ''' <summary>
        ''' SOAPAction Eltelix.DorveTec.WebService.API.1/GlobalChangeSupportsWebUI; the answer
        ''' arrives as a GlobalChangeSupportsWebUIReply element and is cast to that type.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/GlobalChangeSupportsWebUI", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function GlobalChangeSupportsWebUI(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal GlobalChangeSupportsWebUIRequest As GlobalChangeSupportsWebUIRequest) As <System.Xml.Serialization.XmlElementAttribute("GlobalChangeSupportsWebUIReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> GlobalChangeSupportsWebUIReply
            ' The reply is deserialized into the reply type before the cast, so the caller reads
            ' the answer from that object.
            Dim results() As Object = Me.Invoke("GlobalChangeSupportsWebUI", New Object() {GlobalChangeSupportsWebUIRequest})
            Return CType(results(0),GlobalChangeSupportsWebUIReply)
        End Function
        
        Public Function BeginGlobalChangeSupportsWebUI(ByVal GlobalChangeSupportsWebUIRequest As GlobalChangeSupportsWebUIRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GlobalChangeSupportsWebUI", New Object() {GlobalChangeSupportsWebUIRequest}, callback, asyncState)
        End Function
        
        Public Function EndGlobalChangeSupportsWebUI(ByVal asyncResult As System.IAsyncResult) As GlobalChangeSupportsWebUIReply
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),GlobalChangeSupportsWebUIReply)
        End Function
        
        ''' <summary>
        ''' SOAPAction Eltelix.DorveTec.WebService.API.1/IDMap, with the request sent as an
        ''' IDMapRequest element and the reply expected as IDMapReply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/IDMap", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function IDMap(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal IDMapRequest As IDMapRequest) As <System.Xml.Serialization.XmlElementAttribute("IDMapReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> IDMapReply
            ' Synchronous map request; any fault from the service is thrown instead of returning a
            ' reply.
            Dim results() As Object = Me.Invoke("IDMap", New Object() {IDMapRequest})
            Return CType(results(0),IDMapReply)
        End Function
        
        Public Function BeginIDMap(ByVal IDMapRequest As IDMapRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("IDMap", New Object() {IDMapRequest}, callback, asyncState)
        End Function
        
        Public Function EndIDMap(ByVal asyncResult As System.IAsyncResult) As IDMapReply
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),IDMapReply)
        End Function
        
        ''' <summary>
        ''' SOAPAction Eltelix.DorveTec.WebService.API.1/AllProductsExpired; like the others, it
        ''' declares the ResponseErrorHeaderValue header as output only.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/AllProductsExpired", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function AllProductsExpired(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal AllProductsExpiredRequest As AllProductsExpiredRequest) As <System.Xml.Serialization.XmlElementAttribute("AllProductsExpiredReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> AllProductsExpiredReply
            ' The result slot is cast to AllProductsExpiredReply, and a Nothing result passes
            ' through unchanged.
            Dim results() As Object = Me.Invoke("AllProductsExpired", New Object() {AllProductsExpiredRequest})
            Return CType(results(0),AllProductsExpiredReply)
        End Function
        
        Public Function BeginAllProductsExpired(ByVal AllProductsExpiredRequest As AllProductsExpiredRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("AllProductsExpired", New Object() {AllProductsExpiredRequest}, callback, asyncState)
        End Function
        
        Public Function EndAllProductsExpired(ByVal asyncResult As System.IAsyncResult) As AllProductsExpiredReply
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),AllProductsExpiredReply)
        End Function
        
        ''' <summary>
        ''' SOAPAction Eltelix.DorveTec.WebService.API.1/GetInstalledProductList, with a
        ''' GetInstalledProductListReply element expected in the service namespace.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/GetInstalledProductList", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function GetInstalledProductList(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal GetInstalledProductListRequest As GetInstalledProductListRequest) As <System.Xml.Serialization.XmlElementAttribute("GetInstalledProductListReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> GetInstalledProductListReply
            ' Waits for the full list reply; the inherited Timeout bounds how long.
            Dim results() As Object = Me.Invoke("GetInstalledProductList", New Object() {GetInstalledProductListRequest})
            Return CType(results(0),GetInstalledProductListReply)
        End Function
        
        Public Function BeginGetInstalledProductList(ByVal GetInstalledProductListRequest As GetInstalledProductListRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetInstalledProductList", New Object() {GetInstalledProductListRequest}, callback, asyncState)
        End Function
        
        Public Function EndGetInstalledProductList(ByVal asyncResult As System.IAsyncResult) As GetInstalledProductListReply
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),GetInstalledProductListReply)
        End Function
        
        ''' <summary>
        ''' SOAPAction Eltelix.DorveTec.WebService.API.1/InstalledProductCount; Bare style sends
        ''' InstalledProductCountRequest directly in the body.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/InstalledProductCount", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function InstalledProductCount(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal InstalledProductCountRequest As InstalledProductCountRequest) As <System.Xml.Serialization.XmlElementAttribute("InstalledProductCountReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> InstalledProductCountReply
            ' Blocking count request; the reply object comes from index 0 of the results.
            Dim results() As Object = Me.Invoke("InstalledProductCount", New Object() {InstalledProductCountRequest})
            Return CType(results(0),InstalledProductCountReply)
        End Function
        
        ''' <summary>
        ''' Starts InstalledProductCount without blocking and returns the IAsyncResult that tracks
        ''' the pending call.
        ''' </summary>
        Public Function BeginInstalledProductCount(ByVal InstalledProductCountRequest As InstalledProductCountRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("InstalledProductCount", New Object() {InstalledProductCountRequest}, callback, asyncState)
        End Function
        
    End Class

End Namespace

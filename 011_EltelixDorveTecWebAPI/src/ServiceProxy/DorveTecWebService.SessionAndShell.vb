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
        ''' Finishes an asynchronous call and discards the reply objects, so use it only when
        ''' nothing from the reply is needed. It still has to be called, because EndInvoke waits for
        ''' the call to finish and rethrows any fault the service returned. The IAsyncResult must
        ''' come from BeginInvoke on this same instance.
        ''' </summary>
        Public Sub EndSessionEndOneWay(asyncResult As System.IAsyncResult)
            MyBase.EndInvoke(asyncResult)
        End Sub

        ''' <summary>
        ''' The order of these two attributes does not matter, and some operations list the header
        ''' first. The action string is sent as the SOAPAction and has to match what the service
        ''' expects. With literal use and Bare style, the request object itself is the body element,
        ''' with no wrapper element named after the operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/SessionEnd", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)> _
        Public Function SessionEnd(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> SessionEndRequest As SessionEndRequest) As <System.Xml.Serialization.XmlElementAttribute("SessionEndReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> SessionEndReply
            ' The string passed to Invoke must match this method's name. The base class looks the
            ' method up by that name to read the attributes above, and BeginSessionEnd depends on
            ' the same lookup. The XmlElementAttribute on the parameter sets only the namespace,
            ' so the request element is named after the parameter. Renaming the parameter
            ' therefore changes the XML that is sent.
            Dim results() As Object = Me.Invoke("SessionEnd", New Object() {SessionEndRequest})
            ' With Bare style and a single return value, the results array has exactly one entry,
            ' the deserialized reply element named in the return attribute.
            Return CType(results(0), SessionEndReply)
        End Function

        ''' <summary>
        ''' Returns without waiting for the reply. The callback runs when the call completes, and
        ''' asyncState comes back unchanged as the result's AsyncState.
        ''' </summary>
        Public Function BeginSessionEnd(SessionEndRequest As SessionEndRequest, callback As System.AsyncCallback, asyncState As Object) As System.IAsyncResult
            ' Pass the synchronous method's name, not "BeginSessionEnd", because the base class
            ' reads the attributes from the method with this name.
            Return Me.BeginInvoke("SessionEnd", New Object() {SessionEndRequest}, callback, asyncState)
        End Function

        ''' <summary>
        ''' Blocks until the call finishes if it has not already. The IAsyncResult must come from
        ''' BeginSessionEnd. Given the result of BeginSessionStart, for example, EndInvoke returns a
        ''' SessionStartReply and the CType below fails with InvalidCastException.
        ''' </summary>
        Public Function EndSessionEnd(asyncResult As System.IAsyncResult) As SessionEndReply
            ' A fault or transport error from the request is thrown here, on the thread that calls
            ' this method, and not inside BeginSessionEnd. A callback that never calls an End
            ' method therefore never learns that the call failed.
            Dim results() As Object = MyBase.EndInvoke(asyncResult)
            ' CType from Object to a class does not throw on Nothing. If the first entry is
            ' Nothing, the caller receives Nothing, and a later member access on the reply fails
            ' there instead of here.
            Return CType(results(0), SessionEndReply)
        End Function

        ''' <summary>
        ''' The Out header makes the base class copy the header it reads from each reply into the
        ''' member named ResponseErrorHeaderValue on this instance. Every operation in this class
        ''' names that same member. After two overlapping calls on one proxy, it holds whatever was
        ''' written by the reply read last, so read it straight after the call it belongs to.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/SessionStart", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)> _
        Public Function SessionStart(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> SessionStartRequest As SessionStartRequest) As <System.Xml.Serialization.XmlElementAttribute("SessionStartReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> SessionStartReply
            ' SessionStart follows the same pattern as SessionEnd. The action, the Invoke name,
            ' the Begin name and the reply element all spell SessionStart, and they must be
            ' changed together.
            Dim results() As Object = Me.Invoke("SessionStart", New Object() {SessionStartRequest})
            ' Invoke blocks the calling thread until the reply arrives or the base class Timeout
            ' elapses. A timeout comes out of Invoke as a WebException, so this cast only runs on
            ' a reply that has been fully read.
            Return CType(results(0), SessionStartReply)
        End Function

        ''' <summary>
        ''' The one-element array matches the single parameter of SessionStart. The base class pairs
        ''' array entries with the synchronous method's parameters by position, so the array must
        ''' keep exactly one entry in the same position.
        ''' </summary>
        Public Function BeginSessionStart(SessionStartRequest As SessionStartRequest, callback As System.AsyncCallback, asyncState As Object) As System.IAsyncResult
            ' Example: BeginSessionStart(request, AddressOf OnStarted, 7) returns at once. When
            ' the reply arrives, OnStarted receives an IAsyncResult whose AsyncState is 7, and it
            ' passes that same result to EndSessionStart to get the SessionStartReply.
            Return Me.BeginInvoke("SessionStart", New Object() {SessionStartRequest}, callback, asyncState)
        End Function

        Public Function EndSessionStart(asyncResult As System.IAsyncResult) As SessionStartReply
            ' When this is called from the callback, the call has already completed and EndInvoke
            ' returns without waiting. Called earlier from another thread, it blocks that thread
            ' until the reply has been read.
            Dim results() As Object = MyBase.EndInvoke(asyncResult)
            Return CType(results(0), SessionStartReply)
        End Function

        ''' <summary>
        ''' The base class sends this string as the SOAPAction on every call of this method and does
        ''' not derive it from the method name. A change here alone therefore alters what the
        ''' service receives, while the method still compiles and runs as before.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/ShellFeatureSearch", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out)> _
        Public Function ShellFeatureSearch(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ShellFeatureSearchRequest As ShellFeatureSearchRequest) As <System.Xml.Serialization.XmlElementAttribute("ShellFeatureSearchReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> ShellFeatureSearchReply
            ' A fault from the service makes Invoke throw SoapException, so a fault never reaches
            ' the cast on the next line.
            Dim results() As Object = Me.Invoke("ShellFeatureSearch", New Object() {ShellFeatureSearchRequest})
            ' Invoke returns only after the whole reply has been read and deserialized. The object
            ' cast here is complete and no longer depends on the HTTP connection.
            Return CType(results(0), ShellFeatureSearchReply)
        End Function

        ''' <summary>
        ''' The callback may be Nothing. The caller then waits on the returned result's
        ''' AsyncWaitHandle or checks IsCompleted. EndShellFeatureSearch blocks anyway if the call
        ''' has not completed yet.
        ''' </summary>
        Public Function BeginShellFeatureSearch(ShellFeatureSearchRequest As ShellFeatureSearchRequest, callback As System.AsyncCallback, asyncState As Object) As System.IAsyncResult
            ' Faults from the service do not surface here. They are thrown when
            ' EndShellFeatureSearch is called with this result.
            Return Me.BeginInvoke("ShellFeatureSearch", New Object() {ShellFeatureSearchRequest}, callback, asyncState)
        End Function

        ''' <summary>
        ''' The callback given to BeginShellFeatureSearch may run on a worker thread other than the
        ''' one that started the call. UI code that calls this from the callback must move the reply
        ''' to the UI thread itself.
        ''' </summary>
        Public Function EndShellFeatureSearch(asyncResult As System.IAsyncResult) As ShellFeatureSearchReply
            ' A pending call cancelled with the base class Abort method completes with an
            ' exception that is rethrown here. Code that aborts calls must still call this method
            ' and expect it to throw.
            Dim results() As Object = MyBase.EndInvoke(asyncResult)
            Return CType(results(0), ShellFeatureSearchReply)
        End Function

        ''' <summary>
        ''' Worked example: the SOAPAction sent for this operation is the service namespace, a slash
        ''' and the operation name, "Eltelix.DorveTec.WebService.API.1/ShellGetAllTasks". The
        ''' request and reply elements use the same namespace without the operation suffix.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/ShellGetAllTasks", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)> _
        Public Function ShellGetAllTasks(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ShellGetAllTasksRequest As ShellGetAllTasksRequest) As <System.Xml.Serialization.XmlElementAttribute("ShellGetAllTasksReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> ShellGetAllTasksReply
            ' The action path, the Invoke and BeginInvoke names and the reply element name all
            ' spell ShellGetAllTasks. A change to one without the others breaks this operation
            ' only.
            Dim results() As Object = Me.Invoke("ShellGetAllTasks", New Object() {ShellGetAllTasksRequest})
            ' This method and BeginShellGetAllTasks read the same instance settings from the base
            ' class, such as Url, Timeout and credentials. Changing one of them on the proxy
            ' affects every later call of every operation on it.
            Return CType(results(0), ShellGetAllTasksReply)
        End Function

        Public Function BeginShellGetAllTasks(ShellGetAllTasksRequest As ShellGetAllTasksRequest, callback As System.AsyncCallback, asyncState As Object) As System.IAsyncResult
            ' BeginInvoke keeps a reference to the request object, and writing the request body
            ' can happen after this method has returned. The caller should leave the request
            ' unchanged until EndShellGetAllTasks has returned.
            Return Me.BeginInvoke("ShellGetAllTasks", New Object() {ShellGetAllTasksRequest}, callback, asyncState)
        End Function

        Public Function EndShellGetAllTasks(asyncResult As System.IAsyncResult) As ShellGetAllTasksReply
            ' The reply array comes from the same deserialization that the synchronous
            ' ShellGetAllTasks uses. For a result from BeginShellGetAllTasks, entry 0 is therefore
            ' a ShellGetAllTasksReply or Nothing.
            Dim results() As Object = MyBase.EndInvoke(asyncResult)
            Return CType(results(0), ShellGetAllTasksReply)
        End Function

        ''' <summary>
        ''' For this operation the body carries an element named ShellGetBrandOptionsRequest, after
        ''' the parameter, qualified with the service namespace. The reply is read from the
        ''' ShellGetBrandOptionsReply element in that same namespace.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/ShellGetBrandOptions", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out)> _
        Public Function ShellGetBrandOptions(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ShellGetBrandOptionsRequest As ShellGetBrandOptionsRequest) As <System.Xml.Serialization.XmlElementAttribute("ShellGetBrandOptionsReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> ShellGetBrandOptionsReply
            ' Same pattern as ShellGetAllTasks. ShellGetBrandOptions must match in the action, in
            ' both Invoke names and in the reply element.
            Dim results() As Object = Me.Invoke("ShellGetBrandOptions", New Object() {ShellGetBrandOptionsRequest})
            ' A SoapException thrown by Invoke carries the fault code and detail from the reply.
            ' This method does not catch it, so the exception reaches the caller unchanged.
            Return CType(results(0), ShellGetBrandOptionsReply)
        End Function

        Public Function BeginShellGetBrandOptions(ShellGetBrandOptionsRequest As ShellGetBrandOptionsRequest, callback As System.AsyncCallback, asyncState As Object) As System.IAsyncResult
            ' Other calls may be started on this proxy before EndShellGetBrandOptions runs. Each
            ' IAsyncResult tracks its own request, so the End methods can be called in any order,
            ' though they still share the one ResponseErrorHeaderValue member.
            Return Me.BeginInvoke("ShellGetBrandOptions", New Object() {ShellGetBrandOptionsRequest}, callback, asyncState)
        End Function

        Public Function EndShellGetBrandOptions(asyncResult As System.IAsyncResult) As ShellGetBrandOptionsReply
            Dim results() As Object = MyBase.EndInvoke(asyncResult)
            Return CType(results(0), ShellGetBrandOptionsReply)
        End Function

        ''' <summary>
        ''' Literal use means the body XML follows the XmlSerializer mapping of the request type
        ''' directly, with no SOAP encoding type attributes. The request class's own serialization
        ''' attributes decide which child elements are written.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/ShellGetNavigation", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out)> _
        Public Function ShellGetNavigation(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ShellGetNavigationRequest As ShellGetNavigationRequest) As <System.Xml.Serialization.XmlElementAttribute("ShellGetNavigationReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> ShellGetNavigationReply
            ' The method name, action suffix and Invoke string must stay identical for
            ' ShellGetNavigation.
            Dim results() As Object = Me.Invoke("ShellGetNavigation", New Object() {ShellGetNavigationRequest})
            ' Transport failures, such as an unreachable Url or an HTTP error status without a
            ' SOAP fault, leave Invoke as WebException rather than SoapException. A caller that
            ' catches only SoapException lets them through.
            Return CType(results(0), ShellGetNavigationReply)
        End Function

        Public Function BeginShellGetNavigation(ShellGetNavigationRequest As ShellGetNavigationRequest, callback As System.AsyncCallback, asyncState As Object) As System.IAsyncResult
            ' Each Begin call opens its own HTTP request. The platform's per-host connection limit
            ' can make many pending calls wait before they are sent, so a large burst of Begin
            ' calls does not all go out at once.
            Return Me.BeginInvoke("ShellGetNavigation", New Object() {ShellGetNavigationRequest}, callback, asyncState)
        End Function

        Public Function EndShellGetNavigation(asyncResult As System.IAsyncResult) As ShellGetNavigationReply
            Dim results() As Object = MyBase.EndInvoke(asyncResult)
            Return CType(results(0), ShellGetNavigationReply)
        End Function

        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/ShellGetQuickFindTasks", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)> _
        Public Function ShellGetQuickFindTasks(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ShellGetQuickFindTasksRequest As ShellGetQuickFindTasksRequest) As <System.Xml.Serialization.XmlElementAttribute("ShellGetQuickFindTasksReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> ShellGetQuickFindTasksReply
            ' ShellGetQuickFindTasks is spelled the same way in the action, the method name and
            ' both Invoke strings, and must stay that way.
            Dim results() As Object = Me.Invoke("ShellGetQuickFindTasks", New Object() {ShellGetQuickFindTasksRequest})
            ' When results(0) is a ShellGetQuickFindTasksReply, the cast only changes the static
            ' type. The caller gets the very object the deserializer built, not a copy.
            Return CType(results(0), ShellGetQuickFindTasksReply)
        End Function

        ''' <summary>
        ''' Overlapping calls, for example one per typed search term, each need their own End call.
        ''' They can complete in a different order from the Begin calls, so asyncState can carry the
        ''' term that each result belongs to, and a stale reply can be ignored.
        ''' </summary>
        Public Function BeginShellGetQuickFindTasks(ShellGetQuickFindTasksRequest As ShellGetQuickFindTasksRequest, callback As System.AsyncCallback, asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ShellGetQuickFindTasks", New Object() {ShellGetQuickFindTasksRequest}, callback, asyncState)
        End Function

        Public Function EndShellGetQuickFindTasks(asyncResult As System.IAsyncResult) As ShellGetQuickFindTasksReply
            Dim results() As Object = MyBase.EndInvoke(asyncResult)
            Return CType(results(0), ShellGetQuickFindTasksReply)
        End Function

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/ShellGetTask", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out)> _
        Public Function ShellGetTask(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ShellGetTaskRequest As ShellGetTaskRequest) As <System.Xml.Serialization.XmlElementAttribute("ShellGetTaskReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> ShellGetTaskReply
            ' ShellGetTask and ShellGetTaskStatus differ only by suffix. Copying one block to make
            ' another needs every name in it changed, or calls reach the wrong operation.
            Dim results() As Object = Me.Invoke("ShellGetTask", New Object() {ShellGetTaskRequest})
            ' Only a ShellGetTaskReply reaches this cast. Invoke picks the reply element from this
            ' method's own return attribute, so a ShellGetTaskStatusReply is never produced by
            ' this call.
            Return CType(results(0), ShellGetTaskReply)
        End Function

        Public Function BeginShellGetTask(ShellGetTaskRequest As ShellGetTaskRequest, callback As System.AsyncCallback, asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ShellGetTask", New Object() {ShellGetTaskRequest}, callback, asyncState)
        End Function

        Public Function EndShellGetTask(asyncResult As System.IAsyncResult) As ShellGetTaskReply
            Dim results() As Object = MyBase.EndInvoke(asyncResult)
            Return CType(results(0), ShellGetTaskReply)
        End Function

        ''' <summary>
        ''' ShellGetTaskStatus follows the same pattern: the action suffix, the Invoke string, the
        ''' BeginInvoke string and the reply element all read ShellGetTaskStatus.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/ShellGetTaskStatus", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out)> _
        Public Function ShellGetTaskStatus(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ShellGetTaskStatusRequest As ShellGetTaskStatusRequest) As <System.Xml.Serialization.XmlElementAttribute("ShellGetTaskStatusReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> ShellGetTaskStatusReply
            ' Polling a status by calling this in a loop makes one blocking HTTP round trip per
            ' call, and each round trip is bounded separately by the base class Timeout.
            Dim results() As Object = Me.Invoke("ShellGetTaskStatus", New Object() {ShellGetTaskStatusRequest})
            Return CType(results(0), ShellGetTaskStatusReply)
        End Function

        Public Function BeginShellGetTaskStatus(ShellGetTaskStatusRequest As ShellGetTaskStatusRequest, callback As System.AsyncCallback, asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ShellGetTaskStatus", New Object() {ShellGetTaskStatusRequest}, callback, asyncState)
        End Function

        Public Function EndShellGetTaskStatus(asyncResult As System.IAsyncResult) As ShellGetTaskStatusReply
            ' Header handling runs while EndInvoke reads the reply. By the time this method
            ' returns, ResponseErrorHeaderValue reflects this reply, until another call on the
            ' instance completes.
            Dim results() As Object = MyBase.EndInvoke(asyncResult)
            Return CType(results(0), ShellGetTaskStatusReply)
        End Function

        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/ShellGetTaskWizard", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)> _
        Public Function ShellGetTaskWizard(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ShellGetTaskWizardRequest As ShellGetTaskWizardRequest) As <System.Xml.Serialization.XmlElementAttribute("ShellGetTaskWizardReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> ShellGetTaskWizardReply
            ' ShellGetTaskWizard follows the same naming rule: the action, method and Invoke names
            ' must agree.
            Dim results() As Object = Me.Invoke("ShellGetTaskWizard", New Object() {ShellGetTaskWizardRequest})
            Return CType(results(0), ShellGetTaskWizardReply)
        End Function

        Public Function BeginShellGetTaskWizard(ShellGetTaskWizardRequest As ShellGetTaskWizardRequest, callback As System.AsyncCallback, asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ShellGetTaskWizard", New Object() {ShellGetTaskWizardRequest}, callback, asyncState)
        End Function

        ''' <summary>
        ''' Called before the wizard call has completed, this blocks the calling thread until the
        ''' reply arrives. On a UI thread, the interface stops responding for that time.
        ''' </summary>
        Public Function EndShellGetTaskWizard(asyncResult As System.IAsyncResult) As ShellGetTaskWizardReply
            Dim results() As Object = MyBase.EndInvoke(asyncResult)
            Return CType(results(0), ShellGetTaskWizardReply)
        End Function

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/ShellGetUIWidget", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out)> _
        Public Function ShellGetUIWidget(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ShellGetUIWidgetRequest As ShellGetUIWidgetRequest) As <System.Xml.Serialization.XmlElementAttribute("ShellGetUIWidgetReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> ShellGetUIWidgetReply
            ' ShellGetUIWidget and ShellGetUserAvailableUIWidgets are separate operations with
            ' separate request and reply types. Do not mix their End methods.
            Dim results() As Object = Me.Invoke("ShellGetUIWidget", New Object() {ShellGetUIWidgetRequest})
            Return CType(results(0), ShellGetUIWidgetReply)
        End Function

        Public Function BeginShellGetUIWidget(ShellGetUIWidgetRequest As ShellGetUIWidgetRequest, callback As System.AsyncCallback, asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ShellGetUIWidget", New Object() {ShellGetUIWidgetRequest}, callback, asyncState)
        End Function

        Public Function EndShellGetUIWidget(asyncResult As System.IAsyncResult) As ShellGetUIWidgetReply
            ' A result from BeginShellGetUserAvailableUIWidgets passes EndInvoke and then fails
            ' the cast here. The call has then completed, and its reply never reaches the caller.
            Dim results() As Object = MyBase.EndInvoke(asyncResult)
            Return CType(results(0), ShellGetUIWidgetReply)
        End Function

        ''' <summary>
        ''' ShellGetUserAvailableUIWidgets sends its request as an element named after the
        ''' parameter, ShellGetUserAvailableUIWidgetsRequest. The parameter and the type share that
        ''' name, so renaming only the type leaves the XML unchanged.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/ShellGetUserAvailableUIWidgets", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out)> _
        Public Function ShellGetUserAvailableUIWidgets(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ShellGetUserAvailableUIWidgetsRequest As ShellGetUserAvailableUIWidgetsRequest) As <System.Xml.Serialization.XmlElementAttribute("ShellGetUserAvailableUIWidgetsReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> ShellGetUserAvailableUIWidgetsReply
            ' No retry is made here or in any method of this class. A failed Invoke throws once,
            ' and the caller decides whether to call again with the same request.
            Dim results() As Object = Me.Invoke("ShellGetUserAvailableUIWidgets", New Object() {ShellGetUserAvailableUIWidgetsRequest})
            Return CType(results(0), ShellGetUserAvailableUIWidgetsReply)
        End Function

        Public Function BeginShellGetUserAvailableUIWidgets(ShellGetUserAvailableUIWidgetsRequest As ShellGetUserAvailableUIWidgetsRequest, callback As System.AsyncCallback, asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ShellGetUserAvailableUIWidgets", New Object() {ShellGetUserAvailableUIWidgetsRequest}, callback, asyncState)
        End Function

        Public Function EndShellGetUserAvailableUIWidgets(asyncResult As System.IAsyncResult) As ShellGetUserAvailableUIWidgetsReply
            Dim results() As Object = MyBase.EndInvoke(asyncResult)
            Return CType(results(0), ShellGetUserAvailableUIWidgetsReply)
        End Function

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/SmartFieldInformation", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out)> _
        Public Function SmartFieldInformation(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> SmartFieldInformationRequest As SmartFieldInformationRequest) As <System.Xml.Serialization.XmlElementAttribute("SmartFieldInformationReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> SmartFieldInformationReply
            ' The SmartField operations share a prefix. Each block's names must still match its
            ' own action string.
            Dim results() As Object = Me.Invoke("SmartFieldInformation", New Object() {SmartFieldInformationRequest})
            Return CType(results(0), SmartFieldInformationReply)
        End Function

        Public Function BeginSmartFieldInformation(SmartFieldInformationRequest As SmartFieldInformationRequest, callback As System.AsyncCallback, asyncState As Object) As System.IAsyncResult
            ' This call and BeginSmartFieldList may be pending at the same time on one proxy. Each
            ' reply is matched to its call through the IAsyncResult its Begin method returned, not
            ' by the order in which they complete.
            Return Me.BeginInvoke("SmartFieldInformation", New Object() {SmartFieldInformationRequest}, callback, asyncState)
        End Function

        Public Function EndSmartFieldInformation(asyncResult As System.IAsyncResult) As SmartFieldInformationReply
            Dim results() As Object = MyBase.EndInvoke(asyncResult)
            Return CType(results(0), SmartFieldInformationReply)
        End Function

        ''' <summary>
        ''' SmartFieldList follows the same pattern: the action suffix, the Invoke string, the
        ''' BeginInvoke string and the reply element all read SmartFieldList.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/SmartFieldList", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out)> _
        Public Function SmartFieldList(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> SmartFieldListRequest As SmartFieldListRequest) As <System.Xml.Serialization.XmlElementAttribute("SmartFieldListReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> SmartFieldListReply
            Dim results() As Object = Me.Invoke("SmartFieldList", New Object() {SmartFieldListRequest})
            Return CType(results(0), SmartFieldListReply)
        End Function

        Public Function BeginSmartFieldList(SmartFieldListRequest As SmartFieldListRequest, callback As System.AsyncCallback, asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SmartFieldList", New Object() {SmartFieldListRequest}, callback, asyncState)
        End Function

        Public Function EndSmartFieldList(asyncResult As System.IAsyncResult) As SmartFieldListReply
            Dim results() As Object = MyBase.EndInvoke(asyncResult)
            Return CType(results(0), SmartFieldListReply)
        End Function

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/SmartFieldParametersLoad", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out)> _
        Public Function SmartFieldParametersLoad(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> SmartFieldParametersLoadRequest As SmartFieldParametersLoadRequest) As <System.Xml.Serialization.XmlElementAttribute("SmartFieldParametersLoadReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> SmartFieldParametersLoadReply
            ' The request type, parameter name and Invoke string all carry
            ' SmartFieldParametersLoad. The parameter name sets the element name sent.
            Dim results() As Object = Me.Invoke("SmartFieldParametersLoad", New Object() {SmartFieldParametersLoadRequest})
            Return CType(results(0), SmartFieldParametersLoadReply)
        End Function

        Public Function BeginSmartFieldParametersLoad(SmartFieldParametersLoadRequest As SmartFieldParametersLoadRequest, callback As System.AsyncCallback, asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SmartFieldParametersLoad", New Object() {SmartFieldParametersLoadRequest}, callback, asyncState)
        End Function

        Public Function EndSmartFieldParametersLoad(asyncResult As System.IAsyncResult) As SmartFieldParametersLoadReply
            Dim results() As Object = MyBase.EndInvoke(asyncResult)
            Return CType(results(0), SmartFieldParametersLoadReply)
        End Function

        ''' <summary>
        ''' The reply of this operation is a SmartFieldSupportsWebUIReply object, not a Boolean.
        ''' Callers read the answer from its members after this method returns.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/SmartFieldSupportsWebUI", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out)> _
        Public Function SmartFieldSupportsWebUI(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> SmartFieldSupportsWebUIRequest As SmartFieldSupportsWebUIRequest) As <System.Xml.Serialization.XmlElementAttribute("SmartFieldSupportsWebUIReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> SmartFieldSupportsWebUIReply
            Dim results() As Object = Me.Invoke("SmartFieldSupportsWebUI", New Object() {SmartFieldSupportsWebUIRequest})
            Return CType(results(0), SmartFieldSupportsWebUIReply)
        End Function

        Public Function BeginSmartFieldSupportsWebUI(SmartFieldSupportsWebUIRequest As SmartFieldSupportsWebUIRequest, callback As System.AsyncCallback, asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SmartFieldSupportsWebUI", New Object() {SmartFieldSupportsWebUIRequest}, callback, asyncState)
        End Function

        ''' <summary>
        ''' Like every typed End method here, this casts without checking the type first. A result
        ''' from another operation's Begin method therefore fails with InvalidCastException only
        ''' after EndInvoke has completed that call.
        ''' </summary>
        Public Function EndSmartFieldSupportsWebUI(asyncResult As System.IAsyncResult) As SmartFieldSupportsWebUIReply
            Dim results() As Object = MyBase.EndInvoke(asyncResult)
            Return CType(results(0), SmartFieldSupportsWebUIReply)
        End Function

        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/SmartQueryGetList", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)> _
        Public Function SmartQueryGetList(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> SmartQueryGetListRequest As SmartQueryGetListRequest) As <System.Xml.Serialization.XmlElementAttribute("SmartQueryGetListReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> SmartQueryGetListReply
            ' SmartQueryGetList keeps the same Bare and literal layout as the others, so the
            ' request element is named after the parameter and placed in the service namespace.
            Dim results() As Object = Me.Invoke("SmartQueryGetList", New Object() {SmartQueryGetListRequest})
            ' Renaming this method breaks the lookup by the Invoke string. The reply element name,
            ' set explicitly in the return attribute, stays the same, so the strings have to be
            ' updated by hand.
            Return CType(results(0), SmartQueryGetListReply)
        End Function

        Public Function BeginSmartQueryGetList(SmartQueryGetListRequest As SmartQueryGetListRequest, callback As System.AsyncCallback, asyncState As Object) As System.IAsyncResult
            ' Every Begin method in this class has the same form: the synchronous method's name, a
            ' one-element array holding the request, the callback, and the state object.
            Return Me.BeginInvoke("SmartQueryGetList", New Object() {SmartQueryGetListRequest}, callback, asyncState)
        End Function

        Public Function EndSmartQueryGetList(asyncResult As System.IAsyncResult) As SmartQueryGetListReply
            Dim results() As Object = MyBase.EndInvoke(asyncResult)
            ' This returns the same type as the synchronous SmartQueryGetList. Code can switch
            ' between the blocking and the asynchronous form without changing how it reads the
            ' reply.
            Return CType(results(0), SmartQueryGetListReply)
        End Function

    End Class
End Namespace

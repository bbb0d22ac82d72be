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
        ''' Starts the call and returns at once without waiting for the reply. The callback runs
        ''' when the reply arrives, usually not on the caller's thread. This Begin/End pair carries
        ''' no SOAP attributes of its own. The string passed to BeginInvoke is looked up as a method
        ''' of this class, and that method's SoapDocumentMethod and SoapHeader attributes decide the
        ''' action, the element names and the headers.
        ''' </summary>
        Public Function BeginMergeTaskGetMetaData(ByVal MergeTaskGetMetaDataRequest As MergeTaskGetMetaDataRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The request is the only element of the argument array. With Bare parameter style it
            ' becomes the whole SOAP body, so exactly one argument is expected.
            Return Me.BeginInvoke("MergeTaskGetMetaData", New Object() {MergeTaskGetMetaDataRequest}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Give this only the IAsyncResult returned by BeginMergeTaskGetMetaData, and call it once
        ''' for each Begin. EndInvoke waits until the reply has arrived and rethrows any failure of
        ''' the call, including a SoapException for a SOAP fault. Errors therefore surface here, not
        ''' in the callback.
        ''' </summary>
        Public Function EndMergeTaskGetMetaData(ByVal asyncResult As System.IAsyncResult) As MergeTaskGetMetaDataReply
            ' Invoke and EndInvoke return the return value first, then any ByRef parameters in
            ' order. These operations have no ByRef parameters, so only element 0 matters.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The cast assumes the reply element was deserialized into MergeTaskGetMetaDataReply.
            Return CType(results(0),MergeTaskGetMetaDataReply)
        End Function
        
        ''' <summary>
        ''' The action string is sent as the SOAPAction header. Like the Namespace values on the
        ''' parameter and return, it must match the server's definition exactly, or the server will
        ''' not recognise the request. Literal use with Bare style serializes the request object
        ''' directly as the body element. That element is named after the parameter and placed in
        ''' the "Eltelix.DorveTec.WebService.API.1" namespace by its XmlElement attribute. The reply
        ''' is read from the element named in the return value's XmlElement attribute.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/NotificationGetByRecordType", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function NotificationGetByRecordType(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal NotificationGetByRecordTypeRequest As NotificationGetByRecordTypeRequest) As <System.Xml.Serialization.XmlElementAttribute("NotificationGetByRecordTypeReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> NotificationGetByRecordTypeReply
            ' Blocks the calling thread until the reply arrives or the proxy's Timeout elapses.
            ' The string must equal this method's name, because Invoke looks the method up by name
            ' to read its attributes; renaming one without the other makes the call fail. A SOAP
            ' fault arrives as a thrown SoapException, not as a reply object.
            Dim results() As Object = Me.Invoke("NotificationGetByRecordType", New Object() {NotificationGetByRecordTypeRequest})
            ' Element 0 holds the reply element named in the return attribute. Because CType on a
            ' reference type lets Nothing through, an empty reply slot makes this method return
            ' Nothing rather than throw, so test the reply before using it. The out SoapHeader is
            ' written to this instance's ResponseErrorHeaderValue member while Invoke reads the
            ' response. Read that member right after this call returns, before another call on the
            ' same proxy can replace it.
            Return CType(results(0),NotificationGetByRecordTypeReply)
        End Function
        
        ''' <summary>
        ''' The asynchronous form of NotificationGetByRecordType. It uses that method's attributes,
        ''' so any edit to them changes both forms.
        ''' </summary>
        Public Function BeginNotificationGetByRecordType(ByVal NotificationGetByRecordTypeRequest As NotificationGetByRecordTypeRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Nothing is checked here, so the request reaches the serializer exactly as given. The
            ' asyncState object comes back unchanged as AsyncState on the returned IAsyncResult
            ' and in the callback. One shared callback can use it to tell several pending calls
            ' apart.
            Return Me.BeginInvoke("NotificationGetByRecordType", New Object() {NotificationGetByRecordTypeRequest}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Pair this only with the IAsyncResult from BeginNotificationGetByRecordType. A result
        ''' from another operation's Begin holds a different reply type, and the cast below would
        ''' not hold.
        ''' </summary>
        Public Function EndNotificationGetByRecordType(ByVal asyncResult As System.IAsyncResult) As NotificationGetByRecordTypeReply
            ' If the call has not finished yet, EndInvoke blocks this thread until it does.
            ' Calling End straight after Begin therefore behaves like the blocking
            ' NotificationGetByRecordType.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The ResponseErrorHeaderValue out header is also filled on this path. Read it after
            ' this End returns, not earlier in the callback.
            Return CType(results(0),NotificationGetByRecordTypeReply)
        End Function
        
        ''' <summary>
        ''' Across these methods the SoapDocumentMethod and SoapHeader attributes appear in either
        ''' order. Attribute order has no effect, so this method is bound the same way as the one
        ''' above.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/NotificationListForRecord", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out)>  _
        Public Function NotificationListForRecord(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal NotificationListForRecordRequest As NotificationListForRecordRequest) As <System.Xml.Serialization.XmlElementAttribute("NotificationListForRecordReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> NotificationListForRecordReply
            ' This is a blocking call bound by the attributes just above. It sends the SOAPAction
            ' Eltelix.DorveTec.WebService.API.1/NotificationListForRecord and expects a
            ' NotificationListForRecordReply element in that namespace back.
            Dim results() As Object = Me.Invoke("NotificationListForRecord", New Object() {NotificationListForRecordRequest})
            ' The cast succeeds only when the serializer produced a
            ' NotificationListForRecordReply, the type fixed by the return attribute. Nothing
            ' passes through as Nothing.
            Return CType(results(0),NotificationListForRecordReply)
        End Function
        
        ''' <summary>
        ''' The callback may be Nothing. Completion can then be detected by polling IsCompleted, by
        ''' waiting on AsyncWaitHandle, or simply by calling EndNotificationListForRecord, which
        ''' blocks until the reply is in.
        ''' </summary>
        Public Function BeginNotificationListForRecord(ByVal NotificationListForRecordRequest As NotificationListForRecordRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The name string selects the SOAP binding, not this method's own name. It points
            ' BeginInvoke at NotificationListForRecord's attributes, so both must be renamed
            ' together.
            Return Me.BeginInvoke("NotificationListForRecord", New Object() {NotificationListForRecordRequest}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Call End even when the reply is not needed. It is where a fault or transport error is
        ''' rethrown, and without it such failures go unseen.
        ''' </summary>
        Public Function EndNotificationListForRecord(ByVal asyncResult As System.IAsyncResult) As NotificationListForRecordReply
            ' When End is called from inside the callback, the call has already completed, so
            ' EndInvoke returns at once without blocking.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Element 0 is the only slot read because Bare style carries one body element in each
            ' direction and these operations have no ByRef parameters.
            Return CType(results(0),NotificationListForRecordReply)
        End Function
        
        ''' <summary>
        ''' These attributes bind PageDefinitionGetListByRecordType and, through the name string,
        ''' its Begin/End pair. For a request r, the body is one
        ''' PageDefinitionGetListByRecordTypeRequest element in namespace
        ''' Eltelix.DorveTec.WebService.API.1 holding r's serialized members. The reply must be a
        ''' PageDefinitionGetListByRecordTypeReply element in the same namespace.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/PageDefinitionGetListByRecordType", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out)>  _
        Public Function PageDefinitionGetListByRecordType(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal PageDefinitionGetListByRecordTypeRequest As PageDefinitionGetListByRecordTypeRequest) As <System.Xml.Serialization.XmlElementAttribute("PageDefinitionGetListByRecordTypeReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> PageDefinitionGetListByRecordTypeReply
            ' Nothing here catches exceptions, so they reach the caller unchanged. Transport
            ' failures arrive as WebException and SOAP faults as SoapException.
            Dim results() As Object = Me.Invoke("PageDefinitionGetListByRecordType", New Object() {PageDefinitionGetListByRecordTypeRequest})
            ' A Nothing reply slot yields Nothing, not an exception, so the caller has to tell an
            ' empty reply from a missing one.
            Return CType(results(0),PageDefinitionGetListByRecordTypeReply)
        End Function
        
        ''' <summary>
        ''' The returned IAsyncResult is the only handle to this pending call. Keep it until
        ''' EndPageDefinitionGetListByRecordType has been called with it.
        ''' </summary>
        Public Function BeginPageDefinitionGetListByRecordType(ByVal PageDefinitionGetListByRecordTypeRequest As PageDefinitionGetListByRecordTypeRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' If several calls run at once on one proxy instance, they share the single
            ' ResponseErrorHeaderValue member. Its value after End may then come from a different
            ' call.
            Return Me.BeginInvoke("PageDefinitionGetListByRecordType", New Object() {PageDefinitionGetListByRecordTypeRequest}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Pass only the IAsyncResult from BeginPageDefinitionGetListByRecordType. The reply inside
        ''' is cast to PageDefinitionGetListByRecordTypeReply.
        ''' </summary>
        Public Function EndPageDefinitionGetListByRecordType(ByVal asyncResult As System.IAsyncResult) As PageDefinitionGetListByRecordTypeReply
            ' Any failure recorded while the call ran in the background is thrown from this line,
            ' on the thread that calls End.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The reply type here must stay the same as the return type of
            ' PageDefinitionGetListByRecordType, because both forms share that method's XmlElement
            ' attribute.
            Return CType(results(0),PageDefinitionGetListByRecordTypeReply)
        End Function
        
        ''' <summary>
        ''' The action string is sent as the SOAPAction HTTP header, in double quotes, for example
        ''' "Eltelix.DorveTec.WebService.API.1/PageDefinitionGetMetaData". Editing either attribute
        ''' changes the blocking call and the Begin/End pair below alike.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/PageDefinitionGetMetaData", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function PageDefinitionGetMetaData(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal PageDefinitionGetMetaDataRequest As PageDefinitionGetMetaDataRequest) As <System.Xml.Serialization.XmlElementAttribute("PageDefinitionGetMetaDataReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> PageDefinitionGetMetaDataReply
            ' The proxy's Timeout is in milliseconds. With the framework default of 100000, this
            ' line can block for up to 100 seconds before a WebException is thrown.
            Dim results() As Object = Me.Invoke("PageDefinitionGetMetaData", New Object() {PageDefinitionGetMetaDataRequest})
            ' If the server answers with an element of another name, deserialization fails inside
            ' Invoke and this cast is never reached.
            Return CType(results(0),PageDefinitionGetMetaDataReply)
        End Function
        
        ''' <summary>
        ''' Begin returns once the call has been started. Errors in building or sending the request
        ''' may show up only when EndPageDefinitionGetMetaData is called.
        ''' </summary>
        Public Function BeginPageDefinitionGetMetaData(ByVal PageDefinitionGetMetaDataRequest As PageDefinitionGetMetaDataRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The request array is built afresh for each call. The same request object can be
            ' passed to several calls, because this code never changes it.
            Return Me.BeginInvoke("PageDefinitionGetMetaData", New Object() {PageDefinitionGetMetaDataRequest}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Call End exactly once for each Begin, with the IAsyncResult from
        ''' BeginPageDefinitionGetMetaData.
        ''' </summary>
        Public Function EndPageDefinitionGetMetaData(ByVal asyncResult As System.IAsyncResult) As PageDefinitionGetMetaDataReply
            ' This blocks only while the reply is still outstanding. After the callback has fired,
            ' it returns immediately.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Returns Nothing when the reply slot is empty, just like the blocking form.
            Return CType(results(0),PageDefinitionGetMetaDataReply)
        End Function
        
        ''' <summary>
        ''' These attributes bind QueryViewGetLookUpValues. The request is sent as a
        ''' QueryViewGetLookUpValuesRequest element, and the ResponseErrorHeaderValue header is read
        ''' back from the reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/QueryViewGetLookUpValues", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function QueryViewGetLookUpValues(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal QueryViewGetLookUpValuesRequest As QueryViewGetLookUpValuesRequest) As <System.Xml.Serialization.XmlElementAttribute("QueryViewGetLookUpValuesReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> QueryViewGetLookUpValuesReply
            ' Invoke serializes the request, posts it to the proxy's Url, and waits for the reply
            ' on this thread. The SOAPAction is taken from the attribute above, not built from
            ' this string.
            Dim results() As Object = Me.Invoke("QueryViewGetLookUpValues", New Object() {QueryViewGetLookUpValuesRequest})
            ' Only the reply element itself comes back here. Out headers travel separately,
            ' through the ResponseErrorHeaderValue member.
            Return CType(results(0),QueryViewGetLookUpValuesReply)
        End Function
        
        ''' <summary>
        ''' The callback receives the same IAsyncResult that this method returns. Either reference
        ''' can be passed to EndQueryViewGetLookUpValues.
        ''' </summary>
        Public Function BeginQueryViewGetLookUpValues(ByVal QueryViewGetLookUpValuesRequest As QueryViewGetLookUpValuesRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The name string must match QueryViewGetLookUpValues exactly. A wrong string leaves
            ' BeginInvoke with no method to read attributes from, and the call fails.
            Return Me.BeginInvoke("QueryViewGetLookUpValues", New Object() {QueryViewGetLookUpValuesRequest}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' This pairs only with BeginQueryViewGetLookUpValues. A result from another operation's
        ''' Begin holds a different reply type.
        ''' </summary>
        Public Function EndQueryViewGetLookUpValues(ByVal asyncResult As System.IAsyncResult) As QueryViewGetLookUpValuesReply
            ' A SoapException thrown here carries the fault the server returned, so inspect it
            ' here rather than expecting a reply object.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' As in the blocking form, a Nothing reply passes the cast and is returned as Nothing.
            Return CType(results(0),QueryViewGetLookUpValuesReply)
        End Function
        
        ''' <summary>
        ''' These attributes bind QueryViewGetMetaData. The reply must be a
        ''' QueryViewGetMetaDataReply element in namespace Eltelix.DorveTec.WebService.API.1. An
        ''' element in another namespace is not recognized as the reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/QueryViewGetMetaData", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out)>  _
        Public Function QueryViewGetMetaData(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal QueryViewGetMetaDataRequest As QueryViewGetMetaDataRequest) As <System.Xml.Serialization.XmlElementAttribute("QueryViewGetMetaDataReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> QueryViewGetMetaDataReply
            ' This is a synchronous round trip. The calling thread does nothing else until the
            ' reply arrives, a fault is thrown, or Timeout elapses.
            Dim results() As Object = Me.Invoke("QueryViewGetMetaData", New Object() {QueryViewGetMetaDataRequest})
            ' Element 0 is the deserialized QueryViewGetMetaDataReply. The array has no further
            ' entries to read, because there are no ByRef parameters.
            Return CType(results(0),QueryViewGetMetaDataReply)
        End Function
        
        ''' <summary>
        ''' Begin and End can run on different threads. Only the IAsyncResult needs to be passed
        ''' between them.
        ''' </summary>
        Public Function BeginQueryViewGetMetaData(ByVal QueryViewGetMetaDataRequest As QueryViewGetMetaDataRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' BeginInvoke uses QueryViewGetMetaData's attributes, so this form sends the same
            ' action, body and header as the blocking call.
            Return Me.BeginInvoke("QueryViewGetMetaData", New Object() {QueryViewGetMetaDataRequest}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Use the IAsyncResult from BeginQueryViewGetMetaData only. Once End has returned, the
        ''' result has served its purpose.
        ''' </summary>
        Public Function EndQueryViewGetMetaData(ByVal asyncResult As System.IAsyncResult) As QueryViewGetMetaDataReply
            ' Waits for completion if needed, then rethrows any failure of the call.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The cast assumes the reply was deserialized as QueryViewGetMetaDataReply, which the
            ' return attribute of QueryViewGetMetaData decides.
            Return CType(results(0),QueryViewGetMetaDataReply)
        End Function
        
        ''' <summary>
        ''' These attributes bind QueryViewGetRootList. For a request r, the body is a single
        ''' QueryViewGetRootListRequest element, and the reply is read from
        ''' QueryViewGetRootListReply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/QueryViewGetRootList", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out)>  _
        Public Function QueryViewGetRootList(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal QueryViewGetRootListRequest As QueryViewGetRootListRequest) As <System.Xml.Serialization.XmlElementAttribute("QueryViewGetRootListReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> QueryViewGetRootListReply
            ' Errors are not turned into return values. A fault throws SoapException, and a
            ' network failure or timeout throws WebException.
            Dim results() As Object = Me.Invoke("QueryViewGetRootList", New Object() {QueryViewGetRootListRequest})
            ' Callers get Nothing back only when the reply slot itself is empty. Otherwise they
            ' get a typed QueryViewGetRootListReply.
            Return CType(results(0),QueryViewGetRootListReply)
        End Function
        
        ''' <summary>
        ''' The call is started and control returns at once. The callback usually runs on a thread
        ''' other than the caller's.
        ''' </summary>
        Public Function BeginQueryViewGetRootList(ByVal QueryViewGetRootListRequest As QueryViewGetRootListRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Renaming QueryViewGetRootList without changing this string breaks only the
            ' asynchronous form, which would then fail when the call starts.
            Return Me.BeginInvoke("QueryViewGetRootList", New Object() {QueryViewGetRootListRequest}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Call this once for the IAsyncResult from BeginQueryViewGetRootList, even if the reply is
        ''' ignored, so that errors are seen.
        ''' </summary>
        Public Function EndQueryViewGetRootList(ByVal asyncResult As System.IAsyncResult) As QueryViewGetRootListReply
            ' When called before completion, this blocks. Calling it right after Begin gives the
            ' same timing as the blocking QueryViewGetRootList.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Returns the typed reply. The ResponseErrorHeaderValue member has been set by the
            ' time this returns.
            Return CType(results(0),QueryViewGetRootListReply)
        End Function
        
        ''' <summary>
        ''' These attributes bind QueryViewGetTree. They are listed with the header first, which has
        ''' no effect on the binding. The action Eltelix.DorveTec.WebService.API.1/QueryViewGetTree
        ''' must match the server's exactly.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/QueryViewGetTree", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function QueryViewGetTree(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal QueryViewGetTreeRequest As QueryViewGetTreeRequest) As <System.Xml.Serialization.XmlElementAttribute("QueryViewGetTreeReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> QueryViewGetTreeReply
            ' Blocks until the QueryViewGetTreeReply arrives. With the framework's default Timeout
            ' of 100000 milliseconds, that means at most 100 seconds.
            Dim results() As Object = Me.Invoke("QueryViewGetTree", New Object() {QueryViewGetTreeRequest})
            ' The reply can be Nothing if the slot is empty. Callers that walk the reply must
            ' check it first.
            Return CType(results(0),QueryViewGetTreeReply)
        End Function
        
        ''' <summary>
        ''' Passing a non-Nothing asyncState lets the callback know which tree request finished,
        ''' without keeping a separate map.
        ''' </summary>
        Public Function BeginQueryViewGetTree(ByVal QueryViewGetTreeRequest As QueryViewGetTreeRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The attributes of QueryViewGetTree, named by this string, decide what is sent.
            Return Me.BeginInvoke("QueryViewGetTree", New Object() {QueryViewGetTreeRequest}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Pass the IAsyncResult from BeginQueryViewGetTree only. A result from
        ''' BeginQueryViewGetTreeNode holds a QueryViewGetTreeNodeReply, which this cast expects to
        ''' be a QueryViewGetTreeReply.
        ''' </summary>
        Public Function EndQueryViewGetTree(ByVal asyncResult As System.IAsyncResult) As QueryViewGetTreeReply
            ' Rethrows a fault or transport error from the background call here, on the calling
            ' thread.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Returns the typed reply, or Nothing if the slot was empty.
            Return CType(results(0),QueryViewGetTreeReply)
        End Function
        
        ''' <summary>
        ''' These attributes bind QueryViewGetTreeNode, with its own action and element names in the
        ''' shared namespace. It is a separate operation from QueryViewGetTree, with separate
        ''' request and reply types.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/QueryViewGetTreeNode", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out)>  _
        Public Function QueryViewGetTreeNode(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal QueryViewGetTreeNodeRequest As QueryViewGetTreeNodeRequest) As <System.Xml.Serialization.XmlElementAttribute("QueryViewGetTreeNodeReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> QueryViewGetTreeNodeReply
            ' A blocking round trip. No exception is caught here, so a SoapException or
            ' WebException reaches the caller as thrown.
            Dim results() As Object = Me.Invoke("QueryViewGetTreeNode", New Object() {QueryViewGetTreeNodeRequest})
            ' A QueryViewGetTreeNodeReply, or Nothing if the reply slot was empty.
            Return CType(results(0),QueryViewGetTreeNodeReply)
        End Function
        
        ''' <summary>
        ''' The returned IAsyncResult exposes AsyncWaitHandle, so a caller can wait on several
        ''' pending node requests together before calling each End.
        ''' </summary>
        Public Function BeginQueryViewGetTreeNode(ByVal QueryViewGetTreeNodeRequest As QueryViewGetTreeNodeRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The string names QueryViewGetTreeNode, whose attributes decide the SOAPAction, the
            ' body element and the out header.
            Return Me.BeginInvoke("QueryViewGetTreeNode", New Object() {QueryViewGetTreeNodeRequest}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Use only with BeginQueryViewGetTreeNode's result, and call it once.
        ''' </summary>
        Public Function EndQueryViewGetTreeNode(ByVal asyncResult As System.IAsyncResult) As QueryViewGetTreeNodeReply
            ' Completes or waits for the call, and surfaces any error raised while it ran.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same cast and Nothing behaviour as the blocking QueryViewGetTreeNode.
            Return CType(results(0),QueryViewGetTreeNodeReply)
        End Function
        
        ''' <summary>
        ''' These attributes bind RecordOperationGetMetaData. The request goes out as a
        ''' RecordOperationGetMetaDataRequest element, and the reply is read from
        ''' RecordOperationGetMetaDataReply in the same namespace.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/RecordOperationGetMetaData", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function RecordOperationGetMetaData(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal RecordOperationGetMetaDataRequest As RecordOperationGetMetaDataRequest) As <System.Xml.Serialization.XmlElementAttribute("RecordOperationGetMetaDataReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> RecordOperationGetMetaDataReply
            ' Sends the request and waits for the reply on this thread. The out header lands on
            ' this instance's ResponseErrorHeaderValue member.
            Dim results() As Object = Me.Invoke("RecordOperationGetMetaData", New Object() {RecordOperationGetMetaDataRequest})
            ' Element 0 is cast to the declared reply type. Nothing passes through unchanged.
            Return CType(results(0),RecordOperationGetMetaDataReply)
        End Function
        
        ''' <summary>
        ''' Start the call and return immediately. The callback, if given, fires once the reply or
        ''' an error is available.
        ''' </summary>
        Public Function BeginRecordOperationGetMetaData(ByVal RecordOperationGetMetaDataRequest As RecordOperationGetMetaDataRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' This string must stay equal to RecordOperationGetMetaData for the binding lookup to
            ' succeed.
            Return Me.BeginInvoke("RecordOperationGetMetaData", New Object() {RecordOperationGetMetaDataRequest}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Give this only the IAsyncResult from BeginRecordOperationGetMetaData.
        ''' </summary>
        Public Function EndRecordOperationGetMetaData(ByVal asyncResult As System.IAsyncResult) As RecordOperationGetMetaDataReply
            ' Blocks until completion if needed, then rethrows any failure.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The typed reply, or Nothing.
            Return CType(results(0),RecordOperationGetMetaDataReply)
        End Function
        
        ''' <summary>
        ''' These attributes bind RecordOperationGetPrompt. Its request and reply element names
        ''' follow the same pattern as the other operations: the parameter name, and the name given
        ''' in the return attribute.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/RecordOperationGetPrompt", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function RecordOperationGetPrompt(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal RecordOperationGetPromptRequest As RecordOperationGetPromptRequest) As <System.Xml.Serialization.XmlElementAttribute("RecordOperationGetPromptReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> RecordOperationGetPromptReply
            ' This is a blocking call. An error comes back as an exception and never as a partly
            ' filled reply.
            Dim results() As Object = Me.Invoke("RecordOperationGetPrompt", New Object() {RecordOperationGetPromptRequest})
            ' The cast relies on the return attribute naming RecordOperationGetPromptReply, the
            ' type the serializer builds.
            Return CType(results(0),RecordOperationGetPromptReply)
        End Function
        
        ''' <summary>
        ''' The asyncState object travels with the call and comes back as AsyncState, untouched by
        ''' this code.
        ''' </summary>
        Public Function BeginRecordOperationGetPrompt(ByVal RecordOperationGetPromptRequest As RecordOperationGetPromptRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Uses RecordOperationGetPrompt's attributes through the name string, so both forms
            ' send identical messages.
            Return Me.BeginInvoke("RecordOperationGetPrompt", New Object() {RecordOperationGetPromptRequest}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Pair with BeginRecordOperationGetPrompt only, once per call.
        ''' </summary>
        Public Function EndRecordOperationGetPrompt(ByVal asyncResult As System.IAsyncResult) As RecordOperationGetPromptReply
            ' Any SoapException from the server is thrown here.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The typed reply, or Nothing when the slot is empty.
            Return CType(results(0),RecordOperationGetPromptReply)
        End Function
        
        ''' <summary>
        ''' These attributes bind RecordOperationPerform, with action
        ''' Eltelix.DorveTec.WebService.API.1/RecordOperationPerform. The reply is read from
        ''' RecordOperationPerformReply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/RecordOperationPerform", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out)>  _
        Public Function RecordOperationPerform(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal RecordOperationPerformRequest As RecordOperationPerformRequest) As <System.Xml.Serialization.XmlElementAttribute("RecordOperationPerformReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> RecordOperationPerformReply
            ' This call only sends the request and returns the reply. Anything the operation does
            ' happens on the server, and nothing here retries a failed call.
            Dim results() As Object = Me.Invoke("RecordOperationPerform", New Object() {RecordOperationPerformRequest})
            ' Returns the typed reply. Nothing is returned when the reply slot is empty.
            Return CType(results(0),RecordOperationPerformReply)
        End Function
        
        ''' <summary>
        ''' Begin returns before the reply arrives. Until End is called, the outcome is unknown to
        ''' the caller.
        ''' </summary>
        Public Function BeginRecordOperationPerform(ByVal RecordOperationPerformRequest As RecordOperationPerformRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The name string binds to RecordOperationPerform's attributes.
            Return Me.BeginInvoke("RecordOperationPerform", New Object() {RecordOperationPerformRequest}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Use only the IAsyncResult from BeginRecordOperationPerform.
        ''' </summary>
        Public Function EndRecordOperationPerform(ByVal asyncResult As System.IAsyncResult) As RecordOperationPerformReply
            ' Errors from the background call, faults included, are thrown from this line.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The cast expects a RecordOperationPerformReply in element 0.
            Return CType(results(0),RecordOperationPerformReply)
        End Function
        
        ''' <summary>
        ''' These attributes bind RecordOperationPerformGetDeferredResult, an operation of its own
        ''' with its own request and reply elements.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/RecordOperationPerformGetDeferredResult", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out)>  _
        Public Function RecordOperationPerformGetDeferredResult(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal RecordOperationPerformGetDeferredResultRequest As RecordOperationPerformGetDeferredResultRequest) As <System.Xml.Serialization.XmlElementAttribute("RecordOperationPerformGetDeferredResultReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> RecordOperationPerformGetDeferredResultReply
            ' A blocking round trip to RecordOperationPerformGetDeferredResult. It is bounded by
            ' the proxy's Timeout like every other call here.
            Dim results() As Object = Me.Invoke("RecordOperationPerformGetDeferredResult", New Object() {RecordOperationPerformGetDeferredResultRequest})
            ' The typed reply, or Nothing.
            Return CType(results(0),RecordOperationPerformGetDeferredResultReply)
        End Function
        
        ''' <summary>
        ''' Asynchronous start. The callback and asyncState behave as in every other Begin method of
        ''' this class.
        ''' </summary>
        Public Function BeginRecordOperationPerformGetDeferredResult(ByVal RecordOperationPerformGetDeferredResultRequest As RecordOperationPerformGetDeferredResultRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The string must stay equal to RecordOperationPerformGetDeferredResult.
            Return Me.BeginInvoke("RecordOperationPerformGetDeferredResult", New Object() {RecordOperationPerformGetDeferredResultRequest}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Pair only with BeginRecordOperationPerformGetDeferredResult.
        ''' </summary>
        Public Function EndRecordOperationPerformGetDeferredResult(ByVal asyncResult As System.IAsyncResult) As RecordOperationPerformGetDeferredResultReply
            ' Waits if needed, then rethrows any failure.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Cast to RecordOperationPerformGetDeferredResultReply. Nothing passes through.
            Return CType(results(0),RecordOperationPerformGetDeferredResultReply)
        End Function
        
        ''' <summary>
        ''' These attributes bind SearchListLoad. The request element is SearchListLoadRequest and
        ''' the reply element is SearchListLoadReply, both in namespace
        ''' Eltelix.DorveTec.WebService.API.1.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/SearchListLoad", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out)>  _
        Public Function SearchListLoad(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal SearchListLoadRequest As SearchListLoadRequest) As <System.Xml.Serialization.XmlElementAttribute("SearchListLoadReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> SearchListLoadReply
            ' A blocking call. The caller's thread waits for the whole reply to be read and
            ' deserialized.
            Dim results() As Object = Me.Invoke("SearchListLoad", New Object() {SearchListLoadRequest})
            ' Element 0 holds the reply. No other element is returned, because there are no ByRef
            ' parameters.
            Return CType(results(0),SearchListLoadReply)
        End Function
        
        ''' <summary>
        ''' Begin and End may run on different threads, linked only by the returned IAsyncResult.
        ''' </summary>
        Public Function BeginSearchListLoad(ByVal SearchListLoadRequest As SearchListLoadRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The name string selects SearchListLoad's attributes.
            Return Me.BeginInvoke("SearchListLoad", New Object() {SearchListLoadRequest}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Use only with BeginSearchListLoad's result.
        ''' </summary>
        Public Function EndSearchListLoad(ByVal asyncResult As System.IAsyncResult) As SearchListLoadReply
            ' Any error of the call surfaces here.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The typed SearchListLoadReply, or Nothing.
            Return CType(results(0),SearchListLoadReply)
        End Function
        
        ''' <summary>
        ''' These attributes bind SmartQueryLoad, with the header attribute listed first. The
        ''' action, the element names and the namespace must all match the server.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/SmartQueryLoad", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function SmartQueryLoad(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal SmartQueryLoadRequest As SmartQueryLoadRequest) As <System.Xml.Serialization.XmlElementAttribute("SmartQueryLoadReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> SmartQueryLoadReply
            ' A blocking call. A SoapException or WebException reaches the caller unchanged.
            Dim results() As Object = Me.Invoke("SmartQueryLoad", New Object() {SmartQueryLoadRequest})
            ' The typed reply, or Nothing when the slot is empty.
            Return CType(results(0),SmartQueryLoadReply)
        End Function
        
        ''' <summary>
        ''' Asynchronous start. The callback usually runs off the caller's thread.
        ''' </summary>
        Public Function BeginSmartQueryLoad(ByVal SmartQueryLoadRequest As SmartQueryLoadRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The string must stay equal to SmartQueryLoad for the binding lookup to succeed.
            Return Me.BeginInvoke("SmartQueryLoad", New Object() {SmartQueryLoadRequest}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Pair only with BeginSmartQueryLoad's IAsyncResult.
        ''' </summary>
        Public Function EndSmartQueryLoad(ByVal asyncResult As System.IAsyncResult) As SmartQueryLoadReply
            ' Waits for completion if needed, then rethrows any failure.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The cast expects a SmartQueryLoadReply.
            Return CType(results(0),SmartQueryLoadReply)
        End Function
        
        ''' <summary>
        ''' These attributes bind SmartQueryLoadGetDeferredResult, with its own action, request and
        ''' reply elements in the shared namespace.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/SmartQueryLoadGetDeferredResult", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out)>  _
        Public Function SmartQueryLoadGetDeferredResult(<System.Xml.Serialization.XmlElementAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal SmartQueryLoadGetDeferredResultRequest As SmartQueryLoadGetDeferredResultRequest) As <System.Xml.Serialization.XmlElementAttribute("SmartQueryLoadGetDeferredResultReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> SmartQueryLoadGetDeferredResultReply
            ' A blocking call, bound by the attributes above and limited by the proxy's Timeout.
            Dim results() As Object = Me.Invoke("SmartQueryLoadGetDeferredResult", New Object() {SmartQueryLoadGetDeferredResultRequest})
            ' The typed reply, or Nothing.
            Return CType(results(0),SmartQueryLoadGetDeferredResultReply)
        End Function
        
        ''' <summary>
        ''' This starts the call and returns at once. As with every Begin here, it must be matched
        ''' by exactly one End call.
        ''' </summary>
        Public Function BeginSmartQueryLoadGetDeferredResult(ByVal SmartQueryLoadGetDeferredResultRequest As SmartQueryLoadGetDeferredResultRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The string names SmartQueryLoadGetDeferredResult, whose attributes decide what is
            ' sent.
            Return Me.BeginInvoke("SmartQueryLoadGetDeferredResult", New Object() {SmartQueryLoadGetDeferredResultRequest}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Pass only the IAsyncResult from BeginSmartQueryLoadGetDeferredResult.
        ''' </summary>
        Public Function EndSmartQueryLoadGetDeferredResult(ByVal asyncResult As System.IAsyncResult) As SmartQueryLoadGetDeferredResultReply
            ' Any failure of the background call is rethrown here.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The cast expects a SmartQueryLoadGetDeferredResultReply. Nothing passes through as
            ' Nothing.
            Return CType(results(0),SmartQueryLoadGetDeferredResultReply)
        End Function
    End Class
    
End Namespace

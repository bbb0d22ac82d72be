' Acts as a SOAP client for a remote web service with ten operations, each offered as a blocking
' call plus a Begin/End pair that all route through the inherited Invoke, BeginInvoke and
' EndInvoke of SoapHttpClientProtocol. A request object is serialized as the whole SOAP body; the
' reply element comes back as results(0) and is cast to its reply class. The classes after the
' proxy describe those reply and error shapes for XmlSerializer. Every operation declares
' ResponseErrorHeaderValue as an incoming header, so that single field on the proxy instance is
' shared by all calls. Each GetDeferredResult reply wraps the reply type of the operation it is
' named after, so one handler can read both.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI.ServiceProxy


Namespace ServiceProxy
    
    Partial Public Class DorveTecWebService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Receives the error header of a reply. The SoapHeader attributes below refer to it by the
        ''' literal string "ResponseErrorHeaderValue", so renaming the field without changing those
        ''' strings breaks the header binding for every operation. Because one field serves all
        ''' calls on an instance, read it right after the call it should describe, before another
        ''' call on the same proxy can replace it.
        ''' </summary>
        Public ResponseErrorHeaderValue As ResponseErrorHeader
        
        ''' <summary>
        ''' The first argument is the SOAPAction sent with the request. Literal use with Bare
        ''' parameters means the request object, in the service namespace, is the entire body, and
        ''' the reply element named on the return type is the entire response body. The Out
        ''' direction means the header is only read from replies and never sent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/AdHocQueryProcess", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out)>  _
        Public Function AdHocQueryProcess(<System.Xml.Serialization.XmlElementAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> ByVal AdHocQueryProcessRequest As AdHocQueryProcessRequest) As <System.Xml.Serialization.XmlElementAttribute("AdHocQueryProcessReply", [Namespace]:="Eltelix.DorveTec.WebService.API.1")> AdHocQueryProcessReply
            ' Invoke finds this method's SOAP attributes by the name string, so the string must
            ' equal the method name exactly; it serializes the request, posts it, waits, and
            ' returns the decoded values as an array. A SOAP fault from the server is thrown as a
            ' SoapException instead.
            Dim results() As Object = Me.Invoke("AdHocQueryProcess", New Object() {AdHocQueryProcessRequest})
            ' The reply is the only returned value, so it sits at index 0. CType passes Nothing
            ' through and throws InvalidCastException for any other type.
            Return CType(results(0),AdHocQueryProcessReply)
        End Function
        
        ''' <summary>
        ''' Starts the same exchange without blocking and returns at once. The callback runs when
        ''' the call completes, and asyncState rides along on the IAsyncResult so the callback can
        ''' tell calls apart.
        ''' </summary>
        Public Function BeginAdHocQueryProcess(ByVal AdHocQueryProcessRequest As AdHocQueryProcessRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The Begin method has no SOAP attributes of its own, so the name string borrows them
            ' from the synchronous AdHocQueryProcess; a name of another operation would silently
            ' send that operation instead.
            Return Me.BeginInvoke("AdHocQueryProcess", New Object() {AdHocQueryProcessRequest}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Expects the IAsyncResult returned by BeginAdHocQueryProcess. EndInvoke blocks until that
        ''' call is finished and rethrows any failure, so errors from an asynchronous call surface
        ''' here.
        ''' </summary>
        Public Function EndAdHocQueryProcess(ByVal asyncResult As System.IAsyncResult) As AdHocQueryProcessReply
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same unwrapping as the blocking form, applied to the array EndInvoke returns.
            Return CType(results(0),AdHocQueryProcessReply)
        End Function
        
        ''' <summary>
        ''' The attribute order differs from the first operation but has no effect; the binding
        ''' settings are identical apart from this operation's own SOAPAction.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/AdHocQueryProcessGetDeferredResult", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function AdHocQueryProcessGetDeferredResult(<System.Xml.Serialization.XmlElementAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> ByVal AdHocQueryProcessGetDeferredResultRequest As AdHocQueryProcessGetDeferredResultRequest) As <System.Xml.Serialization.XmlElementAttribute("AdHocQueryProcessGetDeferredResultReply", [Namespace]:="Eltelix.DorveTec.WebService.API.1")> AdHocQueryProcessGetDeferredResultReply
            ' The reply holds an AdHocQueryProcessReply in OriginalReply, so code written for the
            ' direct reply can be reused on that inner value.
            Dim results() As Object = Me.Invoke("AdHocQueryProcessGetDeferredResult", New Object() {AdHocQueryProcessGetDeferredResultRequest})
            Return CType(results(0),AdHocQueryProcessGetDeferredResultReply)
        End Function
        
        ''' <summary>
        ''' Asynchronous start of the deferred-result request, tied by name to the synchronous
        ''' method above for its SOAP settings.
        ''' </summary>
        Public Function BeginAdHocQueryProcessGetDeferredResult(ByVal AdHocQueryProcessGetDeferredResultRequest As AdHocQueryProcessGetDeferredResultRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("AdHocQueryProcessGetDeferredResult", New Object() {AdHocQueryProcessGetDeferredResultRequest}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' On the returned wrapper, test OriginalReply for Nothing first: the serializer leaves it
        ''' Nothing when the reply omits that element.
        ''' </summary>
        Public Function EndAdHocQueryProcessGetDeferredResult(ByVal asyncResult As System.IAsyncResult) As AdHocQueryProcessGetDeferredResultReply
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),AdHocQueryProcessGetDeferredResultReply)
        End Function
        
        ''' <summary>
        ''' Sends a BusinessProcessLaunchRequest; the reply carries a status ID, optional output
        ''' data and two counters, described on BusinessProcessLaunchReply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/BusinessProcessLaunch", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function BusinessProcessLaunch(<System.Xml.Serialization.XmlElementAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> ByVal BusinessProcessLaunchRequest As BusinessProcessLaunchRequest) As <System.Xml.Serialization.XmlElementAttribute("BusinessProcessLaunchReply", [Namespace]:="Eltelix.DorveTec.WebService.API.1")> BusinessProcessLaunchReply
            ' Invoke serializes the request with the Bare style set above, so the
            ' BusinessProcessLaunchRequest element is the body's only child.
            Dim results() As Object = Me.Invoke("BusinessProcessLaunch", New Object() {BusinessProcessLaunchRequest})
            Return CType(results(0),BusinessProcessLaunchReply)
        End Function
        
        ''' <summary>
        ''' Begin half of the launch call. ResponseErrorHeaderValue should be read only after
        ''' EndBusinessProcessLaunch has returned, not when this method returns.
        ''' </summary>
        Public Function BeginBusinessProcessLaunch(ByVal BusinessProcessLaunchRequest As BusinessProcessLaunchRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("BusinessProcessLaunch", New Object() {BusinessProcessLaunchRequest}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' The cast target matches the return type of the synchronous method, whose metadata was
        ''' used to decode the body.
        ''' </summary>
        Public Function EndBusinessProcessLaunch(ByVal asyncResult As System.IAsyncResult) As BusinessProcessLaunchReply
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),BusinessProcessLaunchReply)
        End Function
        
        ''' <summary>
        ''' Fetches a launch result later; the reply nests a full BusinessProcessLaunchReply, so its
        ''' counters and OutputData are read the same way as after a direct launch.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/BusinessProcessLaunchGetDeferredResult", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function BusinessProcessLaunchGetDeferredResult(<System.Xml.Serialization.XmlElementAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> ByVal BusinessProcessLaunchGetDeferredResultRequest As BusinessProcessLaunchGetDeferredResultRequest) As <System.Xml.Serialization.XmlElementAttribute("BusinessProcessLaunchGetDeferredResultReply", [Namespace]:="Eltelix.DorveTec.WebService.API.1")> BusinessProcessLaunchGetDeferredResultReply
            ' Same round trip as BusinessProcessLaunch, keyed by this operation's name for its
            ' SOAPAction and reply element.
            Dim results() As Object = Me.Invoke("BusinessProcessLaunchGetDeferredResult", New Object() {BusinessProcessLaunchGetDeferredResultRequest})
            Return CType(results(0),BusinessProcessLaunchGetDeferredResultReply)
        End Function
        
        ''' <summary>
        ''' Pass the state object needed to match the callback to its launch, since the callback
        ''' receives only the IAsyncResult.
        ''' </summary>
        Public Function BeginBusinessProcessLaunchGetDeferredResult(ByVal BusinessProcessLaunchGetDeferredResultRequest As BusinessProcessLaunchGetDeferredResultRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("BusinessProcessLaunchGetDeferredResult", New Object() {BusinessProcessLaunchGetDeferredResultRequest}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Unwraps the deferred reply; its OriginalReply may still be Nothing when the element is
        ''' absent.
        ''' </summary>
        Public Function EndBusinessProcessLaunchGetDeferredResult(ByVal asyncResult As System.IAsyncResult) As BusinessProcessLaunchGetDeferredResultReply
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),BusinessProcessLaunchGetDeferredResultReply)
        End Function
        
        ''' <summary>
        ''' The reply groups result rows per named list: one DashboardListData per entry, each
        ''' holding DataListResultRow rows in the shape DataListLoad also uses.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/DashboardGetData", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out)>  _
        Public Function DashboardGetData(<System.Xml.Serialization.XmlElementAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> ByVal DashboardGetDataRequest As DashboardGetDataRequest) As <System.Xml.Serialization.XmlElementAttribute("DashboardGetDataReply", [Namespace]:="Eltelix.DorveTec.WebService.API.1")> DashboardGetDataReply
            ' As with every operation here, a SoapException from Invoke leaves the header field
            ' unchanged by this method's own code.
            Dim results() As Object = Me.Invoke("DashboardGetData", New Object() {DashboardGetDataRequest})
            Return CType(results(0),DashboardGetDataReply)
        End Function
        
        ''' <summary>
        ''' Non-blocking form of DashboardGetData; pair it only with EndDashboardGetData.
        ''' </summary>
        Public Function BeginDashboardGetData(ByVal DashboardGetDataRequest As DashboardGetDataRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("DashboardGetData", New Object() {DashboardGetDataRequest}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' EndInvoke here also rethrows network failures and SoapExceptions from the completed
        ''' call.
        ''' </summary>
        Public Function EndDashboardGetData(ByVal asyncResult As System.IAsyncResult) As DashboardGetDataReply
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),DashboardGetDataReply)
        End Function
        
        ''' <summary>
        ''' Returns the richest reply in this proxy: rows, metadata, paging counts and optional raw
        ''' XML, all described on DataListLoadReply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/DataListLoad", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function DataListLoad(<System.Xml.Serialization.XmlElementAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> ByVal DataListLoadRequest As DataListLoadRequest) As <System.Xml.Serialization.XmlElementAttribute("DataListLoadReply", [Namespace]:="Eltelix.DorveTec.WebService.API.1")> DataListLoadReply
            ' The request element name comes from the parameter's type, in the service namespace
            ' set by its XmlElement attribute.
            Dim results() As Object = Me.Invoke("DataListLoad", New Object() {DataListLoadRequest})
            Return CType(results(0),DataListLoadReply)
        End Function
        
        ''' <summary>
        ''' Begin half of DataListLoad; the string must keep matching the synchronous method name if
        ''' that method is renamed.
        ''' </summary>
        Public Function BeginDataListLoad(ByVal DataListLoadRequest As DataListLoadRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("DataListLoad", New Object() {DataListLoadRequest}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes DataListLoad and returns the typed reply from index 0.
        ''' </summary>
        Public Function EndDataListLoad(ByVal asyncResult As System.IAsyncResult) As DataListLoadReply
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),DataListLoadReply)
        End Function
        
        ''' <summary>
        ''' The reply is a single Decimal attribute, GoalValue, which is always present in
        ''' serialized form.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/KpiGetDynamicGoalValue", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out)>  _
        Public Function KpiGetDynamicGoalValue(<System.Xml.Serialization.XmlElementAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> ByVal KpiGetDynamicGoalValueRequest As KpiGetDynamicGoalValueRequest) As <System.Xml.Serialization.XmlElementAttribute("KpiGetDynamicGoalValueReply", [Namespace]:="Eltelix.DorveTec.WebService.API.1")> KpiGetDynamicGoalValueReply
            ' Round trip for the dynamic goal request; no error check happens here beyond what
            ' Invoke throws.
            Dim results() As Object = Me.Invoke("KpiGetDynamicGoalValue", New Object() {KpiGetDynamicGoalValueRequest})
            Return CType(results(0),KpiGetDynamicGoalValueReply)
        End Function
        
        ''' <summary>
        ''' Asynchronous start of KpiGetDynamicGoalValue.
        ''' </summary>
        Public Function BeginKpiGetDynamicGoalValue(ByVal KpiGetDynamicGoalValueRequest As KpiGetDynamicGoalValueRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("KpiGetDynamicGoalValue", New Object() {KpiGetDynamicGoalValueRequest}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes KpiGetDynamicGoalValue; on failure the exception is thrown from this call.
        ''' </summary>
        Public Function EndKpiGetDynamicGoalValue(ByVal asyncResult As System.IAsyncResult) As KpiGetDynamicGoalValueReply
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),KpiGetDynamicGoalValueReply)
        End Function
        
        ''' <summary>
        ''' The reply carries both HasValue and KpiValue as attributes; see KpiGetValueReply for how
        ''' they combine.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/KpiGetValue", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function KpiGetValue(<System.Xml.Serialization.XmlElementAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> ByVal KpiGetValueRequest As KpiGetValueRequest) As <System.Xml.Serialization.XmlElementAttribute("KpiGetValueReply", [Namespace]:="Eltelix.DorveTec.WebService.API.1")> KpiGetValueReply
            ' Blocking round trip for KpiGetValue.
            Dim results() As Object = Me.Invoke("KpiGetValue", New Object() {KpiGetValueRequest})
            Return CType(results(0),KpiGetValueReply)
        End Function
        
        ''' <summary>
        ''' Non-blocking start of KpiGetValue.
        ''' </summary>
        Public Function BeginKpiGetValue(ByVal KpiGetValueRequest As KpiGetValueRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("KpiGetValue", New Object() {KpiGetValueRequest}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes KpiGetValue from the matching Begin call's IAsyncResult.
        ''' </summary>
        Public Function EndKpiGetValue(ByVal asyncResult As System.IAsyncResult) As KpiGetValueReply
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),KpiGetValueReply)
        End Function
        
        ''' <summary>
        ''' The reply is a list of MapEntityResultRow items, each a record with address and
        ''' coordinates.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/MapEntityLoad", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out)>  _
        Public Function MapEntityLoad(<System.Xml.Serialization.XmlElementAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> ByVal MapEntityLoadRequest As MapEntityLoadRequest) As <System.Xml.Serialization.XmlElementAttribute("MapEntityLoadReply", [Namespace]:="Eltelix.DorveTec.WebService.API.1")> MapEntityLoadReply
            ' Blocking round trip for MapEntityLoad.
            Dim results() As Object = Me.Invoke("MapEntityLoad", New Object() {MapEntityLoadRequest})
            Return CType(results(0),MapEntityLoadReply)
        End Function
        
        ''' <summary>
        ''' Non-blocking start of MapEntityLoad.
        ''' </summary>
        Public Function BeginMapEntityLoad(ByVal MapEntityLoadRequest As MapEntityLoadRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("MapEntityLoad", New Object() {MapEntityLoadRequest}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes MapEntityLoad; Rows in the result can be Nothing when the reply omits the
        ''' wrapper element.
        ''' </summary>
        Public Function EndMapEntityLoad(ByVal asyncResult As System.IAsyncResult) As MapEntityLoadReply
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),MapEntityLoadReply)
        End Function
        
        ''' <summary>
        ''' The feed is returned as one string in FeedXml, not as parsed XML.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/RSSGetFeed", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function RSSGetFeed(<System.Xml.Serialization.XmlElementAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> ByVal RSSGetFeedRequest As RSSGetFeedRequest) As <System.Xml.Serialization.XmlElementAttribute("RSSGetFeedReply", [Namespace]:="Eltelix.DorveTec.WebService.API.1")> RSSGetFeedReply
            ' Blocking round trip for RSSGetFeed.
            Dim results() As Object = Me.Invoke("RSSGetFeed", New Object() {RSSGetFeedRequest})
            Return CType(results(0),RSSGetFeedReply)
        End Function
        
        ''' <summary>
        ''' Non-blocking start of RSSGetFeed.
        ''' </summary>
        Public Function BeginRSSGetFeed(ByVal RSSGetFeedRequest As RSSGetFeedRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("RSSGetFeed", New Object() {RSSGetFeedRequest}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes RSSGetFeed; this is the last operation on the proxy.
        ''' </summary>
        Public Function EndRSSGetFeed(ByVal asyncResult As System.IAsyncResult) As RSSGetFeedReply
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),RSSGetFeedReply)
        End Function
    End Class
    
    ''' <summary>
    ''' Maps the SOAP header carrying error details. Inheriting SoapHeader lets the client fill it
    ''' from a reply, and XmlRoot with IsNullable False gives it a root element in the service
    ''' namespace with no nil form. The class attributes shared by every type below allow binary
    ''' serialization, make the debugger step over the members, and keep design tools in code view.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1", IsNullable:=false)>  _
    Public Class ResponseErrorHeader
        Inherits System.Web.Services.Protocols.SoapHeader
        
        Public Name As String
        
        ''' <summary>
        ''' A value-type field is always present after deserialization, holding its type's default
        ''' when the element is missing.
        ''' </summary>
        Public ErrorCode As ServiceErrorCode
        
        Public ErrorText As String
        
        Public ExceptionDetails As String
        
        Public RootRequestName As String
        
        Public RequestProcessorName As String
        
        ''' <summary>
        ''' Nothing when the header has no such element, so check it before reaching into
        ''' SQLErrorInfo.
        ''' </summary>
        Public DataFormErrorInfo As DataFormErrorInfo
        
        ''' <summary>
        ''' Gathers any attributes on the header element that no member maps and writes them back on
        ''' output, so unknown attributes survive a round trip.
        ''' </summary>
        <System.Xml.Serialization.XmlAnyAttributeAttribute()>  _
        Public AnyAttr() As System.Xml.XmlAttribute
    End Class
    
    ''' <summary>
    ''' Nested inside ResponseErrorHeader; it is a plain type rather than a header, so it needs no
    ''' root attribute.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class DataFormErrorInfo
        
        Public ErrorCode As DataFormErrorCode
        
        Public ErrorMsg As String
        
        Public InvalidFieldID As String
        
        Public InvalidFieldReason As DataFormInvalidFieldReason
        
        ''' <summary>
        ''' Guid is a value type and always serialized; an unset one reads as Guid.Empty rather than
        ''' Nothing.
        ''' </summary>
        Public InvalidFormID As System.Guid
        
        Public InvalidFieldCollectionFieldID As String
        
        Public InvalidFieldPath As String
        
        ''' <summary>
        ''' A further nested level for database errors; Nothing when the reply omits it.
        ''' </summary>
        Public SQLErrorInfo As SQLErrorInfo
    End Class
    
    ''' <summary>
    ''' Each Integer and Boolean here pairs DefaultValue with an identical initializer, so the
    ''' serializer skips a member at its default and a missing element leaves the initializer's
    ''' value in place.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class SQLErrorInfo
        
        Public ErrorMessage As String
        
        ''' <summary>
        ''' Example: an ErrorNumber of 0 is not written at all, while 2627 is written as an element;
        ''' a reader that gets no element sees 0, so "zero" and "absent" look the same.
        ''' </summary>
        <System.ComponentModel.DefaultValueAttribute(0)>  _
        Public ErrorNumber As Integer = 0
        
        <System.ComponentModel.DefaultValueAttribute(0)>  _
        Public Severity As Integer = 0
        
        <System.ComponentModel.DefaultValueAttribute(0)>  _
        Public State As Integer = 0
        
        Public Procedure As String
        
        <System.ComponentModel.DefaultValueAttribute(0)>  _
        Public LineNumber As Integer = 0
        
        Public ReThrowingProcedure As String
        
        ''' <summary>
        ''' Written only when True; a False flag produces no element.
        ''' </summary>
        <System.ComponentModel.DefaultValueAttribute(false)>  _
        Public IsConcurrencyError As Boolean = false
        
        <System.ComponentModel.DefaultValueAttribute(false)>  _
        Public IsRecordSecurityPermissionError As Boolean = false
        
        <System.ComponentModel.DefaultValueAttribute(0)>  _
        Public Instance As Integer = 0
        
        ''' <summary>
        ''' The only member of this class written as an attribute of the SQLErrorInfo element
        ''' instead of a child element, omitted when False.
        ''' </summary>
        <System.ComponentModel.DefaultValueAttribute(false),  _
         System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public WasRethrownByStandardHandler As Boolean = false
    End Class
    
    ''' <summary>
    ''' Reply for RSSGetFeed.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class RSSGetFeedReply
        
        ''' <summary>
        ''' The feed XML travels as escaped text inside this element, so callers parse it
        ''' themselves.
        ''' </summary>
        Public FeedXml As String
    End Class
    
    ''' <summary>
    ''' One mapped record with its address and coordinates, used as an item of
    ''' MapEntityLoadReply.Rows.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class MapEntityResultRow
        
        Public MappedRecordID As System.Guid
        
        Public Description As String
        
        Public AddressID As System.Guid
        
        Public AddressBlock As String
        
        Public City As String
        
        Public State As String
        
        Public PostCode As String
        
        Public Country As String
        
        ''' <summary>
        ''' Latitude and Longitude have no DefaultValue, so they are always written, and 0 cannot be
        ''' told apart from an unset coordinate.
        ''' </summary>
        Public Latitude As Decimal
        
        Public Longitude As Decimal
        
        Public GroupName As String
        
        Public GroupID As System.Guid
    End Class
    
    ''' <summary>
    ''' Reply for MapEntityLoad.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class MapEntityLoadReply
        
        ''' <summary>
        ''' Serialized as a Rows wrapper with one r child per item; IsNullable False makes a Nothing
        ''' item get skipped rather than written as nil. Example: two rows plus one Nothing give two
        ''' r elements. A Nothing array omits the wrapper, while an empty array gives an empty one.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("r", IsNullable:=false)>  _
        Public Rows() As MapEntityResultRow
    End Class
    
    ''' <summary>
    ''' Reply for KpiGetValue; both members are attributes of the reply element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class KpiGetValueReply
        
        ''' <summary>
        ''' Neither attribute has a DefaultValue, so both are always written.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public HasValue As Boolean
        
        ''' <summary>
        ''' Written even when HasValue is False, so check HasValue before trusting this number.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public KpiValue As Decimal
    End Class
    
    ''' <summary>
    ''' Reply for KpiGetDynamicGoalValue.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class KpiGetDynamicGoalValueReply
        
        ''' <summary>
        ''' Always written as an attribute; a missing attribute reads back as 0.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public GoalValue As Decimal
    End Class
    
    ''' <summary>
    ''' Describes the output and parameter layout of a data list; carried in
    ''' DataListLoadReply.MetaData.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class DataListLoadMetaData
        
        ''' <summary>
        ''' Its type comes from the imported XmlTypes namespaces, not from this namespace.
        ''' </summary>
        Public OutputDefinition As DataListOutputType
        
        Public ParameterDefinition As FormMetaData
        
        ''' <summary>
        ''' An attribute that is left out when False.
        ''' </summary>
        <System.ComponentModel.DefaultValueAttribute(false),  _
         System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public HasRSSFeed As Boolean = false
    End Class
    
    ''' <summary>
    ''' Reply for DataListLoad: result rows, metadata, paging counts and an optional raw XML form of
    ''' the results.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class DataListLoadReply
        
        ''' <summary>
        ''' Same wrapper-and-r layout as MapEntityLoadReply.Rows, with the same skipping of Nothing
        ''' items.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("r", IsNullable:=false)>  _
        Public Rows() As DataListResultRow
        
        Public MetaData As DataListLoadMetaData
        
        ''' <summary>
        ''' A child element written only when True.
        ''' </summary>
        <System.ComponentModel.DefaultValueAttribute(false)>  _
        Public HadInvalidFilters As Boolean = false
        
        ''' <summary>
        ''' Kept as a raw XmlElement rather than mapped to a typed class, so its content is read
        ''' with DOM calls.
        ''' </summary>
        Public XmlResults As System.Xml.XmlElement
        
        Public SummaryFieldsDataItem As DataFormItem
        
        ''' <summary>
        ''' The three row counts are attributes that are omitted when 0; a missing count therefore
        ''' reads back as 0.
        ''' </summary>
        <System.ComponentModel.DefaultValueAttribute(0),  _
         System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public TotalAvailableRows As Integer = 0
        
        <System.ComponentModel.DefaultValueAttribute(0),  _
         System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public TotalRowsRequested As Integer = 0
        
        <System.ComponentModel.DefaultValueAttribute(0),  _
         System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public TotalRowsInReply As Integer = 0
        
        ''' <summary>
        ''' A string attribute that is omitted when Nothing, so a reader gets Nothing when the reply
        ''' does not carry a key.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public MoreRowsRangeKey As String
        
        <System.ComponentModel.DefaultValueAttribute(false),  _
         System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public HadMoreRows As Boolean = false
        
        ''' <summary>
        ''' A Date attribute with no DefaultValue, so it is always written, holding Date's minimum
        ''' value if never set.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public LastUpdated As Date
    End Class
    
    ''' <summary>
    ''' One row of a data list, used both by DataListLoadReply and DashboardListData.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class DataListResultRow
        
        ''' <summary>
        ''' Each value is written as a v element inside a Values wrapper; the values carry no names,
        ''' so their position in the array is all a reader has to match them up.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("v")>  _
        Public Values() As String
        
        ''' <summary>
        ''' Nothing when the row has no such element.
        ''' </summary>
        Public DataFormItem As DataFormItem
    End Class
    
    ''' <summary>
    ''' One named list inside a dashboard reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class DashboardListData
        
        ''' <summary>
        ''' Identifies which list these rows belong to within DashboardGetDataReply.ListData.
        ''' </summary>
        Public VariableName As String
        
        <System.Xml.Serialization.XmlArrayItemAttribute("r", IsNullable:=false)>  _
        Public Rows() As DataListResultRow
    End Class
    
    ''' <summary>
    ''' Reply for DashboardGetData.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class DashboardGetDataReply
        
        ''' <summary>
        ''' Each list is written as a data element inside a ListData wrapper, with Nothing items
        ''' skipped.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("data", IsNullable:=false)>  _
        Public ListData() As DashboardListData
    End Class
    
    ''' <summary>
    ''' A key/value pair of strings; both are omitted from the XML when Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class DashboardParameter
        
        Public ParameterKey As String
        
        Public Value As String
    End Class
    
    ''' <summary>
    ''' Reply for BusinessProcessLaunchGetDeferredResult.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class BusinessProcessLaunchGetDeferredResultReply
        
        ''' <summary>
        ''' Same type as the direct launch reply, so one reader handles both.
        ''' </summary>
        Public OriginalReply As BusinessProcessLaunchReply
    End Class
    
    ''' <summary>
    ''' Reply for BusinessProcessLaunch, also nested inside the deferred-result reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class BusinessProcessLaunchReply
        
        Public BusinessProcessName As String
        
        ''' <summary>
        ''' Always written as a Guid; it reads as Guid.Empty when the element is absent.
        ''' </summary>
        Public BusinessProcessStatusID As System.Guid
        
        Public OutputData As DataFormItem
        
        ''' <summary>
        ''' Both counters are attributes omitted at 0. Example: 5 processed and 0 exceptions writes
        ''' only NumberSuccessfullyProcessed, and NumberOfExceptions reads back as 0.
        ''' </summary>
        <System.ComponentModel.DefaultValueAttribute(0),  _
         System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public NumberOfExceptions As Integer = 0
        
        <System.ComponentModel.DefaultValueAttribute(0),  _
         System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public NumberSuccessfullyProcessed As Integer = 0
    End Class
    
    ''' <summary>
    ''' Reply for AdHocQueryProcessGetDeferredResult.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")>  _
    Public Class AdHocQueryProcessGetDeferredResultReply
        
        ''' <summary>
        ''' Holds the same AdHocQueryProcessReply type that the direct AdHocQueryProcess call
        ''' returns; Nothing when the element is missing.
        ''' </summary>
        Public OriginalReply As AdHocQueryProcessReply
    End Class
End Namespace

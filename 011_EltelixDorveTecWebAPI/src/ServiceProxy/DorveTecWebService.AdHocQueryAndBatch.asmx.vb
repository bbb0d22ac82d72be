' Client-side SOAP calls for a set of ad hoc query, batch and business process operations, each
' exposed as a synchronous method plus a Begin/End pair for the asynchronous pattern. Every
' synchronous method hands its one request object to the inherited Invoke, which serializes it as
' a bare literal body, posts it and returns the deserialized reply as the first element of an
' object array that the method then casts to the reply type. Each Begin method starts the same
' exchange through BeginInvoke, passing the synchronous method's name so that method's SOAP
' attributes are reused. The matching End method must later receive that IAsyncResult to collect
' and cast the reply. Each operation also captures a response header into the
' ResponseErrorHeaderValue member, which is instance state written by all of these calls.
Option Strict On
Option Explicit On

Imports System
Imports System.Web
Imports System.Web.Services
Imports System.Web.Services.Description
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes

Namespace ServiceProxy

  Partial Public Class DorveTecWebService
    Inherits SoapHttpClientProtocol


#Region " AdHocQueryGetSettings "

    ''' <summary>
    ''' The framework reads the named SOAP header from each response and assigns it to the
    ''' ResponseErrorHeaderValue member of this instance. The value left there therefore belongs to
    ''' whichever call on this instance finished last, so read it right after the call returns and
    ''' before issuing another call on the same proxy.
    ''' </summary>
    <SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=SoapHeaderDirection.Out)> _
    <SoapDocumentMethod("Eltelix.DorveTec.WebService.API.1/AdHocQueryGetSettings", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Bare)> _
    Public Function AdHocQueryGetSettings(<XmlElement(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal AdHocQueryGetSettingsRequest As AdHocQueryGetSettingsRequest) As <XmlElement("AdHocQueryGetSettingsReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> AdHocQueryGetSettingsReply
      ' Invoke finds this method by the name passed in and takes the SOAP action, binding style
      ' and element names from its attributes, so the string must stay equal to the method name.
      ' The call blocks until the HTTP reply arrives, and a SOAP fault comes back as a
      ' SoapException instead of a result.
      Dim results() As Object = Me.Invoke("AdHocQueryGetSettings", New Object() {AdHocQueryGetSettingsRequest})
      ' With no ByRef parameters the array holds only the return value, at index 0. Option Strict
      ' On forces the explicit CType from Object, and a Nothing in that slot is returned as
      ' Nothing.
      Return CType(results(0), AdHocQueryGetSettingsReply)
    End Function

    ''' <summary>
    ''' Returns at once. The callback, if given, runs when the exchange completes, and asyncState is
    ''' handed back through IAsyncResult.AsyncState so the caller can tell concurrent calls apart.
    ''' </summary>
    Public Function BeginAdHocQueryGetSettings(ByVal AdHocQueryGetSettingsRequest As AdHocQueryGetSettingsRequest, ByVal callback As AsyncCallback, ByVal asyncState As Object) As IAsyncResult
      ' The synchronous method's name is passed because this Begin method carries no SOAP
      ' attributes of its own, so the request is framed exactly as AdHocQueryGetSettings frames
      ' it.
      Return Me.BeginInvoke("AdHocQueryGetSettings", New Object() {AdHocQueryGetSettingsRequest}, callback, asyncState)
    End Function

    Public Function EndAdHocQueryGetSettings(ByVal asyncResult As IAsyncResult) As AdHocQueryGetSettingsReply
      ' EndInvoke blocks if the call is still running and rethrows any fault or transport error
      ' from it, so errors of an asynchronous call surface here rather than in the Begin call.
      Dim results() As Object = Me.EndInvoke(asyncResult)
      ' The IAsyncResult must come from BeginAdHocQueryGetSettings. One from another operation
      ' yields a different reply type, and this CType then throws InvalidCastException.
      Return CType(results(0), AdHocQueryGetSettingsReply)
    End Function

#End Region

#Region " AdHocQueryRefreshStaticIDSet "

    ''' <summary>
    ''' Literal use with Bare style sends the request object itself as the only child of the SOAP
    ''' body, with no wrapper element named after the operation. Because the parameter's XmlElement
    ''' sets only a namespace, the body element takes the parameter's name, so renaming
    ''' AdHocQueryRefreshStaticIDSetRequest changes what goes on the wire.
    ''' </summary>
    <SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=SoapHeaderDirection.Out)> _
    <SoapDocumentMethod("Eltelix.DorveTec.WebService.API.1/AdHocQueryRefreshStaticIDSet", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Bare)> _
    Public Function AdHocQueryRefreshStaticIDSet(<XmlElement(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal AdHocQueryRefreshStaticIDSetRequest As AdHocQueryRefreshStaticIDSetRequest) As <XmlElement("AdHocQueryRefreshStaticIDSetReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> AdHocQueryRefreshStaticIDSetReply
      ' The object array has one slot because the method has one parameter. Invoke matches array
      ' positions to parameter positions, so the order here must follow the signature.
      Dim results() As Object = Me.Invoke("AdHocQueryRefreshStaticIDSet", New Object() {AdHocQueryRefreshStaticIDSetRequest})
      Return CType(results(0), AdHocQueryRefreshStaticIDSetReply)
    End Function

    Public Function BeginAdHocQueryRefreshStaticIDSet(ByVal AdHocQueryRefreshStaticIDSetRequest As AdHocQueryRefreshStaticIDSetRequest, ByVal callback As AsyncCallback, ByVal asyncState As Object) As IAsyncResult
      Return Me.BeginInvoke("AdHocQueryRefreshStaticIDSet", New Object() {AdHocQueryRefreshStaticIDSetRequest}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Call this exactly once for each BeginAdHocQueryRefreshStaticIDSet call, because the outcome
    ''' of the call, including any fault, is only delivered through it.
    ''' </summary>
    Public Function EndAdHocQueryRefreshStaticIDSet(ByVal asyncResult As IAsyncResult) As AdHocQueryRefreshStaticIDSetReply
      Dim results() As Object = Me.EndInvoke(asyncResult)
      Return CType(results(0), AdHocQueryRefreshStaticIDSetReply)
    End Function

#End Region

#Region " AdHocQuerySave "

    ''' <summary>
    ''' The first attribute argument is sent as the SOAPAction HTTP header. It is the namespace and
    ''' the operation joined by a slash, for example "Eltelix.DorveTec.WebService.API.1" + "/" +
    ''' "AdHocQuerySave". It is sent as written and does not depend on the Invoke string.
    ''' </summary>
    <SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=SoapHeaderDirection.Out)> _
    <SoapDocumentMethod("Eltelix.DorveTec.WebService.API.1/AdHocQuerySave", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Bare)> _
    Public Function AdHocQuerySave(<XmlElement(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal AdHocQuerySaveRequest As AdHocQuerySaveRequest) As <XmlElement("AdHocQuerySaveReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> AdHocQuerySaveReply
      Dim results() As Object = Me.Invoke("AdHocQuerySave", New Object() {AdHocQuerySaveRequest})
      ' The reply is read from a body element named AdHocQuerySaveReply in the API namespace, as
      ' set by the XmlElement on the return type, and not from the method or type name.
      Return CType(results(0), AdHocQuerySaveReply)
    End Function

    Public Function BeginAdHocQuerySave(ByVal AdHocQuerySaveRequest As AdHocQuerySaveRequest, ByVal callback As AsyncCallback, ByVal asyncState As Object) As IAsyncResult
      Return Me.BeginInvoke("AdHocQuerySave", New Object() {AdHocQuerySaveRequest}, callback, asyncState)
    End Function

    Public Function EndAdHocQuerySave(ByVal asyncResult As IAsyncResult) As AdHocQuerySaveReply
      Dim results() As Object = Me.EndInvoke(asyncResult)
      Return CType(results(0), AdHocQuerySaveReply)
    End Function

#End Region

#Region " AdHocQuerySaveDataList "

    <SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=SoapHeaderDirection.Out)> _
    <SoapDocumentMethod("Eltelix.DorveTec.WebService.API.1/AdHocQuerySaveDataList", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Bare)> _
    Public Function AdHocQuerySaveDataList(<XmlElement(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal AdHocQuerySaveDataListRequest As AdHocQuerySaveDataListRequest) As <XmlElement("AdHocQuerySaveDataListReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> AdHocQuerySaveDataListReply
      ' The target address and credentials used for this post are taken from the inherited Url and
      ' Credentials properties when Invoke runs, so they must be set on the instance before the
      ' call.
      Dim results() As Object = Me.Invoke("AdHocQuerySaveDataList", New Object() {AdHocQuerySaveDataListRequest})
      Return CType(results(0), AdHocQuerySaveDataListReply)
    End Function

    Public Function BeginAdHocQuerySaveDataList(ByVal AdHocQuerySaveDataListRequest As AdHocQuerySaveDataListRequest, ByVal callback As AsyncCallback, ByVal asyncState As Object) As IAsyncResult
      Return Me.BeginInvoke("AdHocQuerySaveDataList", New Object() {AdHocQuerySaveDataListRequest}, callback, asyncState)
    End Function

    Public Function EndAdHocQuerySaveDataList(ByVal asyncResult As IAsyncResult) As AdHocQuerySaveDataListReply
      Dim results() As Object = Me.EndInvoke(asyncResult)
      Return CType(results(0), AdHocQuerySaveDataListReply)
    End Function

#End Region

#Region " AdHocQuerySaveReport "

    <SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=SoapHeaderDirection.Out)> _
    <SoapDocumentMethod("Eltelix.DorveTec.WebService.API.1/AdHocQuerySaveReport", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Bare)> _
    Public Function AdHocQuerySaveReport(<XmlElement(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal AdHocQuerySaveReportRequest As AdHocQuerySaveReportRequest) As <XmlElement("AdHocQuerySaveReportReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> AdHocQuerySaveReportReply
      ' Invoke waits no longer than the inherited Timeout, given in milliseconds. A slower reply
      ' raises a WebException from this call instead of returning a reply.
      Dim results() As Object = Me.Invoke("AdHocQuerySaveReport", New Object() {AdHocQuerySaveReportRequest})
      Return CType(results(0), AdHocQuerySaveReportReply)
    End Function

    Public Function BeginAdHocQuerySaveReport(ByVal AdHocQuerySaveReportRequest As AdHocQuerySaveReportRequest, ByVal callback As AsyncCallback, ByVal asyncState As Object) As IAsyncResult
      Return Me.BeginInvoke("AdHocQuerySaveReport", New Object() {AdHocQuerySaveReportRequest}, callback, asyncState)
    End Function

    ''' <summary>
    ''' When called from the callback given to BeginAdHocQuerySaveReport, this returns without
    ''' waiting, because the exchange has already completed by then.
    ''' </summary>
    Public Function EndAdHocQuerySaveReport(ByVal asyncResult As IAsyncResult) As AdHocQuerySaveReportReply
      Dim results() As Object = Me.EndInvoke(asyncResult)
      Return CType(results(0), AdHocQuerySaveReportReply)
    End Function

#End Region

#Region " AdHocQuerySaveReportToCatalogAndReportServer "

    ''' <summary>
    ''' The operation name appears in the SOAPAction, the Invoke string, the parameter name, the
    ''' reply element name and the type names. Only the SOAPAction, the parameter name and the reply
    ''' element name appear in the message itself.
    ''' </summary>
    <SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=SoapHeaderDirection.Out)> _
    <SoapDocumentMethod("Eltelix.DorveTec.WebService.API.1/AdHocQuerySaveReportToCatalogAndReportServer", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Bare)> _
    Public Function AdHocQuerySaveReportToCatalogAndReportServer(<XmlElement(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal AdHocQuerySaveReportToCatalogAndReportServerRequest As AdHocQuerySaveReportToCatalogAndReportServerRequest) As <XmlElement("AdHocQuerySaveReportToCatalogAndReportServerReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> AdHocQuerySaveReportToCatalogAndReportServerReply
      Dim results() As Object = Me.Invoke("AdHocQuerySaveReportToCatalogAndReportServer", New Object() {AdHocQuerySaveReportToCatalogAndReportServerRequest})
      Return CType(results(0), AdHocQuerySaveReportToCatalogAndReportServerReply)
    End Function

    Public Function BeginAdHocQuerySaveReportToCatalogAndReportServer(ByVal AdHocQuerySaveReportToCatalogAndReportServerRequest As AdHocQuerySaveReportToCatalogAndReportServerRequest, ByVal callback As AsyncCallback, ByVal asyncState As Object) As IAsyncResult
      Return Me.BeginInvoke("AdHocQuerySaveReportToCatalogAndReportServer", New Object() {AdHocQuerySaveReportToCatalogAndReportServerRequest}, callback, asyncState)
    End Function

    Public Function EndAdHocQuerySaveReportToCatalogAndReportServer(ByVal asyncResult As IAsyncResult) As AdHocQuerySaveReportToCatalogAndReportServerReply
      Dim results() As Object = Me.EndInvoke(asyncResult)
      Return CType(results(0), AdHocQuerySaveReportToCatalogAndReportServerReply)
    End Function

#End Region

#Region " AdHocQuerySaveSmartQuery "

    <SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=SoapHeaderDirection.Out)> _
    <SoapDocumentMethod("Eltelix.DorveTec.WebService.API.1/AdHocQuerySaveSmartQuery", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Bare)> _
    Public Function AdHocQuerySaveSmartQuery(<XmlElement(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal AdHocQuerySaveSmartQueryRequest As AdHocQuerySaveSmartQueryRequest) As <XmlElement("AdHocQuerySaveSmartQueryReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> AdHocQuerySaveSmartQueryReply
      ' Invoke runs on the calling thread, so calling this from a UI thread stalls that thread for
      ' the whole round trip. The Begin/End pair below avoids that.
      Dim results() As Object = Me.Invoke("AdHocQuerySaveSmartQuery", New Object() {AdHocQuerySaveSmartQueryRequest})
      Return CType(results(0), AdHocQuerySaveSmartQueryReply)
    End Function

    Public Function BeginAdHocQuerySaveSmartQuery(ByVal AdHocQuerySaveSmartQueryRequest As AdHocQuerySaveSmartQueryRequest, ByVal callback As AsyncCallback, ByVal asyncState As Object) As IAsyncResult
      Return Me.BeginInvoke("AdHocQuerySaveSmartQuery", New Object() {AdHocQuerySaveSmartQueryRequest}, callback, asyncState)
    End Function

    Public Function EndAdHocQuerySaveSmartQuery(ByVal asyncResult As IAsyncResult) As AdHocQuerySaveSmartQueryReply
      Dim results() As Object = Me.EndInvoke(asyncResult)
      Return CType(results(0), AdHocQuerySaveSmartQueryReply)
    End Function

#End Region

#Region " AdHocQueryUserGranted "

    <SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=SoapHeaderDirection.Out)> _
    <SoapDocumentMethod("Eltelix.DorveTec.WebService.API.1/AdHocQueryUserGranted", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Bare)> _
    Public Function AdHocQueryUserGranted(<XmlElement(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal AdHocQueryUserGrantedRequest As AdHocQueryUserGrantedRequest) As <XmlElement("AdHocQueryUserGrantedReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> AdHocQueryUserGrantedReply
      Dim results() As Object = Me.Invoke("AdHocQueryUserGranted", New Object() {AdHocQueryUserGrantedRequest})
      ' The reply is returned without any check of its contents. The caller must inspect the reply
      ' and ResponseErrorHeaderValue itself.
      Return CType(results(0), AdHocQueryUserGrantedReply)
    End Function

    Public Function BeginAdHocQueryUserGranted(ByVal AdHocQueryUserGrantedRequest As AdHocQueryUserGrantedRequest, ByVal callback As AsyncCallback, ByVal asyncState As Object) As IAsyncResult
      Return Me.BeginInvoke("AdHocQueryUserGranted", New Object() {AdHocQueryUserGrantedRequest}, callback, asyncState)
    End Function

    Public Function EndAdHocQueryUserGranted(ByVal asyncResult As IAsyncResult) As AdHocQueryUserGrantedReply
      Dim results() As Object = Me.EndInvoke(asyncResult)
      Return CType(results(0), AdHocQueryUserGrantedReply)
    End Function

#End Region

#Region " BatchDefaultsLoad "

    ''' <summary>
    ''' With Direction Out, the header is only read from the response and nothing is written to the
    ''' request header. Setting ResponseErrorHeaderValue before the call therefore has no effect on
    ''' what is sent.
    ''' </summary>
    <SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=SoapHeaderDirection.Out)> _
    <SoapDocumentMethod("Eltelix.DorveTec.WebService.API.1/BatchDefaultsLoad", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Bare)> _
    Public Function BatchDefaultsLoad(<XmlElement(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal BatchDefaultsLoadRequest As BatchDefaultsLoadRequest) As <XmlElement("BatchDefaultsLoadReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> BatchDefaultsLoadReply
      Dim results() As Object = Me.Invoke("BatchDefaultsLoad", New Object() {BatchDefaultsLoadRequest})
      Return CType(results(0), BatchDefaultsLoadReply)
    End Function

    Public Function BeginBatchDefaultsLoad(ByVal BatchDefaultsLoadRequest As BatchDefaultsLoadRequest, ByVal callback As AsyncCallback, ByVal asyncState As Object) As IAsyncResult
      Return Me.BeginInvoke("BatchDefaultsLoad", New Object() {BatchDefaultsLoadRequest}, callback, asyncState)
    End Function

    Public Function EndBatchDefaultsLoad(ByVal asyncResult As IAsyncResult) As BatchDefaultsLoadReply
      Dim results() As Object = Me.EndInvoke(asyncResult)
      Return CType(results(0), BatchDefaultsLoadReply)
    End Function

#End Region

#Region " BatchLoad "

    <SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=SoapHeaderDirection.Out)> _
    <SoapDocumentMethod("Eltelix.DorveTec.WebService.API.1/BatchLoad", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Bare)> _
    Public Function BatchLoad(<XmlElement(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal BatchLoadRequest As BatchLoadRequest) As <XmlElement("BatchLoadReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> BatchLoadReply
      Dim results() As Object = Me.Invoke("BatchLoad", New Object() {BatchLoadRequest})
      Return CType(results(0), BatchLoadReply)
    End Function

    ''' <summary>
    ''' The callback may be Nothing. The caller then polls IAsyncResult.IsCompleted or waits on its
    ''' AsyncWaitHandle before calling EndBatchLoad.
    ''' </summary>
    Public Function BeginBatchLoad(ByVal BatchLoadRequest As BatchLoadRequest, ByVal callback As AsyncCallback, ByVal asyncState As Object) As IAsyncResult
      Return Me.BeginInvoke("BatchLoad", New Object() {BatchLoadRequest}, callback, asyncState)
    End Function

    Public Function EndBatchLoad(ByVal asyncResult As IAsyncResult) As BatchLoadReply
      Dim results() As Object = Me.EndInvoke(asyncResult)
      Return CType(results(0), BatchLoadReply)
    End Function

#End Region

#Region " BatchSave "

    <SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=SoapHeaderDirection.Out)> _
    <SoapDocumentMethod("Eltelix.DorveTec.WebService.API.1/BatchSave", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Bare)> _
    Public Function BatchSave(<XmlElement(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal BatchSaveRequest As BatchSaveRequest) As <XmlElement("BatchSaveReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> BatchSaveReply
      ' Nothing is retried. A dropped connection or a timeout raises one exception from Invoke,
      ' and whether the service processed the request cannot be told from that exception alone.
      Dim results() As Object = Me.Invoke("BatchSave", New Object() {BatchSaveRequest})
      Return CType(results(0), BatchSaveReply)
    End Function

    Public Function BeginBatchSave(ByVal BatchSaveRequest As BatchSaveRequest, ByVal callback As AsyncCallback, ByVal asyncState As Object) As IAsyncResult
      Return Me.BeginInvoke("BatchSave", New Object() {BatchSaveRequest}, callback, asyncState)
    End Function

    Public Function EndBatchSave(ByVal asyncResult As IAsyncResult) As BatchSaveReply
      Dim results() As Object = Me.EndInvoke(asyncResult)
      Return CType(results(0), BatchSaveReply)
    End Function

#End Region

#Region " BatchTemplateGetMetaData "

    <SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=SoapHeaderDirection.Out)> _
    <SoapDocumentMethod("Eltelix.DorveTec.WebService.API.1/BatchTemplateGetMetaData", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Bare)> _
    Public Function BatchTemplateGetMetaData(<XmlElement(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal BatchTemplateGetMetaDataRequest As BatchTemplateGetMetaDataRequest) As <XmlElement("BatchTemplateGetMetaDataReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> BatchTemplateGetMetaDataReply
      Dim results() As Object = Me.Invoke("BatchTemplateGetMetaData", New Object() {BatchTemplateGetMetaDataRequest})
      ' CType here acts only as a checked cast, because XmlSerializer has already built an
      ' instance of the reply type from the body element inside Invoke.
      Return CType(results(0), BatchTemplateGetMetaDataReply)
    End Function

    Public Function BeginBatchTemplateGetMetaData(ByVal BatchTemplateGetMetaDataRequest As BatchTemplateGetMetaDataRequest, ByVal callback As AsyncCallback, ByVal asyncState As Object) As IAsyncResult
      Return Me.BeginInvoke("BatchTemplateGetMetaData", New Object() {BatchTemplateGetMetaDataRequest}, callback, asyncState)
    End Function

    Public Function EndBatchTemplateGetMetaData(ByVal asyncResult As IAsyncResult) As BatchTemplateGetMetaDataReply
      Dim results() As Object = Me.EndInvoke(asyncResult)
      Return CType(results(0), BatchTemplateGetMetaDataReply)
    End Function

#End Region

#Region " BatchValidate "

    ''' <summary>
    ''' The Begin/End pair below has no attributes of its own and relies on these. Changing the SOAP
    ''' action, binding style or namespace here therefore changes asynchronous BatchValidate calls
    ''' as well.
    ''' </summary>
    <SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=SoapHeaderDirection.Out)> _
    <SoapDocumentMethod("Eltelix.DorveTec.WebService.API.1/BatchValidate", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Bare)> _
    Public Function BatchValidate(<XmlElement(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal BatchValidateRequest As BatchValidateRequest) As <XmlElement("BatchValidateReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> BatchValidateReply
      Dim results() As Object = Me.Invoke("BatchValidate", New Object() {BatchValidateRequest})
      Return CType(results(0), BatchValidateReply)
    End Function

    Public Function BeginBatchValidate(ByVal BatchValidateRequest As BatchValidateRequest, ByVal callback As AsyncCallback, ByVal asyncState As Object) As IAsyncResult
      Return Me.BeginInvoke("BatchValidate", New Object() {BatchValidateRequest}, callback, asyncState)
    End Function

    Public Function EndBatchValidate(ByVal asyncResult As IAsyncResult) As BatchValidateReply
      Dim results() As Object = Me.EndInvoke(asyncResult)
      Return CType(results(0), BatchValidateReply)
    End Function

#End Region

#Region " BusinessProcessGenerateActiveXScript "

    <SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=SoapHeaderDirection.Out)> _
    <SoapDocumentMethod("Eltelix.DorveTec.WebService.API.1/BusinessProcessGenerateActiveXScript", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Bare)> _
    Public Function BusinessProcessGenerateActiveXScript(<XmlElement(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal BusinessProcessGenerateActiveXScriptRequest As BusinessProcessGenerateActiveXScriptRequest) As <XmlElement("BusinessProcessGenerateActiveXScriptReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> BusinessProcessGenerateActiveXScriptReply
      Dim results() As Object = Me.Invoke("BusinessProcessGenerateActiveXScript", New Object() {BusinessProcessGenerateActiveXScriptRequest})
      Return CType(results(0), BusinessProcessGenerateActiveXScriptReply)
    End Function

    Public Function BeginBusinessProcessGenerateActiveXScript(ByVal BusinessProcessGenerateActiveXScriptRequest As BusinessProcessGenerateActiveXScriptRequest, ByVal callback As AsyncCallback, ByVal asyncState As Object) As IAsyncResult
      Return Me.BeginInvoke("BusinessProcessGenerateActiveXScript", New Object() {BusinessProcessGenerateActiveXScriptRequest}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Each IAsyncResult from BeginBusinessProcessGenerateActiveXScript is meant to be ended once.
    ''' Keep a single End call per Begin call even when the callback and the issuing code both hold
    ''' the result.
    ''' </summary>
    Public Function EndBusinessProcessGenerateActiveXScript(ByVal asyncResult As IAsyncResult) As BusinessProcessGenerateActiveXScriptReply
      Dim results() As Object = Me.EndInvoke(asyncResult)
      Return CType(results(0), BusinessProcessGenerateActiveXScriptReply)
    End Function

#End Region

#Region " BusinessProcessInformation "

    ''' <summary>
    ''' The request parameter is strongly typed, so a request object meant for another operation
    ''' does not compile against this method, which keeps the body element matched to the
    ''' SOAPAction.
    ''' </summary>
    <SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=SoapHeaderDirection.Out)> _
    <SoapDocumentMethod("Eltelix.DorveTec.WebService.API.1/BusinessProcessInformation", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Bare)> _
    Public Function BusinessProcessInformation(<XmlElement(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal BusinessProcessInformationRequest As BusinessProcessInformationRequest) As <XmlElement("BusinessProcessInformationReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> BusinessProcessInformationReply
      Dim results() As Object = Me.Invoke("BusinessProcessInformation", New Object() {BusinessProcessInformationRequest})
      Return CType(results(0), BusinessProcessInformationReply)
    End Function

    Public Function BeginBusinessProcessInformation(ByVal BusinessProcessInformationRequest As BusinessProcessInformationRequest, ByVal callback As AsyncCallback, ByVal asyncState As Object) As IAsyncResult
      Return Me.BeginInvoke("BusinessProcessInformation", New Object() {BusinessProcessInformationRequest}, callback, asyncState)
    End Function

    Public Function EndBusinessProcessInformation(ByVal asyncResult As IAsyncResult) As BusinessProcessInformationReply
      Dim results() As Object = Me.EndInvoke(asyncResult)
      Return CType(results(0), BusinessProcessInformationReply)
    End Function

#End Region

#Region " BusinessProcessOutputLoad "

    ''' <summary>
    ''' One request object goes out and one reply comes back. The whole reply object graph is
    ''' deserialized in memory before BusinessProcessOutputLoad or EndBusinessProcessOutputLoad
    ''' returns it.
    ''' </summary>
    <SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=SoapHeaderDirection.Out)> _
    <SoapDocumentMethod("Eltelix.DorveTec.WebService.API.1/BusinessProcessOutputLoad", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Bare)> _
    Public Function BusinessProcessOutputLoad(<XmlElement(Namespace:="Eltelix.DorveTec.WebService.API.1")> ByVal BusinessProcessOutputLoadRequest As BusinessProcessOutputLoadRequest) As <XmlElement("BusinessProcessOutputLoadReply", Namespace:="Eltelix.DorveTec.WebService.API.1")> BusinessProcessOutputLoadReply
      Dim results() As Object = Me.Invoke("BusinessProcessOutputLoad", New Object() {BusinessProcessOutputLoadRequest})
      Return CType(results(0), BusinessProcessOutputLoadReply)
    End Function

    Public Function BeginBusinessProcessOutputLoad(ByVal BusinessProcessOutputLoadRequest As BusinessProcessOutputLoadRequest, ByVal callback As AsyncCallback, ByVal asyncState As Object) As IAsyncResult
      Return Me.BeginInvoke("BusinessProcessOutputLoad", New Object() {BusinessProcessOutputLoadRequest}, callback, asyncState)
    End Function

    Public Function EndBusinessProcessOutputLoad(ByVal asyncResult As IAsyncResult) As BusinessProcessOutputLoadReply
      ' If the exchange faulted, EndInvoke rethrows, so the cast below runs only for a reply that
      ' arrived and was deserialized.
      Dim results() As Object = Me.EndInvoke(asyncResult)
      Return CType(results(0), BusinessProcessOutputLoadReply)
    End Function

#End Region

  End Class

End Namespace

' Client-side SOAP proxy that sends one request object to a single web service endpoint and turns
' the reply into the matching reply object. Each of the sixteen operations comes in three forms: a
' blocking method that calls the base Invoke and returns element 0 of the result array, and a
' Begin/End pair that runs the same exchange through BeginInvoke and EndInvoke. The base class
' finds an operation by the name string passed to Invoke and reads that method's attributes to
' build a document/literal, bare envelope, so the request object is itself the body element. Every
' reply is parsed through the overridden GetReaderForMessage, which reads the whole response into
' a string and parses it with DTDs prohibited and no resolver. After each call, the error header
' from the reply is copied into the instance member named ResponseErrorHeaderValue, so an instance
' carries state from its most recent call.
Imports System
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports System.Web.Services.Protocols
Imports System.Web.Services
Imports Eltelix.DorveTec.XmlTypes

Namespace ServiceProxy
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ServiceRequest)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(_WSDLInclude)),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="DorveTecWebServiceSoap", [Namespace]:="Eltelix.DorveTec.WebService.API.1"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class DorveTecWebService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Replaces the base reader so every reply, synchronous or asynchronous, is parsed under
        ''' the same fixed settings; the whole response body is read into memory as one string
        ''' before any XML parsing begins.
        ''' </summary>
        Protected Overrides Function GetReaderForMessage(ByVal message As SoapClientMessage, ByVal bufferSize As Integer) As System.Xml.XmlReader
            Dim xr As System.Xml.XmlReader
            ' Passing True makes the StreamReader take the encoding from a byte order mark and
            ' fall back to UTF-8 when there is none; the charset named in the reply's content type
            ' plays no part here.
            Dim sr As System.IO.StreamReader = New System.IO.StreamReader(message.Stream, True)
            ' ReadToEnd drains the message stream, so nothing else can read it afterwards; from
            ' here on only this string copy is parsed.
            Dim rawString As String = sr.ReadToEnd
            Dim sw As System.IO.StringReader = New System.IO.StringReader(rawString)
            ' XmlTextReader is built directly, rather than through XmlReader.Create, so the three
            ' properties below can be set on it before it is handed back.
            Dim xwr As New System.Xml.XmlTextReader(sw)
            ' With ProhibitDtd on, a reply that contains a DOCTYPE declaration makes the reader
            ' throw an XmlException, and the operation that received it fails instead of expanding
            ' any entities.
            xwr.ProhibitDtd = True
            ' Normalization turns on attribute value normalization and the character range check,
            ' so a reply that carries characters illegal in XML fails to parse rather than passing
            ' through.
            xwr.Normalization = True
            ' With no resolver, references to external resources inside the reply are never
            ' fetched.
            xwr.XmlResolver = Nothing
            ' The concrete reader is returned as its XmlReader base; the base class then drives it
            ' to read the SOAP envelope, the out header and the reply object.
            xr = xwr
            Return xr
        End Function
        
        ''' <summary>
        ''' Creates a proxy aimed at a fixed default endpoint; a caller that talks to another server
        ''' sets Url after construction and before the first call, because every Invoke and
        ''' BeginInvoke posts to whatever Url holds at that moment.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            ' All sixteen operations share this one address; no operation carries its own URL.
            Me.Url = "http://localhost/bbappfx.PROD.BB_2.91/DorveTecWebService.asmx"
        End Sub
        
        ''' <summary>
        ''' The first argument is the SOAPAction value, the service namespace plus the operation
        ''' name; Literal with Bare means the request is serialized as the body element with no
        ''' wrapper, and the Out header attribute copies the reply's error header into
        ''' ResponseErrorHeaderValue.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/ReportRootFoldersGetList", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function ReportRootFoldersGetList(<System.Xml.Serialization.XmlElementAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> ByVal ReportRootFoldersGetListRequest As ReportRootFoldersGetListRequest) As <System.Xml.Serialization.XmlElementAttribute("ReportRootFoldersGetListReply", [Namespace]:="Eltelix.DorveTec.WebService.API.1")> ReportRootFoldersGetListReply
            ' Invoke finds this method by the name string through reflection, so the string must
            ' stay equal to the method name; it blocks until the reply is parsed, and a SOAP fault
            ' from the service surfaces as an exception here instead of a return value.
            Dim results() As Object = Me.Invoke("ReportRootFoldersGetList", New Object() {ReportRootFoldersGetListRequest})
            ' There are no ByRef parameters, so the result array carries only the return value, at
            ' index 0.
            Return CType(results(0),ReportRootFoldersGetListReply)
        End Function
        
        ''' <summary>
        ''' Starts the same exchange without blocking; callback runs once the reply has arrived,
        ''' possibly on another thread, and asyncState travels back through the returned
        ''' IAsyncResult for the caller's own use.
        ''' </summary>
        Public Function BeginReportRootFoldersGetList(ByVal ReportRootFoldersGetListRequest As ReportRootFoldersGetListRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The name passed here selects the attributed synchronous method above, so the
            ' asynchronous call reuses its action, binding and out header settings.
            Return Me.BeginInvoke("ReportRootFoldersGetList", New Object() {ReportRootFoldersGetListRequest}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Must receive the IAsyncResult returned by the matching Begin call; it waits if the
        ''' exchange is still running and rethrows any failure that occurred during it.
        ''' </summary>
        Public Function EndReportRootFoldersGetList(ByVal asyncResult As System.IAsyncResult) As ReportRootFoldersGetListReply
            ' Unpacking mirrors the synchronous form: index 0 holds the reply object.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),ReportRootFoldersGetListReply)
        End Function
        
        ''' <summary>
        ''' Same action, binding and out header pattern as the operation above; between operations
        ''' only the action suffix, the request type and the reply element name change.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/ReportsExport", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function ReportsExport(<System.Xml.Serialization.XmlElementAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> ByVal ReportsExportRequest As ReportsExportRequest) As <System.Xml.Serialization.XmlElementAttribute("ReportsExportReply", [Namespace]:="Eltelix.DorveTec.WebService.API.1")> ReportsExportReply
            ' Since GetReaderForMessage reads the whole body into a string first, the entire
            ' export reply sits in memory before this call returns.
            Dim results() As Object = Me.Invoke("ReportsExport", New Object() {ReportsExportRequest})
            Return CType(results(0),ReportsExportReply)
        End Function
        
        ''' <summary>
        ''' Runs ReportsExport without blocking; the callback and state behave as for the other
        ''' Begin methods.
        ''' </summary>
        Public Function BeginReportsExport(ByVal ReportsExportRequest As ReportsExportRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ReportsExport", New Object() {ReportsExportRequest}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Pair only with an IAsyncResult from BeginReportsExport; passing one from another
        ''' operation mixes up the two calls.
        ''' </summary>
        Public Function EndReportsExport(ByVal asyncResult As System.IAsyncResult) As ReportsExportReply
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),ReportsExportReply)
        End Function
        
        ''' <summary>
        ''' The reply element name and namespace given on the return type must match what the
        ''' service sends, or the reply cannot be deserialized.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/ReportsGenerateReportModel", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function ReportsGenerateReportModel(<System.Xml.Serialization.XmlElementAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> ByVal ReportsGenerateReportModelRequest As ReportsGenerateReportModelRequest) As <System.Xml.Serialization.XmlElementAttribute("ReportsGenerateReportModelReply", [Namespace]:="Eltelix.DorveTec.WebService.API.1")> ReportsGenerateReportModelReply
            ' A fault or an error header from the service arrives through the same paths as the
            ' other operations: an exception from Invoke, and the header member on this instance.
            Dim results() As Object = Me.Invoke("ReportsGenerateReportModel", New Object() {ReportsGenerateReportModelRequest})
            Return CType(results(0),ReportsGenerateReportModelReply)
        End Function
        
        ''' <summary>
        ''' Begin methods only queue the request; nothing about the reply is known until the
        ''' matching End call.
        ''' </summary>
        Public Function BeginReportsGenerateReportModel(ByVal ReportsGenerateReportModelRequest As ReportsGenerateReportModelRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ReportsGenerateReportModel", New Object() {ReportsGenerateReportModelRequest}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' The cast to ReportsGenerateReportModelReply follows from the return element mapping
        ''' declared on the synchronous method.
        ''' </summary>
        Public Function EndReportsGenerateReportModel(ByVal asyncResult As System.IAsyncResult) As ReportsGenerateReportModelReply
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),ReportsGenerateReportModelReply)
        End Function
        
        ''' <summary>
        ''' The namespace on the request parameter places the body element in the service namespace;
        ''' changing it on only one side breaks matching on the server.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/ReportsGetDataSource", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function ReportsGetDataSource(<System.Xml.Serialization.XmlElementAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> ByVal ReportsGetDataSourceRequest As ReportsGetDataSourceRequest) As <System.Xml.Serialization.XmlElementAttribute("ReportsGetDataSourceReply", [Namespace]:="Eltelix.DorveTec.WebService.API.1")> ReportsGetDataSourceReply
            ' ResponseErrorHeaderValue is overwritten by every call, so its content after this
            ' line belongs to this call and not to an earlier one.
            Dim results() As Object = Me.Invoke("ReportsGetDataSource", New Object() {ReportsGetDataSourceRequest})
            Return CType(results(0),ReportsGetDataSourceReply)
        End Function
        
        ''' <summary>
        ''' The request object is placed in a one-element argument array, the same shape Invoke
        ''' uses, because the bare style takes exactly one body parameter.
        ''' </summary>
        Public Function BeginReportsGetDataSource(ByVal ReportsGetDataSourceRequest As ReportsGetDataSourceRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ReportsGetDataSource", New Object() {ReportsGetDataSourceRequest}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' End blocks the calling thread if the reply has not yet arrived.
        ''' </summary>
        Public Function EndReportsGetDataSource(ByVal asyncResult As System.IAsyncResult) As ReportsGetDataSourceReply
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),ReportsGetDataSourceReply)
        End Function
        
        ''' <summary>
        ''' Identical attribute set; the action string is what the server uses to route the message
        ''' to its handler.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/ReportsGetReportParameters", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function ReportsGetReportParameters(<System.Xml.Serialization.XmlElementAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> ByVal ReportsGetReportParametersRequest As ReportsGetReportParametersRequest) As <System.Xml.Serialization.XmlElementAttribute("ReportsGetReportParametersReply", [Namespace]:="Eltelix.DorveTec.WebService.API.1")> ReportsGetReportParametersReply
            ' Several calls made at once on one instance all write the same header member, so the
            ' error header a caller reads can belong to another call.
            Dim results() As Object = Me.Invoke("ReportsGetReportParameters", New Object() {ReportsGetReportParametersRequest})
            Return CType(results(0),ReportsGetReportParametersReply)
        End Function
        
        ''' <summary>
        ''' Asynchronous form of ReportsGetReportParameters, using the same Url and the same parsing
        ''' settings.
        ''' </summary>
        Public Function BeginReportsGetReportParameters(ByVal ReportsGetReportParametersRequest As ReportsGetReportParametersRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ReportsGetReportParameters", New Object() {ReportsGetReportParametersRequest}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Index 0 of the array from EndInvoke holds the reply; the array holds nothing else.
        ''' </summary>
        Public Function EndReportsGetReportParameters(ByVal asyncResult As System.IAsyncResult) As ReportsGetReportParametersReply
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),ReportsGetReportParametersReply)
        End Function
        
        ''' <summary>
        ''' Document style with a Literal body means the request is serialized by the XmlSerializer
        ''' according to its own type mapping, with no SOAP encoding attributes.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/ReportsGetReportSpec", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function ReportsGetReportSpec(<System.Xml.Serialization.XmlElementAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> ByVal ReportsGetReportSpecRequest As ReportsGetReportSpecRequest) As <System.Xml.Serialization.XmlElementAttribute("ReportsGetReportSpecReply", [Namespace]:="Eltelix.DorveTec.WebService.API.1")> ReportsGetReportSpecReply
            ' The method name string here and in the Begin method must match exactly, since both
            ' resolve the same attributed method by name.
            Dim results() As Object = Me.Invoke("ReportsGetReportSpec", New Object() {ReportsGetReportSpecRequest})
            Return CType(results(0),ReportsGetReportSpecReply)
        End Function
        
        ''' <summary>
        ''' The returned IAsyncResult is the only handle to this call, so keep it for the End call.
        ''' </summary>
        Public Function BeginReportsGetReportSpec(ByVal ReportsGetReportSpecRequest As ReportsGetReportSpecRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ReportsGetReportSpec", New Object() {ReportsGetReportSpecRequest}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' An exception from a fault or a parse failure in GetReaderForMessage is raised here, not
        ''' in the Begin call or the callback.
        ''' </summary>
        Public Function EndReportsGetReportSpec(ByVal asyncResult As System.IAsyncResult) As ReportsGetReportSpecReply
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),ReportsGetReportSpecReply)
        End Function
        
        ''' <summary>
        ''' ReportsGetReportSpecByName keeps the same action prefix and bare literal binding as
        ''' every other operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/ReportsGetReportSpecByName", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function ReportsGetReportSpecByName(<System.Xml.Serialization.XmlElementAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> ByVal ReportsGetReportSpecByNameRequest As ReportsGetReportSpecByNameRequest) As <System.Xml.Serialization.XmlElementAttribute("ReportsGetReportSpecByNameReply", [Namespace]:="Eltelix.DorveTec.WebService.API.1")> ReportsGetReportSpecByNameReply
            ' A reply containing a DOCTYPE fails inside Invoke because of the reader settings,
            ' before any reply object exists.
            Dim results() As Object = Me.Invoke("ReportsGetReportSpecByName", New Object() {ReportsGetReportSpecByNameRequest})
            Return CType(results(0),ReportsGetReportSpecByNameReply)
        End Function
        
        ''' <summary>
        ''' The argument array has one element because bare style passes the request alone as the
        ''' body.
        ''' </summary>
        Public Function BeginReportsGetReportSpecByName(ByVal ReportsGetReportSpecByNameRequest As ReportsGetReportSpecByNameRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ReportsGetReportSpecByName", New Object() {ReportsGetReportSpecByNameRequest}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Casting requires the reply to deserialize to ReportsGetReportSpecByNameReply, which the
        ''' return element mapping on the synchronous method declares.
        ''' </summary>
        Public Function EndReportsGetReportSpecByName(ByVal asyncResult As System.IAsyncResult) As ReportsGetReportSpecByNameReply
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),ReportsGetReportSpecByNameReply)
        End Function
        
        ''' <summary>
        ''' Same attribute pattern; the out header binding refers to the member by the name string
        ''' ResponseErrorHeaderValue, so renaming that member needs this string changed too.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/ReportsGetURLs", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function ReportsGetURLs(<System.Xml.Serialization.XmlElementAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> ByVal ReportsGetURLsRequest As ReportsGetURLsRequest) As <System.Xml.Serialization.XmlElementAttribute("ReportsGetURLsReply", [Namespace]:="Eltelix.DorveTec.WebService.API.1")> ReportsGetURLsReply
            ' The request travels to the current Url; changing Url between calls sends later calls
            ' to the new address.
            Dim results() As Object = Me.Invoke("ReportsGetURLs", New Object() {ReportsGetURLsRequest})
            Return CType(results(0),ReportsGetURLsReply)
        End Function
        
        ''' <summary>
        ''' Starts ReportsGetURLs asynchronously through the same name lookup as the synchronous
        ''' method.
        ''' </summary>
        Public Function BeginReportsGetURLs(ByVal ReportsGetURLsRequest As ReportsGetURLsRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ReportsGetURLs", New Object() {ReportsGetURLsRequest}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Reads the reply for a call begun with BeginReportsGetURLs.
        ''' </summary>
        Public Function EndReportsGetURLs(ByVal asyncResult As System.IAsyncResult) As ReportsGetURLsReply
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),ReportsGetURLsReply)
        End Function
        
        ''' <summary>
        ''' Action and binding follow the shared pattern; only the operation suffix and types
        ''' differ.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/ReportsPublishServerReportToCatalog", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function ReportsPublishServerReportToCatalog(<System.Xml.Serialization.XmlElementAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> ByVal ReportsPublishServerReportToCatalogRequest As ReportsPublishServerReportToCatalogRequest) As <System.Xml.Serialization.XmlElementAttribute("ReportsPublishServerReportToCatalogReply", [Namespace]:="Eltelix.DorveTec.WebService.API.1")> ReportsPublishServerReportToCatalogReply
            ' The reply is read by the same buffered, DTD-prohibiting reader used for every other
            ' operation.
            Dim results() As Object = Me.Invoke("ReportsPublishServerReportToCatalog", New Object() {ReportsPublishServerReportToCatalogRequest})
            Return CType(results(0),ReportsPublishServerReportToCatalogReply)
        End Function
        
        ''' <summary>
        ''' Callback and state are passed through untouched to BeginInvoke.
        ''' </summary>
        Public Function BeginReportsPublishServerReportToCatalog(ByVal ReportsPublishServerReportToCatalogRequest As ReportsPublishServerReportToCatalogRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ReportsPublishServerReportToCatalog", New Object() {ReportsPublishServerReportToCatalogRequest}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the ReportsPublishServerReportToCatalogReply from index 0 once the exchange has
        ''' completed.
        ''' </summary>
        Public Function EndReportsPublishServerReportToCatalog(ByVal asyncResult As System.IAsyncResult) As ReportsPublishServerReportToCatalogReply
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),ReportsPublishServerReportToCatalogReply)
        End Function
        
        ''' <summary>
        ''' Same binding pattern; the Out direction means the header is read from the reply only,
        ''' and nothing from that member is sent with the request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/ReportsSaveLinkedReport", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function ReportsSaveLinkedReport(<System.Xml.Serialization.XmlElementAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> ByVal ReportsSaveLinkedReportRequest As ReportsSaveLinkedReportRequest) As <System.Xml.Serialization.XmlElementAttribute("ReportsSaveLinkedReportReply", [Namespace]:="Eltelix.DorveTec.WebService.API.1")> ReportsSaveLinkedReportReply
            ' As with every synchronous operation, the calling thread waits here for the whole
            ' network round trip.
            Dim results() As Object = Me.Invoke("ReportsSaveLinkedReport", New Object() {ReportsSaveLinkedReportRequest})
            Return CType(results(0),ReportsSaveLinkedReportReply)
        End Function
        
        ''' <summary>
        ''' Asynchronous form; the End call must still be made to obtain the reply or any error.
        ''' </summary>
        Public Function BeginReportsSaveLinkedReport(ByVal ReportsSaveLinkedReportRequest As ReportsSaveLinkedReportRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ReportsSaveLinkedReport", New Object() {ReportsSaveLinkedReportRequest}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Index 0 carries the ReportsSaveLinkedReportReply.
        ''' </summary>
        Public Function EndReportsSaveLinkedReport(ByVal asyncResult As System.IAsyncResult) As ReportsSaveLinkedReportReply
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),ReportsSaveLinkedReportReply)
        End Function
        
        ''' <summary>
        ''' Same bare literal binding; the request element name comes from the parameter and its
        ''' type, in the service namespace.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/SearchListFormSupportsWebUI", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function SearchListFormSupportsWebUI(<System.Xml.Serialization.XmlElementAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> ByVal SearchListFormSupportsWebUIRequest As SearchListFormSupportsWebUIRequest) As <System.Xml.Serialization.XmlElementAttribute("SearchListFormSupportsWebUIReply", [Namespace]:="Eltelix.DorveTec.WebService.API.1")> SearchListFormSupportsWebUIReply
            ' A fault from the service arrives as an exception from this call rather than as a
            ' reply object.
            Dim results() As Object = Me.Invoke("SearchListFormSupportsWebUI", New Object() {SearchListFormSupportsWebUIRequest})
            Return CType(results(0),SearchListFormSupportsWebUIReply)
        End Function
        
        ''' <summary>
        ''' Starts SearchListFormSupportsWebUI without blocking the caller.
        ''' </summary>
        Public Function BeginSearchListFormSupportsWebUI(ByVal SearchListFormSupportsWebUIRequest As SearchListFormSupportsWebUIRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SearchListFormSupportsWebUI", New Object() {SearchListFormSupportsWebUIRequest}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Waits for, then returns, the reply of the matching Begin call.
        ''' </summary>
        Public Function EndSearchListFormSupportsWebUI(ByVal asyncResult As System.IAsyncResult) As SearchListFormSupportsWebUIReply
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),SearchListFormSupportsWebUIReply)
        End Function
        
        ''' <summary>
        ''' The pattern repeats; the action ends in SearchListGetList, matching the name string
        ''' passed to Invoke below.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/SearchListGetList", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function SearchListGetList(<System.Xml.Serialization.XmlElementAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> ByVal SearchListGetListRequest As SearchListGetListRequest) As <System.Xml.Serialization.XmlElementAttribute("SearchListGetListReply", [Namespace]:="Eltelix.DorveTec.WebService.API.1")> SearchListGetListReply
            ' The result array from Invoke has the reply at index 0.
            Dim results() As Object = Me.Invoke("SearchListGetList", New Object() {SearchListGetListRequest})
            Return CType(results(0),SearchListGetListReply)
        End Function
        
        ''' <summary>
        ''' Uses the same name string, so the asynchronous call resolves the same attributed method.
        ''' </summary>
        Public Function BeginSearchListGetList(ByVal SearchListGetListRequest As SearchListGetListRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SearchListGetList", New Object() {SearchListGetListRequest}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Pass the IAsyncResult from BeginSearchListGetList, not one from any other operation.
        ''' </summary>
        Public Function EndSearchListGetList(ByVal asyncResult As System.IAsyncResult) As SearchListGetListReply
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),SearchListGetListReply)
        End Function
        
        ''' <summary>
        ''' Identical attribute set; the reply element SearchListGetMetaDataReply must be in the
        ''' service namespace to be read.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/SearchListGetMetaData", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function SearchListGetMetaData(<System.Xml.Serialization.XmlElementAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> ByVal SearchListGetMetaDataRequest As SearchListGetMetaDataRequest) As <System.Xml.Serialization.XmlElementAttribute("SearchListGetMetaDataReply", [Namespace]:="Eltelix.DorveTec.WebService.API.1")> SearchListGetMetaDataReply
            ' Parsing runs through GetReaderForMessage, so the settings there apply to this reply
            ' as well.
            Dim results() As Object = Me.Invoke("SearchListGetMetaData", New Object() {SearchListGetMetaDataRequest})
            Return CType(results(0),SearchListGetMetaDataReply)
        End Function
        
        ''' <summary>
        ''' Starts the metadata request; the callback fires once the reply is ready.
        ''' </summary>
        Public Function BeginSearchListGetMetaData(ByVal SearchListGetMetaDataRequest As SearchListGetMetaDataRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SearchListGetMetaData", New Object() {SearchListGetMetaDataRequest}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Rethrows any failure from the exchange, otherwise returns the reply.
        ''' </summary>
        Public Function EndSearchListGetMetaData(ByVal asyncResult As System.IAsyncResult) As SearchListGetMetaDataReply
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),SearchListGetMetaDataReply)
        End Function
        
        ''' <summary>
        ''' Same binding; the action string identifies SearchListGetTranslation to the server.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/SearchListGetTranslation", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function SearchListGetTranslation(<System.Xml.Serialization.XmlElementAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> ByVal SearchListGetTranslationRequest As SearchListGetTranslationRequest) As <System.Xml.Serialization.XmlElementAttribute("SearchListGetTranslationReply", [Namespace]:="Eltelix.DorveTec.WebService.API.1")> SearchListGetTranslationReply
            ' Each call refreshes ResponseErrorHeaderValue from this reply's header.
            Dim results() As Object = Me.Invoke("SearchListGetTranslation", New Object() {SearchListGetTranslationRequest})
            Return CType(results(0),SearchListGetTranslationReply)
        End Function
        
        ''' <summary>
        ''' Asynchronous form with the same action and settings.
        ''' </summary>
        Public Function BeginSearchListGetTranslation(ByVal SearchListGetTranslationRequest As SearchListGetTranslationRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SearchListGetTranslation", New Object() {SearchListGetTranslationRequest}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns index 0 of the result array as the SearchListGetTranslationReply.
        ''' </summary>
        Public Function EndSearchListGetTranslation(ByVal asyncResult As System.IAsyncResult) As SearchListGetTranslationReply
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),SearchListGetTranslationReply)
        End Function
        
        ''' <summary>
        ''' The two attributes appear in the opposite order from the other operations; attribute
        ''' order has no effect, so the binding is the same.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/GetADGroupSid", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out)>  _
        Public Function GetADGroupSid(<System.Xml.Serialization.XmlElementAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> ByVal GetADGroupSidRequest As GetADGroupSidRequest) As <System.Xml.Serialization.XmlElementAttribute("GetADGroupSidReply", [Namespace]:="Eltelix.DorveTec.WebService.API.1")> GetADGroupSidReply
            ' Blocks until the reply is parsed, like every other synchronous operation.
            Dim results() As Object = Me.Invoke("GetADGroupSid", New Object() {GetADGroupSidRequest})
            Return CType(results(0),GetADGroupSidReply)
        End Function
        
        ''' <summary>
        ''' Begin form of GetADGroupSid, resolved by the same name string.
        ''' </summary>
        Public Function BeginGetADGroupSid(ByVal GetADGroupSidRequest As GetADGroupSidRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetADGroupSid", New Object() {GetADGroupSidRequest}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes the call and returns the GetADGroupSidReply.
        ''' </summary>
        Public Function EndGetADGroupSid(ByVal asyncResult As System.IAsyncResult) As GetADGroupSidReply
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),GetADGroupSidReply)
        End Function
        
        ''' <summary>
        ''' Last operation; the same action prefix, bare literal binding and out error header apply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ResponseErrorHeaderValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("Eltelix.DorveTec.WebService.API.1/GetSiteHierarchy", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function GetSiteHierarchy(<System.Xml.Serialization.XmlElementAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> ByVal GetSiteHierarchyRequest As GetSiteHierarchyRequest) As <System.Xml.Serialization.XmlElementAttribute("GetSiteHierarchyReply", [Namespace]:="Eltelix.DorveTec.WebService.API.1")> GetSiteHierarchyReply
            ' The reply is read through the same overridden reader, and the header member reflects
            ' this call afterwards.
            Dim results() As Object = Me.Invoke("GetSiteHierarchy", New Object() {GetSiteHierarchyRequest})
            Return CType(results(0),GetSiteHierarchyReply)
        End Function
        
        ''' <summary>
        ''' Starts GetSiteHierarchy asynchronously against the current Url.
        ''' </summary>
        Public Function BeginGetSiteHierarchy(ByVal GetSiteHierarchyRequest As GetSiteHierarchyRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetSiteHierarchy", New Object() {GetSiteHierarchyRequest}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes the call begun by BeginGetSiteHierarchy and returns its reply from index 0.
        ''' </summary>
        Public Function EndGetSiteHierarchy(ByVal asyncResult As System.IAsyncResult) As GetSiteHierarchyReply
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),GetSiteHierarchyReply)
        End Function
        
    End Class
    
End Namespace

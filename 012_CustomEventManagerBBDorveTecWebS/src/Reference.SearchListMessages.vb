' Defines the SOAP message shapes that a WCF client exchanges with one web service. Request
' envelopes each put a single request object into the message body. Response envelopes read a
' ResponseErrorHeader from the SOAP header and one reply object from the body. A caller wraps its
' request object in the matching envelope, the channel serializes it, and the incoming message is
' deserialized into the paired response envelope, where the caller checks the header before using
' the reply. No class here holds static or shared state; each instance only carries the references
' handed to it, and the member names plus the common namespace string fix the XML element names on
' the wire.
Option Strict On
Option Explicit On

Imports System
Imports System.Xml.Serialization


''' <summary>
''' IsWrapped:=false means no operation-named wrapper element is written around the body, so the one
''' body member becomes a direct child of the SOAP Body and the service must expect exactly that
''' element. DebuggerStepThrough makes step-into pass over these members, and EditorBrowsable
''' Advanced can keep the type out of default IntelliSense lists.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
<System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class ReportsGetReportSpecByNameRequest1
    
    ''' <summary>
    ''' With no explicit Name, the body element takes the field name, so renaming this field changes
    ''' the wire element the service receives. Order 0 is the first and only body position; a second
    ''' part given Order 1 would be serialized after it.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public ReportsGetReportSpecByNameRequest As CustomEventManager.BBDorveTecWebSvc.ReportsGetReportSpecByNameRequest
    
    ''' <summary>
    ''' WCF message contracts need a parameterless constructor so the serializer can create the
    ''' instance before assigning fields; until then the body field is Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the argument as the only body part with no Nothing check, so a Nothing request
    ''' reaches serialization unchanged rather than failing here.
    ''' </summary>
    Public Sub New(ByVal ReportsGetReportSpecByNameRequest As CustomEventManager.BBDorveTecWebSvc.ReportsGetReportSpecByNameRequest)
        MyBase.New
        Me.ReportsGetReportSpecByNameRequest = ReportsGetReportSpecByNameRequest
    End Sub
End Class

''' <summary>
''' On receipt WCF creates this envelope through the parameterless constructor, then fills the
''' header field from the SOAP header and the reply field from the body. Callers should test both
''' for Nothing, because either is left unset when the incoming message lacks that element.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
<System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class ReportsGetReportSpecByNameResponse
    
    ''' <summary>
    ''' Bound to the SOAP header, not the body, under the element name ResponseErrorHeader in the
    ''' service namespace. When the reply carries no such header, the field keeps its default
    ''' Nothing.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
    
    ''' <summary>
    ''' The reply's single body part; because the contract is unwrapped, its element must appear
    ''' directly under the SOAP Body with this field's name to be bound here.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public ReportsGetReportSpecByNameReply As CustomEventManager.BBDorveTecWebSvc.ReportsGetReportSpecByNameReply
    
    ''' <summary>
    ''' Required so the serializer can instantiate the response before populating its header and
    ''' body fields.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Lets code assemble a response directly; both arguments are stored as given without checks.
    ''' The header coming first in the parameter list has no bearing on the wire layout, which the
    ''' attributes alone decide.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader, ByVal ReportsGetReportSpecByNameReply As CustomEventManager.BBDorveTecWebSvc.ReportsGetReportSpecByNameReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.ReportsGetReportSpecByNameReply = ReportsGetReportSpecByNameReply
    End Sub
End Class

''' <summary>
''' Same header-plus-body layout as the other responses; only the body element name,
''' ReportsGetURLsReply, ties this envelope to its operation.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
<System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class ReportsGetURLsResponse
    
    ''' <summary>
    ''' Shares the header name and namespace used by every response class here, so one error-reading
    ''' routine can treat all of them alike.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
    
    ''' <summary>
    ''' Holds the deserialized reply object; the field is public so the serializer can write it
    ''' directly.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public ReportsGetURLsReply As CustomEventManager.BBDorveTecWebSvc.ReportsGetURLsReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Assigns the header before the reply; the order of these two assignments has no effect, since
    ''' each writes a separate field.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader, ByVal ReportsGetURLsReply As CustomEventManager.BBDorveTecWebSvc.ReportsGetURLsReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.ReportsGetURLsReply = ReportsGetURLsReply
    End Sub
End Class

''' <summary>
''' Response envelope for the report-publishing call, laid out like the others: one SOAP header plus
''' one unwrapped body part.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
<System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class ReportsPublishServerReportToCatalogResponse
    
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
    
    ''' <summary>
    ''' Element name and namespace must match what the service sends; a mismatch leaves this field
    ''' unbound.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public ReportsPublishServerReportToCatalogReply As CustomEventManager.BBDorveTecWebSvc.ReportsPublishServerReportToCatalogReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' No validation is done, so either argument may be Nothing and will simply be stored.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader, ByVal ReportsPublishServerReportToCatalogReply As CustomEventManager.BBDorveTecWebSvc.ReportsPublishServerReportToCatalogReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.ReportsPublishServerReportToCatalogReply = ReportsPublishServerReportToCatalogReply
    End Sub
End Class

''' <summary>
''' Response envelope for the linked-report save call, with the same header and body binding as its
''' siblings.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
<System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class ReportsSaveLinkedReportResponse
    
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
    
    ''' <summary>
    ''' Order 0 places this reply as the first and only body element of the message.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public ReportsSaveLinkedReportReply As CustomEventManager.BBDorveTecWebSvc.ReportsSaveLinkedReportReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores both values directly; nothing here copies, checks or normalizes them.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader, ByVal ReportsSaveLinkedReportReply As CustomEventManager.BBDorveTecWebSvc.ReportsSaveLinkedReportReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.ReportsSaveLinkedReportReply = ReportsSaveLinkedReportReply
    End Sub
End Class

''' <summary>
''' Request envelope that places one SearchListFormSupportsWebUIRequest object in the body and sends
''' no custom header.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
<System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class SearchListFormSupportsWebUIRequest1
    
    ''' <summary>
    ''' The only member of this envelope; requests in this set carry no header fields, so everything
    ''' the service receives comes from this object.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public SearchListFormSupportsWebUIRequest As CustomEventManager.BBDorveTecWebSvc.SearchListFormSupportsWebUIRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Wraps the caller's request object so the channel can serialize it as the body of the
    ''' outgoing message.
    ''' </summary>
    Public Sub New(ByVal SearchListFormSupportsWebUIRequest As CustomEventManager.BBDorveTecWebSvc.SearchListFormSupportsWebUIRequest)
        MyBase.New
        Me.SearchListFormSupportsWebUIRequest = SearchListFormSupportsWebUIRequest
    End Sub
End Class

''' <summary>
''' Receives the answer to the web-UI support query: error header first, reply in the body.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
<System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class SearchListFormSupportsWebUIResponse
    
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
    
    ''' <summary>
    ''' Read from the body only after the header is processed; the two are independent fields, so a
    ''' populated header does not clear this one.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public SearchListFormSupportsWebUIReply As CustomEventManager.BBDorveTecWebSvc.SearchListFormSupportsWebUIReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader, ByVal SearchListFormSupportsWebUIReply As CustomEventManager.BBDorveTecWebSvc.SearchListFormSupportsWebUIReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.SearchListFormSupportsWebUIReply = SearchListFormSupportsWebUIReply
    End Sub
End Class

''' <summary>
''' Response envelope for the list-fetch call, following the shared header-plus-body pattern.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
<System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class SearchListGetListResponse
    
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
    
    ''' <summary>
    ''' Its type determines how the body element's content is deserialized, so changing the type
    ''' changes the expected XML shape.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public SearchListGetListReply As CustomEventManager.BBDorveTecWebSvc.SearchListGetListReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader, ByVal SearchListGetListReply As CustomEventManager.BBDorveTecWebSvc.SearchListGetListReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.SearchListGetListReply = SearchListGetListReply
    End Sub
End Class

''' <summary>
''' Request envelope for the metadata call; the body part's element name comes from the field below.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
<System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class SearchListGetMetaDataRequest1
    
    ''' <summary>
    ''' With IsWrapped false, this element is the whole SOAP body content for the request.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public SearchListGetMetaDataRequest As CustomEventManager.BBDorveTecWebSvc.SearchListGetMetaDataRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' A Nothing argument is accepted and stored as is, leaving the message body part unset.
    ''' </summary>
    Public Sub New(ByVal SearchListGetMetaDataRequest As CustomEventManager.BBDorveTecWebSvc.SearchListGetMetaDataRequest)
        MyBase.New
        Me.SearchListGetMetaDataRequest = SearchListGetMetaDataRequest
    End Sub
End Class

''' <summary>
''' Paired response for the metadata request, carrying the error header and the metadata reply.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
<System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class SearchListGetMetaDataResponse
    
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
    
    ''' <summary>
    ''' Bound by name within the unwrapped body, so the service's element name must equal this field
    ''' name.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public SearchListGetMetaDataReply As CustomEventManager.BBDorveTecWebSvc.SearchListGetMetaDataReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader, ByVal SearchListGetMetaDataReply As CustomEventManager.BBDorveTecWebSvc.SearchListGetMetaDataReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.SearchListGetMetaDataReply = SearchListGetMetaDataReply
    End Sub
End Class

''' <summary>
''' Request envelope for the translation call, carrying one body part and no header.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
<System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class SearchListGetTranslationRequest1
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public SearchListGetTranslationRequest As CustomEventManager.BBDorveTecWebSvc.SearchListGetTranslationRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Lets the caller build the envelope in a single step instead of setting the public field
    ''' after the parameterless constructor.
    ''' </summary>
    Public Sub New(ByVal SearchListGetTranslationRequest As CustomEventManager.BBDorveTecWebSvc.SearchListGetTranslationRequest)
        MyBase.New
        Me.SearchListGetTranslationRequest = SearchListGetTranslationRequest
    End Sub
End Class

''' <summary>
''' Response for the translation call, with the standard error header and one reply body part.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
<System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class SearchListGetTranslationResponse
    
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
    
    ''' <summary>
    ''' Left as Nothing if the response body does not contain an element with this name in the
    ''' service namespace.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public SearchListGetTranslationReply As CustomEventManager.BBDorveTecWebSvc.SearchListGetTranslationReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader, ByVal SearchListGetTranslationReply As CustomEventManager.BBDorveTecWebSvc.SearchListGetTranslationReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.SearchListGetTranslationReply = SearchListGetTranslationReply
    End Sub
End Class

''' <summary>
''' Request envelope for the replacement lookup; one body part, namespace shared with all other
''' members.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
<System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class SearchListReplacementGetRequest1
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public SearchListReplacementGetRequest As CustomEventManager.BBDorveTecWebSvc.SearchListReplacementGetRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal SearchListReplacementGetRequest As CustomEventManager.BBDorveTecWebSvc.SearchListReplacementGetRequest)
        MyBase.New
        Me.SearchListReplacementGetRequest = SearchListReplacementGetRequest
    End Sub
End Class

''' <summary>
''' Response envelope for the replacement lookup, using the same header name every response here
''' uses.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
<System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class SearchListReplacementGetResponse
    
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
    
    ''' <summary>
    ''' Single body part of the reply, at position 0.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public SearchListReplacementGetReply As CustomEventManager.BBDorveTecWebSvc.SearchListReplacementGetReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader, ByVal SearchListReplacementGetReply As CustomEventManager.BBDorveTecWebSvc.SearchListReplacementGetReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.SearchListReplacementGetReply = SearchListReplacementGetReply
    End Sub
End Class

''' <summary>
''' Request envelope for the group SID lookup; the body element name is GetADGroupSidRequest, taken
''' from the field.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
<System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetADGroupSidRequest1
    
    ''' <summary>
    ''' Changing the namespace string here would stop the service from recognizing the element,
    ''' since it is part of the qualified name.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public GetADGroupSidRequest As CustomEventManager.BBDorveTecWebSvc.GetADGroupSidRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal GetADGroupSidRequest As CustomEventManager.BBDorveTecWebSvc.GetADGroupSidRequest)
        MyBase.New
        Me.GetADGroupSidRequest = GetADGroupSidRequest
    End Sub
End Class

''' <summary>
''' Response envelope for the group SID lookup: ResponseErrorHeader in the header, the reply in the
''' body.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
<System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetADGroupSidResponse
    
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public GetADGroupSidReply As CustomEventManager.BBDorveTecWebSvc.GetADGroupSidReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Fields are public, so code may also set them after using the parameterless constructor; this
    ''' overload only saves that step.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader, ByVal GetADGroupSidReply As CustomEventManager.BBDorveTecWebSvc.GetADGroupSidReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.GetADGroupSidReply = GetADGroupSidReply
    End Sub
End Class

''' <summary>
''' Request envelope for the site hierarchy call, built like the other single-part requests.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
<System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetSiteHierarchyRequest1
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public GetSiteHierarchyRequest As CustomEventManager.BBDorveTecWebSvc.GetSiteHierarchyRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal GetSiteHierarchyRequest As CustomEventManager.BBDorveTecWebSvc.GetSiteHierarchyRequest)
        MyBase.New
        Me.GetSiteHierarchyRequest = GetSiteHierarchyRequest
    End Sub
End Class

''' <summary>
''' Response for the site hierarchy call; the header and reply are filled independently during
''' deserialization.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
<System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetSiteHierarchyResponse
    
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
    
    ''' <summary>
    ''' The hierarchy reply object, bound by this field's name under the SOAP Body.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public GetSiteHierarchyReply As CustomEventManager.BBDorveTecWebSvc.GetSiteHierarchyReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader, ByVal GetSiteHierarchyReply As CustomEventManager.BBDorveTecWebSvc.GetSiteHierarchyReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.GetSiteHierarchyReply = GetSiteHierarchyReply
    End Sub
End Class

''' <summary>
''' Request envelope for the role feature permission tree call, one unwrapped body part.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
<System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class SecurityGetRoleFeaturePermTreeRequest1
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public SecurityGetRoleFeaturePermTreeRequest As CustomEventManager.BBDorveTecWebSvc.SecurityGetRoleFeaturePermTreeRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal SecurityGetRoleFeaturePermTreeRequest As CustomEventManager.BBDorveTecWebSvc.SecurityGetRoleFeaturePermTreeRequest)
        MyBase.New
        Me.SecurityGetRoleFeaturePermTreeRequest = SecurityGetRoleFeaturePermTreeRequest
    End Sub
End Class

''' <summary>
''' Response envelope for the permission tree call, sharing the error header layout.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
<System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class SecurityGetRoleFeaturePermTreeResponse
    
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
    
    ''' <summary>
    ''' Deserialized into the reply type named here; no further processing happens in this class.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public SecurityGetRoleFeaturePermTreeReply As CustomEventManager.BBDorveTecWebSvc.SecurityGetRoleFeaturePermTreeReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader, ByVal SecurityGetRoleFeaturePermTreeReply As CustomEventManager.BBDorveTecWebSvc.SecurityGetRoleFeaturePermTreeReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.SecurityGetRoleFeaturePermTreeReply = SecurityGetRoleFeaturePermTreeReply
    End Sub
End Class

''' <summary>
''' Request envelope for the granted-feature check, placing one request object in the body.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
<System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class SecurityUserGrantedFeatureRequest1
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public SecurityUserGrantedFeatureRequest As CustomEventManager.BBDorveTecWebSvc.SecurityUserGrantedFeatureRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal SecurityUserGrantedFeatureRequest As CustomEventManager.BBDorveTecWebSvc.SecurityUserGrantedFeatureRequest)
        MyBase.New
        Me.SecurityUserGrantedFeatureRequest = SecurityUserGrantedFeatureRequest
    End Sub
End Class

''' <summary>
''' Response for the granted-feature check, with the common error header and one reply.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
<System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class SecurityUserGrantedFeatureResponse
    
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public SecurityUserGrantedFeatureReply As CustomEventManager.BBDorveTecWebSvc.SecurityUserGrantedFeatureReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader, ByVal SecurityUserGrantedFeatureReply As CustomEventManager.BBDorveTecWebSvc.SecurityUserGrantedFeatureReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.SecurityUserGrantedFeatureReply = SecurityUserGrantedFeatureReply
    End Sub
End Class

''' <summary>
''' Response envelope for the site filter row fetch, using the same two-part layout.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
<System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class SiteFilterGetRowsResponse
    
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
    
    ''' <summary>
    ''' Holds the row reply; the envelope neither inspects nor transforms its contents.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public SiteFilterGetRowsReply As CustomEventManager.BBDorveTecWebSvc.SiteFilterGetRowsReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader, ByVal SiteFilterGetRowsReply As CustomEventManager.BBDorveTecWebSvc.SiteFilterGetRowsReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.SiteFilterGetRowsReply = SiteFilterGetRowsReply
    End Sub
End Class

''' <summary>
''' Request envelope for the role user synchronization call, one body part, no header.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
<System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class SyncRoleUsersRequest1
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public SyncRoleUsersRequest As CustomEventManager.BBDorveTecWebSvc.SyncRoleUsersRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal SyncRoleUsersRequest As CustomEventManager.BBDorveTecWebSvc.SyncRoleUsersRequest)
        MyBase.New
        Me.SyncRoleUsersRequest = SyncRoleUsersRequest
    End Sub
End Class

''' <summary>
''' Response for the synchronization call; callers read ResponseErrorHeader to learn how the call
''' went before using the reply.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
<System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class SyncRoleUsersResponse
    
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
    
    ''' <summary>
    ''' Filled only when the body contains a SyncRoleUsersReply element in the service namespace.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public SyncRoleUsersReply As CustomEventManager.BBDorveTecWebSvc.SyncRoleUsersReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader, ByVal SyncRoleUsersReply As CustomEventManager.BBDorveTecWebSvc.SyncRoleUsersReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.SyncRoleUsersReply = SyncRoleUsersReply
    End Sub
End Class

''' <summary>
''' Request envelope for adding a local web user to a system role, built like every other request
''' here.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
<System.Diagnostics.DebuggerStepThroughAttribute()>  _
<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
<System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class SystemRoleAddWebLocalUserRequest1
    
    ''' <summary>
    ''' Serialized as the sole child of the SOAP Body because the contract is unwrapped.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public SystemRoleAddWebLocalUserRequest As CustomEventManager.BBDorveTecWebSvc.SystemRoleAddWebLocalUserRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the request without checks; a Nothing argument is passed on to serialization
    ''' unchanged.
    ''' </summary>
    Public Sub New(ByVal SystemRoleAddWebLocalUserRequest As CustomEventManager.BBDorveTecWebSvc.SystemRoleAddWebLocalUserRequest)
        MyBase.New
        Me.SystemRoleAddWebLocalUserRequest = SystemRoleAddWebLocalUserRequest
    End Sub
End Class

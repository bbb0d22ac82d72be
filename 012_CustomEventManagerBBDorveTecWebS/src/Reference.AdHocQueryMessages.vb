' Defines SOAP message contracts that a WCF client passes through its channel for ad hoc query,
' batch and business process operations. Each request class holds one body part. Each response
' class holds a ResponseErrorHeader sent as a SOAP header and one reply object sent as the only
' body element. A caller builds a request with its one-argument constructor and hands it to the
' channel, and WCF serializes the field straight under SOAP Body. On the way back, WCF fills the
' header and body fields of a response instance, and the caller reads both. No state is shared
' between classes or instances, and no call order is required beyond building a message before
' sending it.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.ServiceModel
Imports System.Xml.Serialization


''' <summary>
''' Unwrapped response contract. Because IsWrapped is false, no wrapper element surrounds the body,
''' so the settings reply element is itself the child of SOAP Body and the error header travels
''' separately in the SOAP header block. DebuggerStepThrough makes the debugger step over these
''' constructors instead of entering them.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class AdHocQueryGetSettingsResponse
    
    ''' <summary>
    ''' MessageHeader places this value among the SOAP headers rather than in the body. The
    ''' namespace is part of the header element's XML identity, so a different string would name a
    ''' different element on the wire.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As Global.CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
    
    ''' <summary>
    ''' Order 0 puts this part first in the body. With only one body member nothing competes with
    ''' it, but any further body member would need its own Order to fix its position after this one.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public AdHocQueryGetSettingsReply As Global.CustomEventManager.BBDorveTecWebSvc.AdHocQueryGetSettingsReply
    
    ''' <summary>
    ''' Leaves both fields Nothing so an instance can exist empty and be filled through its public
    ''' fields. WCF message contracts rely on that pattern when reading a reply.
    ''' </summary>
    Public Sub New()
        ' Runs only Object's constructor, so no default header or reply object is created here.
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Sets both parts in one call without checking them. Passing Nothing for either leaves that
    ''' part unset, exactly as the empty constructor would.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As Global.CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader, ByVal AdHocQueryGetSettingsReply As Global.CustomEventManager.BBDorveTecWebSvc.AdHocQueryGetSettingsReply)
        MyBase.New
        ' Me. is required because the parameter has the same name as the field. VB names are
        ' case-insensitive, so an unqualified name here would mean the parameter and would assign
        ' it to itself, leaving the field Nothing.
        Me.ResponseErrorHeader = ResponseErrorHeader
        ' The two assignments are independent, so swapping them changes nothing.
        Me.AdHocQueryGetSettingsReply = AdHocQueryGetSettingsReply
    End Sub
End Class

''' <summary>
''' Request contract with a body and no header part. The trailing 1 keeps this wrapper's name
''' distinct from AdHocQueryRefreshStaticIDSetRequest, the body type it carries in its single field.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class AdHocQueryRefreshStaticIDSetRequest1
    
    ''' <summary>
    ''' This is the whole request payload. Because the contract is unwrapped, this element's own
    ''' name and namespace are what the service receives directly under SOAP Body.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public AdHocQueryRefreshStaticIDSetRequest As Global.CustomEventManager.BBDorveTecWebSvc.AdHocQueryRefreshStaticIDSetRequest
    
    ''' <summary>
    ''' Empty form: the body field stays Nothing until it is assigned.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Builds a ready-to-send message in one step. For example, New
    ''' AdHocQueryRefreshStaticIDSetRequest1(req) gives a message whose only body element is req,
    ''' stored as the same object reference.
    ''' </summary>
    Public Sub New(ByVal AdHocQueryRefreshStaticIDSetRequest As Global.CustomEventManager.BBDorveTecWebSvc.AdHocQueryRefreshStaticIDSetRequest)
        MyBase.New
        ' Same shadowing as in the response constructors, so Me. is what directs the value into
        ' the field.
        Me.AdHocQueryRefreshStaticIDSetRequest = AdHocQueryRefreshStaticIDSetRequest
    End Sub
End Class

''' <summary>
''' Same two-part shape as the other responses: the header part that request classes here lack, plus
''' one reply body element.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class AdHocQueryRefreshStaticIDSetResponse
    
    ''' <summary>
    ''' This header field is declared the same way in every response class in this file, so code
    ''' that inspects it can treat all responses alike even though they share no base type or
    ''' interface.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As Global.CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
    
    ''' <summary>
    ''' The single body part. Its element is the first and only child of SOAP Body, again because
    ''' the contract is unwrapped.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public AdHocQueryRefreshStaticIDSetReply As Global.CustomEventManager.BBDorveTecWebSvc.AdHocQueryRefreshStaticIDSetReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Both arguments are stored as given. Neither is copied or validated.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As Global.CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader, ByVal AdHocQueryRefreshStaticIDSetReply As Global.CustomEventManager.BBDorveTecWebSvc.AdHocQueryRefreshStaticIDSetReply)
        MyBase.New
        ' Header first, then body, mirroring the parameter order. The order of assignment has no
        ' effect on the order of serialization, which the attributes alone decide.
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.AdHocQueryRefreshStaticIDSetReply = AdHocQueryRefreshStaticIDSetReply
    End Sub
End Class

''' <summary>
''' Response for the save operation. It has the same header and body layout as every other response
''' class here, with its own reply type in the body.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class AdHocQuerySaveResponse
    
    ''' <summary>
    ''' Header part. Field names double as default element names, so renaming this field would
    ''' change the header element sent or expected.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As Global.CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
    
    ''' <summary>
    ''' The body element name likewise comes from this field's name, so renaming the field changes
    ''' the XML that is read.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public AdHocQuerySaveReply As Global.CustomEventManager.BBDorveTecWebSvc.AdHocQuerySaveReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Fills header and reply together. This is mostly useful when building a response by hand, for
    ''' example in a test.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As Global.CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader, ByVal AdHocQuerySaveReply As Global.CustomEventManager.BBDorveTecWebSvc.AdHocQuerySaveReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.AdHocQuerySaveReply = AdHocQuerySaveReply
    End Sub
End Class

''' <summary>
''' Response whose body carries AdHocQuerySaveDataListReply. Its attributes and layout match the
''' other responses exactly.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class AdHocQuerySaveDataListResponse
    
    ''' <summary>
    ''' Header part in the shared service namespace.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As Global.CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
    
    ''' <summary>
    ''' Sole body part at Order 0.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public AdHocQuerySaveDataListReply As Global.CustomEventManager.BBDorveTecWebSvc.AdHocQuerySaveDataListReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Assigns both parts directly. Nothing is allowed and simply leaves that part empty.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As Global.CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader, ByVal AdHocQuerySaveDataListReply As Global.CustomEventManager.BBDorveTecWebSvc.AdHocQuerySaveDataListReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.AdHocQuerySaveDataListReply = AdHocQuerySaveDataListReply
    End Sub
End Class

''' <summary>
''' Request wrapper. The suffix 1 separates it from the body type AdHocQuerySaveReportRequest that
''' it carries.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class AdHocQuerySaveReportRequest1
    
    ''' <summary>
    ''' Unwrapped, so this field's element is sent as-is as the body content.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public AdHocQuerySaveReportRequest As Global.CustomEventManager.BBDorveTecWebSvc.AdHocQuerySaveReportRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' One-argument constructor that sets the only part of the message.
    ''' </summary>
    Public Sub New(ByVal AdHocQuerySaveReportRequest As Global.CustomEventManager.BBDorveTecWebSvc.AdHocQuerySaveReportRequest)
        MyBase.New
        Me.AdHocQuerySaveReportRequest = AdHocQuerySaveReportRequest
    End Sub
End Class

''' <summary>
''' Response carrying the save-report reply in the body and the error header type in the SOAP
''' header.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class AdHocQuerySaveReportResponse
    
    ''' <summary>
    ''' Kept as a public field, not a property. Message contract attributes apply to fields, and any
    ''' code that reads or writes it uses the field directly.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As Global.CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
    
    ''' <summary>
    ''' Body part whose declared type must match what the service sends for this element.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public AdHocQuerySaveReportReply As Global.CustomEventManager.BBDorveTecWebSvc.AdHocQuerySaveReportReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Sets header and body in parameter order, with no checks.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As Global.CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader, ByVal AdHocQuerySaveReportReply As Global.CustomEventManager.BBDorveTecWebSvc.AdHocQuerySaveReportReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.AdHocQuerySaveReportReply = AdHocQuerySaveReportReply
    End Sub
End Class

''' <summary>
''' Request wrapper with a long body type name. Its layout is the same as the other request classes:
''' one body field and no header.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class AdHocQuerySaveReportToCatalogAndReportServerRequest1
    
    ''' <summary>
    ''' The only body member, so Order 0 is its position by default as well.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public AdHocQuerySaveReportToCatalogAndReportServerRequest As Global.CustomEventManager.BBDorveTecWebSvc.AdHocQuerySaveReportToCatalogAndReportServerRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the argument reference directly in the field.
    ''' </summary>
    Public Sub New(ByVal AdHocQuerySaveReportToCatalogAndReportServerRequest As Global.CustomEventManager.BBDorveTecWebSvc.AdHocQuerySaveReportToCatalogAndReportServerRequest)
        MyBase.New
        Me.AdHocQuerySaveReportToCatalogAndReportServerRequest = AdHocQuerySaveReportToCatalogAndReportServerRequest
    End Sub
End Class

''' <summary>
''' Response counterpart with the usual header and single reply body.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class AdHocQuerySaveReportToCatalogAndReportServerResponse
    
    ''' <summary>
    ''' Header part, serialized outside the body.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As Global.CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
    
    ''' <summary>
    ''' Reply body element. Its type name differs from the request body type, so the two directions
    ''' of the exchange use distinct XML types.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public AdHocQuerySaveReportToCatalogAndReportServerReply As Global.CustomEventManager.BBDorveTecWebSvc.AdHocQuerySaveReportToCatalogAndReportServerReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Both parts are assigned; Nothing is accepted for either.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As Global.CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader, ByVal AdHocQuerySaveReportToCatalogAndReportServerReply As Global.CustomEventManager.BBDorveTecWebSvc.AdHocQuerySaveReportToCatalogAndReportServerReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.AdHocQuerySaveReportToCatalogAndReportServerReply = AdHocQuerySaveReportToCatalogAndReportServerReply
    End Sub
End Class

''' <summary>
''' Request wrapper around AdHocQuerySaveSmartQueryRequest. It has no header, so nothing but this
''' body element is contributed by the contract.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class AdHocQuerySaveSmartQueryRequest1
    
    ''' <summary>
    ''' Body payload placed directly under SOAP Body.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public AdHocQuerySaveSmartQueryRequest As Global.CustomEventManager.BBDorveTecWebSvc.AdHocQuerySaveSmartQueryRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Single-part constructor.
    ''' </summary>
    Public Sub New(ByVal AdHocQuerySaveSmartQueryRequest As Global.CustomEventManager.BBDorveTecWebSvc.AdHocQuerySaveSmartQueryRequest)
        MyBase.New
        Me.AdHocQuerySaveSmartQueryRequest = AdHocQuerySaveSmartQueryRequest
    End Sub
End Class

''' <summary>
''' Response for the smart-query save. Its structure is identical to the other responses.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class AdHocQuerySaveSmartQueryResponse
    
    ''' <summary>
    ''' Header part, read independently of the body.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As Global.CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
    
    ''' <summary>
    ''' Body part at Order 0.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public AdHocQuerySaveSmartQueryReply As Global.CustomEventManager.BBDorveTecWebSvc.AdHocQuerySaveSmartQueryReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Assigns header then reply. Each field keeps the reference it was given.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As Global.CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader, ByVal AdHocQuerySaveSmartQueryReply As Global.CustomEventManager.BBDorveTecWebSvc.AdHocQuerySaveSmartQueryReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.AdHocQuerySaveSmartQueryReply = AdHocQuerySaveSmartQueryReply
    End Sub
End Class

''' <summary>
''' Response whose body carries an AdHocQueryUserGrantedReply.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class AdHocQueryUserGrantedResponse
    
    ''' <summary>
    ''' Header field, declared with the same type and namespace as every other response's header.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As Global.CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
    
    ''' <summary>
    ''' Single reply element in the body.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public AdHocQueryUserGrantedReply As Global.CustomEventManager.BBDorveTecWebSvc.AdHocQueryUserGrantedReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores both arguments unchanged.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As Global.CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader, ByVal AdHocQueryUserGrantedReply As Global.CustomEventManager.BBDorveTecWebSvc.AdHocQueryUserGrantedReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.AdHocQueryUserGrantedReply = AdHocQueryUserGrantedReply
    End Sub
End Class

''' <summary>
''' Response for loading batch defaults, with the same header-plus-body shape.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class BatchDefaultsLoadResponse
    
    ''' <summary>
    ''' Header part.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As Global.CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
    
    ''' <summary>
    ''' Body reply part.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public BatchDefaultsLoadReply As Global.CustomEventManager.BBDorveTecWebSvc.BatchDefaultsLoadReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' No validation happens here. Callers decide what a Nothing reply or header means.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As Global.CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader, ByVal BatchDefaultsLoadReply As Global.CustomEventManager.BBDorveTecWebSvc.BatchDefaultsLoadReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.BatchDefaultsLoadReply = BatchDefaultsLoadReply
    End Sub
End Class

''' <summary>
''' Request wrapper for the batch load body type. Its suffix keeps it distinct from
''' BatchLoadRequest.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class BatchLoadRequest1
    
    ''' <summary>
    ''' Body payload, unwrapped.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public BatchLoadRequest As Global.CustomEventManager.BBDorveTecWebSvc.BatchLoadRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Sets the single body field.
    ''' </summary>
    Public Sub New(ByVal BatchLoadRequest As Global.CustomEventManager.BBDorveTecWebSvc.BatchLoadRequest)
        MyBase.New
        Me.BatchLoadRequest = BatchLoadRequest
    End Sub
End Class

''' <summary>
''' Response carrying BatchLoadReply.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class BatchLoadResponse
    
    ''' <summary>
    ''' Header part in the SOAP header block.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As Global.CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
    
    ''' <summary>
    ''' Reply in the body at Order 0.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public BatchLoadReply As Global.CustomEventManager.BBDorveTecWebSvc.BatchLoadReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Header and reply are stored as given.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As Global.CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader, ByVal BatchLoadReply As Global.CustomEventManager.BBDorveTecWebSvc.BatchLoadReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.BatchLoadReply = BatchLoadReply
    End Sub
End Class

''' <summary>
''' Request wrapper for BatchSaveRequest, with a body and no header.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class BatchSaveRequest1
    
    ''' <summary>
    ''' The whole request content, written directly under SOAP Body.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public BatchSaveRequest As Global.CustomEventManager.BBDorveTecWebSvc.BatchSaveRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Single-argument constructor; the reference is stored, not copied.
    ''' </summary>
    Public Sub New(ByVal BatchSaveRequest As Global.CustomEventManager.BBDorveTecWebSvc.BatchSaveRequest)
        MyBase.New
        Me.BatchSaveRequest = BatchSaveRequest
    End Sub
End Class

''' <summary>
''' Response for batch save with the usual two parts.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class BatchSaveResponse
    
    ''' <summary>
    ''' Header part.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As Global.CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
    
    ''' <summary>
    ''' Body reply part.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public BatchSaveReply As Global.CustomEventManager.BBDorveTecWebSvc.BatchSaveReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Assigns both parts without checks.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As Global.CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader, ByVal BatchSaveReply As Global.CustomEventManager.BBDorveTecWebSvc.BatchSaveReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.BatchSaveReply = BatchSaveReply
    End Sub
End Class

''' <summary>
''' Response whose body holds the batch template metadata reply.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class BatchTemplateGetMetaDataResponse
    
    ''' <summary>
    ''' Header part, same declaration as elsewhere.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As Global.CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
    
    ''' <summary>
    ''' Sole body part.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public BatchTemplateGetMetaDataReply As Global.CustomEventManager.BBDorveTecWebSvc.BatchTemplateGetMetaDataReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Populates both fields in one call.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As Global.CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader, ByVal BatchTemplateGetMetaDataReply As Global.CustomEventManager.BBDorveTecWebSvc.BatchTemplateGetMetaDataReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.BatchTemplateGetMetaDataReply = BatchTemplateGetMetaDataReply
    End Sub
End Class

''' <summary>
''' Request wrapper for BatchTypeGetMetaDataRequest.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class BatchTypeGetMetaDataRequest1
    
    ''' <summary>
    ''' Body payload placed directly in the SOAP Body.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public BatchTypeGetMetaDataRequest As Global.CustomEventManager.BBDorveTecWebSvc.BatchTypeGetMetaDataRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Sets the one body field.
    ''' </summary>
    Public Sub New(ByVal BatchTypeGetMetaDataRequest As Global.CustomEventManager.BBDorveTecWebSvc.BatchTypeGetMetaDataRequest)
        MyBase.New
        Me.BatchTypeGetMetaDataRequest = BatchTypeGetMetaDataRequest
    End Sub
End Class

''' <summary>
''' Response carrying BatchTypeGetMetaDataReply.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class BatchTypeGetMetaDataResponse
    
    ''' <summary>
    ''' Header part.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As Global.CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
    
    ''' <summary>
    ''' Reply body at Order 0.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public BatchTypeGetMetaDataReply As Global.CustomEventManager.BBDorveTecWebSvc.BatchTypeGetMetaDataReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores header and reply as passed.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As Global.CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader, ByVal BatchTypeGetMetaDataReply As Global.CustomEventManager.BBDorveTecWebSvc.BatchTypeGetMetaDataReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.BatchTypeGetMetaDataReply = BatchTypeGetMetaDataReply
    End Sub
End Class

''' <summary>
''' Response for batch validation, laid out like every other response here.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class BatchValidateResponse
    
    ''' <summary>
    ''' Header part in the SOAP header block.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As Global.CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
    
    ''' <summary>
    ''' Body reply part.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public BatchValidateReply As Global.CustomEventManager.BBDorveTecWebSvc.BatchValidateReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Assigns both fields. A Nothing reply with a set header is representable, and callers must
    ''' handle it.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As Global.CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader, ByVal BatchValidateReply As Global.CustomEventManager.BBDorveTecWebSvc.BatchValidateReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.BatchValidateReply = BatchValidateReply
    End Sub
End Class

''' <summary>
''' Request wrapper whose body type carries business-process script generation input.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class BusinessProcessGenerateActiveXScriptRequest1
    
    ''' <summary>
    ''' Sole body element, unwrapped.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public BusinessProcessGenerateActiveXScriptRequest As Global.CustomEventManager.BBDorveTecWebSvc.BusinessProcessGenerateActiveXScriptRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' One-argument constructor that sets the body.
    ''' </summary>
    Public Sub New(ByVal BusinessProcessGenerateActiveXScriptRequest As Global.CustomEventManager.BBDorveTecWebSvc.BusinessProcessGenerateActiveXScriptRequest)
        MyBase.New
        Me.BusinessProcessGenerateActiveXScriptRequest = BusinessProcessGenerateActiveXScriptRequest
    End Sub
End Class

''' <summary>
''' Response with the header part and the script generation reply in the body.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class BusinessProcessGenerateActiveXScriptResponse
    
    ''' <summary>
    ''' Header part.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As Global.CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
    
    ''' <summary>
    ''' Reply body element at Order 0.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public BusinessProcessGenerateActiveXScriptReply As Global.CustomEventManager.BBDorveTecWebSvc.BusinessProcessGenerateActiveXScriptReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores both arguments directly.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As Global.CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader, ByVal BusinessProcessGenerateActiveXScriptReply As Global.CustomEventManager.BBDorveTecWebSvc.BusinessProcessGenerateActiveXScriptReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.BusinessProcessGenerateActiveXScriptReply = BusinessProcessGenerateActiveXScriptReply
    End Sub
End Class

''' <summary>
''' Request message for business process information. Every class here follows the same pattern:
''' an unwrapped message contract in the Eltelix.DorveTec.WebService.API.1 namespace, a
''' parameterless constructor for WCF, and a constructor that sets every part.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class BusinessProcessInformationRequest1
    
    ''' <summary>
    ''' Body payload for this request. Because IsWrapped is false, this element is the direct child
    ''' of SOAP Body.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public BusinessProcessInformationRequest As Global.CustomEventManager.BBDorveTecWebSvc.BusinessProcessInformationRequest
    
    ''' <summary>
    ''' Leaves the body field Nothing until it is assigned.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Sets the single body part in one step.
    ''' </summary>
    Public Sub New(ByVal BusinessProcessInformationRequest As Global.CustomEventManager.BBDorveTecWebSvc.BusinessProcessInformationRequest)
        MyBase.New
        ' Me. selects the field over the identically named parameter; without it the field would
        ' stay Nothing.
        Me.BusinessProcessInformationRequest = BusinessProcessInformationRequest
    End Sub
End Class

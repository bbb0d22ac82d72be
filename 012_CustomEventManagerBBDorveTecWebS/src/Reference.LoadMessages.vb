' Defines SOAP message contracts that a WCF client uses to send requests to the service and read
' its replies. Each class whose name ends in 1 wraps a single request object as the body of an
' outgoing message. Each Response class pairs a ResponseErrorHeader, carried as a SOAP header,
' with a reply object carried in the body. Every contract sets IsWrapped to false, so the single
' body member is written directly under the SOAP body element instead of inside an extra element
' named after the contract. All headers and body members share one XML namespace, and that
' namespace must match the service's element names for values to bind on either side. The classes
' hold data only: a caller fills a request wrapper, the channel serializes it, and the reply is
' read back into the matching response instance.
Option Strict On
Option Explicit On




<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class RecordOperationGetMetaDataResponse
    
    ''' <summary>
    ''' Because this field is bound as a SOAP header, it is read from the message headers separately
    ''' from the body, so a caller can inspect it apart from the reply member below.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    ''' <summary>
    ''' Order 0 puts the reply first in the body. Since it is the only body member and the contract
    ''' is unwrapped, its element must sit directly inside the SOAP body and match the service's
    ''' element name and namespace.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public RecordOperationGetMetaDataReply As RecordOperationGetMetaDataReply
    
    ''' <summary>
    ''' The parameterless form leaves both members at their default values so they can be assigned
    ''' one at a time after construction.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Fills the header and the reply in one step. Arguments are stored as given, with no checks,
    ''' so a Nothing argument leaves that member Nothing.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal RecordOperationGetMetaDataReply As RecordOperationGetMetaDataReply)
        MyBase.New
        ' Me is required here because each parameter has the same name as its field, and Visual
        ' Basic names are case-insensitive. The parameter hides the field, so a bare assignment
        ' would write the parameter to itself and leave the field at its default.
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.RecordOperationGetMetaDataReply = RecordOperationGetMetaDataReply
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class RecordOperationGetPromptRequest1
    
    ''' <summary>
    ''' This is the only body member, and with IsWrapped false it is serialized as the direct child
    ''' of the SOAP body. The class name ends in 1 only so it can differ from the name of the type
    ''' it wraps.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public RecordOperationGetPromptRequest As RecordOperationGetPromptRequest
    
    ''' <summary>
    ''' Creates the wrapper with its request member at its default value, so the request must be
    ''' assigned before the message carries any content.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Wraps an already built request so it can be passed where a message contract is expected. No
    ''' check is made on the argument.
    ''' </summary>
    Public Sub New(ByVal RecordOperationGetPromptRequest As RecordOperationGetPromptRequest)
        MyBase.New
        ' Me. separates the field from the parameter that shares its name. Without it, the field
        ' would never be set.
        Me.RecordOperationGetPromptRequest = RecordOperationGetPromptRequest
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class RecordOperationGetPromptResponse
    
    ''' <summary>
    ''' This header member mirrors the one on every Response class in this file, so code that reads
    ''' errors can treat all replies the same way, through the ResponseErrorHeader field.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    ''' <summary>
    ''' The reply is the single body member. Renaming this field does not change the XML element
    ''' name unless the attribute is given a Name, because the field name itself is used as the
    ''' element name.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public RecordOperationGetPromptReply As RecordOperationGetPromptReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Both members are assigned in declaration order. Neither assignment depends on the other, so
    ''' the order has no effect.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal RecordOperationGetPromptReply As RecordOperationGetPromptReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.RecordOperationGetPromptReply = RecordOperationGetPromptReply
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class RecordOperationPerformGetDeferredResultResponse
    
    ''' <summary>
    ''' As with the other responses, the namespace here must equal the one on the body member and on
    ''' the service's header element, or the header will not be recognized when a message is read.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    ''' <summary>
    ''' Holds the reply for the deferred-result operation on record operations. As the only body
    ''' member of an unwrapped contract, it is the whole SOAP body content.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public RecordOperationPerformGetDeferredResultReply As RecordOperationPerformGetDeferredResultReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' The two-argument constructor follows the same pattern as the other responses: the header
    ''' comes first and the reply second, matching the order in which the fields are declared.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal RecordOperationPerformGetDeferredResultReply As RecordOperationPerformGetDeferredResultReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.RecordOperationPerformGetDeferredResultReply = RecordOperationPerformGetDeferredResultReply
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class SearchListLoadRequest1
    
    ''' <summary>
    ''' Marks the wrapped search-list request as the body. Order 0 has meaning only relative to
    ''' other body members, and this contract has just one.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public SearchListLoadRequest As SearchListLoadRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Accepts the request object that becomes the message body. The wrapper adds no fields of its
    ''' own.
    ''' </summary>
    Public Sub New(ByVal SearchListLoadRequest As SearchListLoadRequest)
        MyBase.New
        Me.SearchListLoadRequest = SearchListLoadRequest
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class SearchListLoadResponse
    
    ''' <summary>
    ''' Holds the error header sent with a search-list reply. It is declared with the same namespace
    ''' as the body member so both bind under one schema.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    ''' <summary>
    ''' Unwrapped body member: its element is read directly from the SOAP body, so the service must
    ''' send exactly this one element for the field to be filled.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public SearchListLoadReply As SearchListLoadReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Sets the header and the reply without validation. A response built this way by hand is
    ''' indistinguishable from one produced by deserialization.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal SearchListLoadReply As SearchListLoadReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.SearchListLoadReply = SearchListLoadReply
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class SmartQueryLoadRequest1
    
    ''' <summary>
    ''' Carries the smart-query load request as the message body. The trailing 1 in the class name
    ''' keeps it separate from the SmartQueryLoadRequest type it holds.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public SmartQueryLoadRequest As SmartQueryLoadRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the given request as the single body member. Passing Nothing leaves the body member
    ''' unset.
    ''' </summary>
    Public Sub New(ByVal SmartQueryLoadRequest As SmartQueryLoadRequest)
        MyBase.New
        Me.SmartQueryLoadRequest = SmartQueryLoadRequest
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class SmartQueryLoadResponse
    
    ''' <summary>
    ''' This field is a SOAP header, not part of the body, so it does not affect the element layout
    ''' of SmartQueryLoadReply.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    ''' <summary>
    ''' The reply is placed at Order 0, the same as every body member in this file. Since each
    ''' contract has one body member, the ordering never decides between two elements.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public SmartQueryLoadReply As SmartQueryLoadReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Builds a complete smart-query response from its two parts.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal SmartQueryLoadReply As SmartQueryLoadReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.SmartQueryLoadReply = SmartQueryLoadReply
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class SmartQueryLoadGetDeferredResultRequest1
    
    ''' <summary>
    ''' The request for a deferred smart-query result goes in the body alone, with no header members
    ''' declared on this contract.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public SmartQueryLoadGetDeferredResultRequest As SmartQueryLoadGetDeferredResultRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Wraps the deferred-result request. The field and parameter share a name, so the assignment
    ''' below relies on Me. to reach the field.
    ''' </summary>
    Public Sub New(ByVal SmartQueryLoadGetDeferredResultRequest As SmartQueryLoadGetDeferredResultRequest)
        MyBase.New
        Me.SmartQueryLoadGetDeferredResultRequest = SmartQueryLoadGetDeferredResultRequest
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class SmartQueryLoadGetDeferredResultResponse
    
    ''' <summary>
    ''' This contract pairs the error header with the deferred smart-query reply, in the same layout
    ''' as the immediate SmartQueryLoadResponse.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    ''' <summary>
    ''' Unwrapped body element holding the deferred smart-query reply. Changing the namespace here
    ''' would stop the service's element from binding to this field.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public SmartQueryLoadGetDeferredResultReply As SmartQueryLoadGetDeferredResultReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Sets both members at once, in the same way as the other response constructors.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal SmartQueryLoadGetDeferredResultReply As SmartQueryLoadGetDeferredResultReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.SmartQueryLoadGetDeferredResultReply = SmartQueryLoadGetDeferredResultReply
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class AdHocQueryProcessRequest1
    
    ''' <summary>
    ''' Only body member of the ad hoc query request. The contract declares no headers, so the
    ''' outgoing message carries only this element in its body.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public AdHocQueryProcessRequest As AdHocQueryProcessRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Wraps a prepared ad hoc query request for sending. The argument is stored without checks.
    ''' </summary>
    Public Sub New(ByVal AdHocQueryProcessRequest As AdHocQueryProcessRequest)
        MyBase.New
        Me.AdHocQueryProcessRequest = AdHocQueryProcessRequest
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class AdHocQueryProcessResponse
    
    ''' <summary>
    ''' Error header for the ad hoc query reply, read from the SOAP headers independently of the
    ''' body.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    ''' <summary>
    ''' The ad hoc query reply forms the whole unwrapped body of the incoming message.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public AdHocQueryProcessReply As AdHocQueryProcessReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Assigns the header and the reply. Me. is needed on both lines because each parameter hides
    ''' the field of the same name.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal AdHocQueryProcessReply As AdHocQueryProcessReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.AdHocQueryProcessReply = AdHocQueryProcessReply
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class AdHocQueryProcessGetDeferredResultResponse
    
    ''' <summary>
    ''' Error header accompanying the deferred ad hoc query result. The namespace must match the one
    ''' the service uses for this header.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    ''' <summary>
    ''' The deferred ad hoc query reply is read straight from the SOAP body because the contract is
    ''' unwrapped.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public AdHocQueryProcessGetDeferredResultReply As AdHocQueryProcessGetDeferredResultReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Two-part constructor: header first, then reply, matching the field declarations above.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal AdHocQueryProcessGetDeferredResultReply As AdHocQueryProcessGetDeferredResultReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.AdHocQueryProcessGetDeferredResultReply = AdHocQueryProcessGetDeferredResultReply
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class BusinessProcessLaunchRequest1
    
    ''' <summary>
    ''' Carries the business-process launch request as the sole body element of the outgoing
    ''' message.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public BusinessProcessLaunchRequest As BusinessProcessLaunchRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Takes the launch request to send. Nothing is validated here, so any checks on the request
    ''' happen elsewhere or not at all.
    ''' </summary>
    Public Sub New(ByVal BusinessProcessLaunchRequest As BusinessProcessLaunchRequest)
        MyBase.New
        Me.BusinessProcessLaunchRequest = BusinessProcessLaunchRequest
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class BusinessProcessLaunchResponse
    
    ''' <summary>
    ''' Error header returned with a business-process launch reply, kept apart from the body through
    ''' its header binding.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    ''' <summary>
    ''' Launch reply bound as the only unwrapped body element.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public BusinessProcessLaunchReply As BusinessProcessLaunchReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Builds a launch response from a header and a reply.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal BusinessProcessLaunchReply As BusinessProcessLaunchReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.BusinessProcessLaunchReply = BusinessProcessLaunchReply
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class BusinessProcessLaunchGetDeferredResultRequest1
    
    ''' <summary>
    ''' The request for a deferred business-process launch result is the single body member. As in
    ''' the other request wrappers, no header is declared.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public BusinessProcessLaunchGetDeferredResultRequest As BusinessProcessLaunchGetDeferredResultRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the deferred-result request so the wrapper can be passed to the channel as a message
    ''' contract.
    ''' </summary>
    Public Sub New(ByVal BusinessProcessLaunchGetDeferredResultRequest As BusinessProcessLaunchGetDeferredResultRequest)
        MyBase.New
        Me.BusinessProcessLaunchGetDeferredResultRequest = BusinessProcessLaunchGetDeferredResultRequest
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class BusinessProcessLaunchGetDeferredResultResponse
    
    ''' <summary>
    ''' Error header for the deferred launch result, in the same namespace as its body member.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    ''' <summary>
    ''' Deferred launch reply, read directly from the SOAP body.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public BusinessProcessLaunchGetDeferredResultReply As BusinessProcessLaunchGetDeferredResultReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Assigns both members in the same way as every other response constructor in this file.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal BusinessProcessLaunchGetDeferredResultReply As BusinessProcessLaunchGetDeferredResultReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.BusinessProcessLaunchGetDeferredResultReply = BusinessProcessLaunchGetDeferredResultReply
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class DashboardGetDataRequest1
    
    ''' <summary>
    ''' Wraps the dashboard data request as the sole unwrapped body element.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public DashboardGetDataRequest As DashboardGetDataRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the dashboard request. Without Me., the field would keep its default value.
    ''' </summary>
    Public Sub New(ByVal DashboardGetDataRequest As DashboardGetDataRequest)
        MyBase.New
        Me.DashboardGetDataRequest = DashboardGetDataRequest
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class DataListLoadRequest1
    
    ''' <summary>
    ''' Body member for the data-list load request. It is serialized directly under the SOAP body
    ''' because the contract is unwrapped.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public DataListLoadRequest As DataListLoadRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Accepts the data-list request to be sent as the message body.
    ''' </summary>
    Public Sub New(ByVal DataListLoadRequest As DataListLoadRequest)
        MyBase.New
        Me.DataListLoadRequest = DataListLoadRequest
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class DataListLoadResponse
    
    ''' <summary>
    ''' Error header paired with the data-list reply, bound separately from the body.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    ''' <summary>
    ''' The data-list reply is the single body element expected from the service.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public DataListLoadReply As DataListLoadReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Fills the header and the data-list reply in one call.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal DataListLoadReply As DataListLoadReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.DataListLoadReply = DataListLoadReply
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class KpiGetDynamicGoalValueRequest1
    
    ''' <summary>
    ''' Carries the KPI dynamic goal value request as the body.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public KpiGetDynamicGoalValueRequest As KpiGetDynamicGoalValueRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the given goal-value request as the sole body member.
    ''' </summary>
    Public Sub New(ByVal KpiGetDynamicGoalValueRequest As KpiGetDynamicGoalValueRequest)
        MyBase.New
        Me.KpiGetDynamicGoalValueRequest = KpiGetDynamicGoalValueRequest
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class KpiGetDynamicGoalValueResponse
    
    ''' <summary>
    ''' Error header for the dynamic goal value reply.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    ''' <summary>
    ''' Dynamic goal value reply, taken directly from the unwrapped SOAP body.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public KpiGetDynamicGoalValueReply As KpiGetDynamicGoalValueReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Sets the header and the goal-value reply without checks.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal KpiGetDynamicGoalValueReply As KpiGetDynamicGoalValueReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.KpiGetDynamicGoalValueReply = KpiGetDynamicGoalValueReply
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class KpiGetValueRequest1
    
    ''' <summary>
    ''' KPI value request placed alone in the message body.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public KpiGetValueRequest As KpiGetValueRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Wraps the KPI value request. The name shared between field and parameter makes Me. necessary
    ''' below.
    ''' </summary>
    Public Sub New(ByVal KpiGetValueRequest As KpiGetValueRequest)
        MyBase.New
        Me.KpiGetValueRequest = KpiGetValueRequest
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class KpiGetValueResponse
    
    ''' <summary>
    ''' Error header returned alongside the KPI value reply.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    ''' <summary>
    ''' KPI value reply, the only body element of the incoming message.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public KpiGetValueReply As KpiGetValueReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Builds a KPI value response from its header and its reply.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal KpiGetValueReply As KpiGetValueReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.KpiGetValueReply = KpiGetValueReply
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class MapEntityLoadRequest1
    
    ''' <summary>
    ''' Map entity load request carried as the single unwrapped body element.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public MapEntityLoadRequest As MapEntityLoadRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the map entity request for sending.
    ''' </summary>
    Public Sub New(ByVal MapEntityLoadRequest As MapEntityLoadRequest)
        MyBase.New
        Me.MapEntityLoadRequest = MapEntityLoadRequest
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class MapEntityLoadResponse
    
    ''' <summary>
    ''' Error header for the map entity reply, in the namespace shared by every member in this file.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    ''' <summary>
    ''' Map entity reply, read directly from the SOAP body.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public MapEntityLoadReply As MapEntityLoadReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Assigns the header and the map entity reply as given.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal MapEntityLoadReply As MapEntityLoadReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.MapEntityLoadReply = MapEntityLoadReply
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class RSSGetFeedResponse
    
    ''' <summary>
    ''' Error header delivered with the RSS feed reply, bound from the SOAP headers.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    ''' <summary>
    ''' The RSS feed reply is the only body member. With IsWrapped false, its element name and
    ''' namespace must match the service's reply element exactly.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public RSSGetFeedReply As RSSGetFeedReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Fills both members of the RSS feed response. This is the same two-field pattern used by
    ''' every Response class above.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal RSSGetFeedReply As RSSGetFeedReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.RSSGetFeedReply = RSSGetFeedReply
    End Sub
End Class

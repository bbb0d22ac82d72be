' Defines SOAP message contracts for a service client. Each request class carries one body object,
' and each response class pairs an error header with one reply body. Every contract sets IsWrapped
' false, so the carried object is written as the direct child of the SOAP body instead of inside
' an element named after the operation. A request is built with its one-argument constructor and
' sent. The returned response exposes the header and the reply as separate public fields, and a
' reader should check both. The classes hold no shared state and no logic beyond assigning
' constructor arguments to fields.
Option Strict On
Option Explicit On



''' <summary>
''' Request contract for brand options. Because IsWrapped is false, the single body member below
''' becomes the immediate child of the SOAP body, so its element name and namespace are what the
''' service matches on. DebuggerStepThrough makes the debugger step over these constructors instead
''' of into them.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class ShellGetBrandOptionsRequest1
    
    ''' <summary>
    ''' Order 0 puts this object first in the body, and it is the only body part. No Name is given,
    ''' so the element is named after this field. The namespace must equal the one the service uses
    ''' for this element, or the body will not bind to this field.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public ShellGetBrandOptionsRequest As CustomEventManager.BBDorveTecWebSvc.ShellGetBrandOptionsRequest
    
    ''' <summary>
    ''' Leaves the body field Nothing until it is assigned, and nothing in this class stops the
    ''' request being sent with it empty.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the given object as the message body with no validation, so passing Nothing produces
    ''' a request whose body field is Nothing.
    ''' </summary>
    Public Sub New(ByVal ShellGetBrandOptionsRequest As CustomEventManager.BBDorveTecWebSvc.ShellGetBrandOptionsRequest)
        MyBase.New
        Me.ShellGetBrandOptionsRequest = ShellGetBrandOptionsRequest
    End Sub
End Class

''' <summary>
''' Response contract for brand options, with one header part and one body part. The error
''' information travels in a SOAP header beside the reply rather than replacing it, so a reader
''' needs to inspect both fields to interpret the result.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class ShellGetBrandOptionsResponse
    
    ''' <summary>
    ''' MessageHeader places this field in the SOAP header block rather than the body, qualified by
    ''' the same namespace as the body. If an incoming message carries no such header, the field
    ''' keeps its default of Nothing.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
    
    ''' <summary>
    ''' The reply object is the first and only body part of the response, read from the body element
    ''' that carries this field's name.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public ShellGetBrandOptionsReply As CustomEventManager.BBDorveTecWebSvc.ShellGetBrandOptionsReply
    
    ''' <summary>
    ''' Leaves both the header and the reply Nothing. They are assigned afterwards, either from an
    ''' incoming message or by code that builds a response by hand.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Assigns the header first and the reply second, matching the argument order. Either argument
    ''' may be Nothing, and neither is checked.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader, ByVal ShellGetBrandOptionsReply As CustomEventManager.BBDorveTecWebSvc.ShellGetBrandOptionsReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.ShellGetBrandOptionsReply = ShellGetBrandOptionsReply
    End Sub
End Class

''' <summary>
''' Navigation request contract, built on the same pattern as the brand-options request. It has one
''' unwrapped body part and no header members, so nothing of this class is written into the SOAP
''' header on the way out.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class ShellGetNavigationRequest1
    
    ''' <summary>
    ''' Sole body part at position 0. Because the contract is unwrapped, the element written for it
    ''' takes this member's name in the given namespace, so renaming the field changes what goes on
    ''' the wire.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public ShellGetNavigationRequest As CustomEventManager.BBDorveTecWebSvc.ShellGetNavigationRequest
    
    ''' <summary>
    ''' Empty form, for code that sets the body field after construction.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Wraps an existing navigation request object as the message body without altering it.
    ''' </summary>
    Public Sub New(ByVal ShellGetNavigationRequest As CustomEventManager.BBDorveTecWebSvc.ShellGetNavigationRequest)
        MyBase.New
        Me.ShellGetNavigationRequest = ShellGetNavigationRequest
    End Sub
End Class

''' <summary>
''' Navigation response contract. The error header and the reply are independent members, so a
''' message can carry either one without the other, and the absent one stays Nothing.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class ShellGetNavigationResponse
    
    ''' <summary>
    ''' Read from the SOAP header, not the body. Its element name defaults to this member's name
    ''' because the attribute sets no Name.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
    
    ''' <summary>
    ''' Body member in the service namespace. Order 0 matters only relative to other body members,
    ''' and this contract has none.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public ShellGetNavigationReply As CustomEventManager.BBDorveTecWebSvc.ShellGetNavigationReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Sets the header and then the reply. Each assignment touches its own field, so the order of
    ''' the two assignments has no effect.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader, ByVal ShellGetNavigationReply As CustomEventManager.BBDorveTecWebSvc.ShellGetNavigationReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.ShellGetNavigationReply = ShellGetNavigationReply
    End Sub
End Class

''' <summary>
''' Quick-find tasks request. EditorBrowsable Advanced keeps this wrapper out of member lists in
''' editors that are set to hide advanced members.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class ShellGetQuickFindTasksRequest1
    
    ''' <summary>
    ''' The query body object for the call. The trailing 1 in the class name keeps this wrapper
    ''' distinct from the body type of the same base name that it carries.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public ShellGetQuickFindTasksRequest As CustomEventManager.BBDorveTecWebSvc.ShellGetQuickFindTasksRequest
    
    ''' <summary>
    ''' Leaves the task query unset, with the field Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Puts the supplied query object into the body slot as given.
    ''' </summary>
    Public Sub New(ByVal ShellGetQuickFindTasksRequest As CustomEventManager.BBDorveTecWebSvc.ShellGetQuickFindTasksRequest)
        MyBase.New
        Me.ShellGetQuickFindTasksRequest = ShellGetQuickFindTasksRequest
    End Sub
End Class

''' <summary>
''' Quick-find tasks response, pairing the error header with the task reply in the same layout as
''' the other response contracts here.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class ShellGetQuickFindTasksResponse
    
    ''' <summary>
    ''' Header part for errors. It binds only when the incoming header's element name and namespace
    ''' both match this member.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
    
    ''' <summary>
    ''' The task list reply, placed as the only element directly under the SOAP body.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public ShellGetQuickFindTasksReply As CustomEventManager.BBDorveTecWebSvc.ShellGetQuickFindTasksReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Fills both message parts. Code that constructs a response this way controls both what lands
    ''' in the header and what lands in the body.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader, ByVal ShellGetQuickFindTasksReply As CustomEventManager.BBDorveTecWebSvc.ShellGetQuickFindTasksReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.ShellGetQuickFindTasksReply = ShellGetQuickFindTasksReply
    End Sub
End Class

''' <summary>
''' Request contract for fetching a single task. One unwrapped body part, no headers.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class ShellGetTaskRequest1
    
    ''' <summary>
    ''' Body object for the task fetch, serialized as the SOAP body's direct child at position 0.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public ShellGetTaskRequest As CustomEventManager.BBDorveTecWebSvc.ShellGetTaskRequest
    
    ''' <summary>
    ''' No-argument form. The body stays Nothing until assigned.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Accepts the task request object and assigns it to the body field unchanged.
    ''' </summary>
    Public Sub New(ByVal ShellGetTaskRequest As CustomEventManager.BBDorveTecWebSvc.ShellGetTaskRequest)
        MyBase.New
        Me.ShellGetTaskRequest = ShellGetTaskRequest
    End Sub
End Class

''' <summary>
''' Task response contract. The header member is declared before the body member, but that
''' declaration order does not matter: headers and body are separate sections of the SOAP envelope.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class ShellGetTaskResponse
    
    ''' <summary>
    ''' Error header for the task call. It is Nothing when the message omits it.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
    
    ''' <summary>
    ''' The task reply body, matched by element name and namespace within the unwrapped body.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public ShellGetTaskReply As CustomEventManager.BBDorveTecWebSvc.ShellGetTaskReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Sets the header and the reply from the arguments, Nothing allowed for either.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader, ByVal ShellGetTaskReply As CustomEventManager.BBDorveTecWebSvc.ShellGetTaskReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.ShellGetTaskReply = ShellGetTaskReply
    End Sub
End Class

''' <summary>
''' Task status request contract, carrying one body object and nothing in the header.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class ShellGetTaskStatusRequest1
    
    ''' <summary>
    ''' Status query body. With no wrapper element, this element alone forms the body content.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public ShellGetTaskStatusRequest As CustomEventManager.BBDorveTecWebSvc.ShellGetTaskStatusRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Wraps the status query object as the body, unchecked.
    ''' </summary>
    Public Sub New(ByVal ShellGetTaskStatusRequest As CustomEventManager.BBDorveTecWebSvc.ShellGetTaskStatusRequest)
        MyBase.New
        Me.ShellGetTaskStatusRequest = ShellGetTaskStatusRequest
    End Sub
End Class

''' <summary>
''' Task status response contract, with the same header and body split as the other responses.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class ShellGetTaskStatusResponse
    
    ''' <summary>
    ''' Status call error header. It stays Nothing if the incoming message has none.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
    
    ''' <summary>
    ''' Status reply, at position 0 of the body.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public ShellGetTaskStatusReply As CustomEventManager.BBDorveTecWebSvc.ShellGetTaskStatusReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Assigns the status header and reply, in argument order.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader, ByVal ShellGetTaskStatusReply As CustomEventManager.BBDorveTecWebSvc.ShellGetTaskStatusReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.ShellGetTaskStatusReply = ShellGetTaskStatusReply
    End Sub
End Class

''' <summary>
''' Task wizard request contract. One body part, unwrapped.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class ShellGetTaskWizardRequest1
    
    ''' <summary>
    ''' Wizard request body, written under the name of this field in the service namespace.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public ShellGetTaskWizardRequest As CustomEventManager.BBDorveTecWebSvc.ShellGetTaskWizardRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the wizard request object as the body with no validation.
    ''' </summary>
    Public Sub New(ByVal ShellGetTaskWizardRequest As CustomEventManager.BBDorveTecWebSvc.ShellGetTaskWizardRequest)
        MyBase.New
        Me.ShellGetTaskWizardRequest = ShellGetTaskWizardRequest
    End Sub
End Class

''' <summary>
''' Task wizard response contract.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class ShellGetTaskWizardResponse
    
    ''' <summary>
    ''' Error header for the wizard call, carried outside the body.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
    
    ''' <summary>
    ''' Wizard reply, the lone body element.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public ShellGetTaskWizardReply As CustomEventManager.BBDorveTecWebSvc.ShellGetTaskWizardReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Sets both parts. A Nothing header and a populated reply, or the reverse, are both accepted.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader, ByVal ShellGetTaskWizardReply As CustomEventManager.BBDorveTecWebSvc.ShellGetTaskWizardReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.ShellGetTaskWizardReply = ShellGetTaskWizardReply
    End Sub
End Class

''' <summary>
''' UI widget response contract, pairing an error header with the widget reply.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class ShellGetUIWidgetResponse
    
    ''' <summary>
    ''' Error header for the widget call. It is Nothing when absent from the message.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
    
    ''' <summary>
    ''' Widget reply, bound by element name and namespace under the SOAP body.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public ShellGetUIWidgetReply As CustomEventManager.BBDorveTecWebSvc.ShellGetUIWidgetReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Assigns the widget header and reply from the arguments.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader, ByVal ShellGetUIWidgetReply As CustomEventManager.BBDorveTecWebSvc.ShellGetUIWidgetReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.ShellGetUIWidgetReply = ShellGetUIWidgetReply
    End Sub
End Class

''' <summary>
''' Request contract listing the widgets available to a user. One unwrapped body part.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class ShellGetUserAvailableUIWidgetsRequest1
    
    ''' <summary>
    ''' Body object for the available-widgets query, at position 0.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public ShellGetUserAvailableUIWidgetsRequest As CustomEventManager.BBDorveTecWebSvc.ShellGetUserAvailableUIWidgetsRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Wraps the query object as the message body.
    ''' </summary>
    Public Sub New(ByVal ShellGetUserAvailableUIWidgetsRequest As CustomEventManager.BBDorveTecWebSvc.ShellGetUserAvailableUIWidgetsRequest)
        MyBase.New
        Me.ShellGetUserAvailableUIWidgetsRequest = ShellGetUserAvailableUIWidgetsRequest
    End Sub
End Class

''' <summary>
''' Available-widgets response contract.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class ShellGetUserAvailableUIWidgetsResponse
    
    ''' <summary>
    ''' Header part for errors on this call. It stays Nothing if not sent.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
    
    ''' <summary>
    ''' Reply listing the available widgets, the single body part.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public ShellGetUserAvailableUIWidgetsReply As CustomEventManager.BBDorveTecWebSvc.ShellGetUserAvailableUIWidgetsReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Fills the header and the reply. Neither argument is checked for Nothing.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader, ByVal ShellGetUserAvailableUIWidgetsReply As CustomEventManager.BBDorveTecWebSvc.ShellGetUserAvailableUIWidgetsReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.ShellGetUserAvailableUIWidgetsReply = ShellGetUserAvailableUIWidgetsReply
    End Sub
End Class

''' <summary>
''' Smart field information request contract, with one body part and no header.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class SmartFieldInformationRequest1
    
    ''' <summary>
    ''' Information query body, written directly under the SOAP body because the contract is
    ''' unwrapped.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public SmartFieldInformationRequest As CustomEventManager.BBDorveTecWebSvc.SmartFieldInformationRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Assigns the information query object as the body.
    ''' </summary>
    Public Sub New(ByVal SmartFieldInformationRequest As CustomEventManager.BBDorveTecWebSvc.SmartFieldInformationRequest)
        MyBase.New
        Me.SmartFieldInformationRequest = SmartFieldInformationRequest
    End Sub
End Class

''' <summary>
''' Smart field information response contract.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class SmartFieldInformationResponse
    
    ''' <summary>
    ''' Error header for the information call, left Nothing when absent.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
    
    ''' <summary>
    ''' Information reply, the only body element.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public SmartFieldInformationReply As CustomEventManager.BBDorveTecWebSvc.SmartFieldInformationReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Sets the header and the information reply, in argument order.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader, ByVal SmartFieldInformationReply As CustomEventManager.BBDorveTecWebSvc.SmartFieldInformationReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.SmartFieldInformationReply = SmartFieldInformationReply
    End Sub
End Class

''' <summary>
''' Smart field list response contract, pairing the error header with the list reply.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class SmartFieldListResponse
    
    ''' <summary>
    ''' List call error header, read from the SOAP header block.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
    
    ''' <summary>
    ''' List reply at body position 0.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public SmartFieldListReply As CustomEventManager.BBDorveTecWebSvc.SmartFieldListReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Assigns the list header and reply without validation.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader, ByVal SmartFieldListReply As CustomEventManager.BBDorveTecWebSvc.SmartFieldListReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.SmartFieldListReply = SmartFieldListReply
    End Sub
End Class

''' <summary>
''' Request contract for loading smart field parameters. One unwrapped body part.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class SmartFieldParametersLoadRequest1
    
    ''' <summary>
    ''' Parameter load body object, named after this field in the service namespace.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public SmartFieldParametersLoadRequest As CustomEventManager.BBDorveTecWebSvc.SmartFieldParametersLoadRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Wraps the parameter load object as the body.
    ''' </summary>
    Public Sub New(ByVal SmartFieldParametersLoadRequest As CustomEventManager.BBDorveTecWebSvc.SmartFieldParametersLoadRequest)
        MyBase.New
        Me.SmartFieldParametersLoadRequest = SmartFieldParametersLoadRequest
    End Sub
End Class

''' <summary>
''' Parameter load response contract.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class SmartFieldParametersLoadResponse
    
    ''' <summary>
    ''' Error header for the parameter load, Nothing when the message omits it.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
    
    ''' <summary>
    ''' Parameter load reply, the sole body part.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public SmartFieldParametersLoadReply As CustomEventManager.BBDorveTecWebSvc.SmartFieldParametersLoadReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Sets both parts of the parameter load response.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader, ByVal SmartFieldParametersLoadReply As CustomEventManager.BBDorveTecWebSvc.SmartFieldParametersLoadReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.SmartFieldParametersLoadReply = SmartFieldParametersLoadReply
    End Sub
End Class

''' <summary>
''' Request contract asking whether a smart field supports a web interface. One body part, no
''' header.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class SmartFieldSupportsWebUIRequest1
    
    ''' <summary>
    ''' Support query body, placed directly under the SOAP body.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public SmartFieldSupportsWebUIRequest As CustomEventManager.BBDorveTecWebSvc.SmartFieldSupportsWebUIRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Assigns the support query object as the body, unchecked.
    ''' </summary>
    Public Sub New(ByVal SmartFieldSupportsWebUIRequest As CustomEventManager.BBDorveTecWebSvc.SmartFieldSupportsWebUIRequest)
        MyBase.New
        Me.SmartFieldSupportsWebUIRequest = SmartFieldSupportsWebUIRequest
    End Sub
End Class

''' <summary>
''' Web interface support response contract.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class SmartFieldSupportsWebUIResponse
    
    ''' <summary>
    ''' Error header for the support query.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
    
    ''' <summary>
    ''' Support reply, read from the single body element.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public SmartFieldSupportsWebUIReply As CustomEventManager.BBDorveTecWebSvc.SmartFieldSupportsWebUIReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Sets the support header and reply in argument order.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader, ByVal SmartFieldSupportsWebUIReply As CustomEventManager.BBDorveTecWebSvc.SmartFieldSupportsWebUIReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.SmartFieldSupportsWebUIReply = SmartFieldSupportsWebUIReply
    End Sub
End Class

''' <summary>
''' Smart query list response contract, with an error header and a list reply.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class SmartQueryGetListResponse
    
    ''' <summary>
    ''' Error header for the list call. It remains Nothing if absent.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
    
    ''' <summary>
    ''' Smart query list reply at body position 0.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public SmartQueryGetListReply As CustomEventManager.BBDorveTecWebSvc.SmartQueryGetListReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Assigns the list header and reply.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader, ByVal SmartQueryGetListReply As CustomEventManager.BBDorveTecWebSvc.SmartQueryGetListReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.SmartQueryGetListReply = SmartQueryGetListReply
    End Sub
End Class

''' <summary>
''' Smart query metadata request contract, carrying one body object and no header members.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class SmartQueryGetMetaDataRequest1
    
    ''' <summary>
    ''' Metadata query body. It is the only element under the SOAP body.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public SmartQueryGetMetaDataRequest As CustomEventManager.BBDorveTecWebSvc.SmartQueryGetMetaDataRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Wraps the metadata query object as the body.
    ''' </summary>
    Public Sub New(ByVal SmartQueryGetMetaDataRequest As CustomEventManager.BBDorveTecWebSvc.SmartQueryGetMetaDataRequest)
        MyBase.New
        Me.SmartQueryGetMetaDataRequest = SmartQueryGetMetaDataRequest
    End Sub
End Class

''' <summary>
''' Smart query instance delete request contract. One unwrapped body part.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class SmartQueryInstanceDeleteRequest1
    
    ''' <summary>
    ''' Delete request body, named after this field in the service namespace.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public SmartQueryInstanceDeleteRequest As CustomEventManager.BBDorveTecWebSvc.SmartQueryInstanceDeleteRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Assigns the delete request object as the body, with no check for Nothing.
    ''' </summary>
    Public Sub New(ByVal SmartQueryInstanceDeleteRequest As CustomEventManager.BBDorveTecWebSvc.SmartQueryInstanceDeleteRequest)
        MyBase.New
        Me.SmartQueryInstanceDeleteRequest = SmartQueryInstanceDeleteRequest
    End Sub
End Class

''' <summary>
''' Smart query instance delete response contract. As in the other responses, the error header and
''' the reply are separate members, so the outcome depends on reading both.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class SmartQueryInstanceDeleteResponse
    
    ''' <summary>
    ''' Error header for the delete call, Nothing when the message has none.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
    
    ''' <summary>
    ''' Delete reply, the single body part at position 0.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public SmartQueryInstanceDeleteReply As CustomEventManager.BBDorveTecWebSvc.SmartQueryInstanceDeleteReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Sets the delete header first and the reply second. Both arguments are accepted as given,
    ''' including Nothing.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader, ByVal SmartQueryInstanceDeleteReply As CustomEventManager.BBDorveTecWebSvc.SmartQueryInstanceDeleteReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.SmartQueryInstanceDeleteReply = SmartQueryInstanceDeleteReply
    End Sub
End Class

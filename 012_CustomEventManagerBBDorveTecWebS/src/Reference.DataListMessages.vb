' Defines the SOAP message shapes for a web service's data forms, data lists, email, export
' definitions and global changes, as message contracts that the service model maps straight onto
' envelopes. Every class whose name ends in Response carries a ResponseErrorHeader in the SOAP
' Header and one reply object as the whole Body. Every class ending in Request1 carries one
' request object as the whole Body and declares no header. A request object goes into the
' one-argument constructor of its wrapper, and on the way back the header and body of an envelope
' fill the two public fields of a response. The classes share no state and need no call order, and
' Option Strict and Option Explicit rule out implicit narrowing conversions, late binding and
' undeclared variables throughout.
Option Strict On
Option Explicit On



<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class DataFormSupportsWebUIResponse
    
    ''' <summary>
    ''' The header attribute places this field in the SOAP Header rather than the Body. No Name is
    ''' given, so the header element takes the field's own name; renaming the field changes the
    ''' element the service model looks for. The namespace string must also stay exactly as written,
    ''' or an incoming header will not bind to this field.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As Global.CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
    
    ''' <summary>
    ''' Because IsWrapped is false, no element named after the operation encloses the body. The Body
    ''' therefore holds just one DataFormSupportsWebUIReply element in the contract namespace. Order
    ''' 0 sets its position among body members, and as the only body member it is the entire body.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public DataFormSupportsWebUIReply As Global.CustomEventManager.BBDorveTecWebSvc.DataFormSupportsWebUIReply
    
    ''' <summary>
    ''' Leaves both ResponseErrorHeader and DataFormSupportsWebUIReply as Nothing, so a response
    ''' built this way has an empty header and body until the public fields are assigned.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Fills header and body in one call. Neither argument is checked, so either field may end up
    ''' Nothing.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As Global.CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader, ByVal DataFormSupportsWebUIReply As Global.CustomEventManager.BBDorveTecWebSvc.DataFormSupportsWebUIReply)
        MyBase.New
        ' Me. is needed here because VB names are case-insensitive and the parameter has the same
        ' name as the field, so inside this constructor the bare name means the parameter.
        ' Dropping Me. would assign the parameter to itself and leave the field Nothing.
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.DataFormSupportsWebUIReply = DataFormSupportsWebUIReply
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class DataListGetMetaDataResponse
    
    ''' <summary>
    ''' In this response too, the error header travels in the SOAP Header beside the metadata reply,
    ''' not inside it. Code that inspects only DataListGetMetaDataReply therefore never sees what
    ''' ResponseErrorHeader holds.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As Global.CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
    
    ''' <summary>
    ''' For this operation the unwrapped Body contains exactly one DataListGetMetaDataReply element,
    ''' and its element name is taken from the field name.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public DataListGetMetaDataReply As Global.CustomEventManager.BBDorveTecWebSvc.DataListGetMetaDataReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' The parameters share the field names, so callers can use named arguments. For example, New
    ''' DataListGetMetaDataResponse(ResponseErrorHeader:=h, DataListGetMetaDataReply:=r) sets each
    ''' field explicitly regardless of argument position.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As Global.CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader, ByVal DataListGetMetaDataReply As Global.CustomEventManager.BBDorveTecWebSvc.DataListGetMetaDataReply)
        MyBase.New
        ' The two assignments are independent of each other, so their order has no effect on the
        ' result.
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.DataListGetMetaDataReply = DataListGetMetaDataReply
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class DataListLoadMoreResponse
    
    ''' <summary>
    ''' The header member here has the same type, name and namespace as in every other response
    ''' class in this file. An error header from this operation is therefore shaped and located
    ''' exactly like the others.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As Global.CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
    
    ''' <summary>
    ''' The field name and the namespace together identify the reply element. Changing either one
    ''' would stop an incoming DataListLoadMoreReply element from binding to this field.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public DataListLoadMoreReply As Global.CustomEventManager.BBDorveTecWebSvc.DataListLoadMoreReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Use this form when a response object is assembled in code. The parameterless form above is
    ''' the one that leaves both fields empty.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As Global.CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader, ByVal DataListLoadMoreReply As Global.CustomEventManager.BBDorveTecWebSvc.DataListLoadMoreReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        ' Stores the load-more reply. Like the header assignment before it, this line relies on
        ' Me. to reach the field rather than the same-named parameter.
        Me.DataListLoadMoreReply = DataListLoadMoreReply
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class SimpleDataListGetMetaDataRequest1
    
    ''' <summary>
    ''' A request wrapper declares only a body member and no MessageHeader field, so the envelope
    ''' built from it carries no ResponseErrorHeader. The wrapped SimpleDataListGetMetaDataRequest
    ''' is the entire unwrapped Body.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public SimpleDataListGetMetaDataRequest As Global.CustomEventManager.BBDorveTecWebSvc.SimpleDataListGetMetaDataRequest
    
    ''' <summary>
    ''' Leaves SimpleDataListGetMetaDataRequest as Nothing, so the wrapper carries no request
    ''' content until that field is assigned.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' The wrapper's name ends in 1, so it differs from the type of its single field only by that
    ''' digit. The field holds the request data, and this class places that data in the message.
    ''' </summary>
    Public Sub New(ByVal SimpleDataListGetMetaDataRequest As Global.CustomEventManager.BBDorveTecWebSvc.SimpleDataListGetMetaDataRequest)
        MyBase.New
        ' This single assignment completes the wrapper, since the class holds no other state.
        Me.SimpleDataListGetMetaDataRequest = SimpleDataListGetMetaDataRequest
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class SimpleDataListGetMetaDataResponse
    
    ''' <summary>
    ''' Unlike the request wrapper above, which declares no header field, this response reads
    ''' ResponseErrorHeader from the SOAP Header in addition to its body.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As Global.CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
    
    ''' <summary>
    ''' The Body holds one SimpleDataListGetMetaDataReply element. Order 0 is its position, which
    ''' matters only once a second body member exists.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public SimpleDataListGetMetaDataReply As Global.CustomEventManager.BBDorveTecWebSvc.SimpleDataListGetMetaDataReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Assigns both fields straight from the arguments, with no validation or other work.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As Global.CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader, ByVal SimpleDataListGetMetaDataReply As Global.CustomEventManager.BBDorveTecWebSvc.SimpleDataListGetMetaDataReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.SimpleDataListGetMetaDataReply = SimpleDataListGetMetaDataReply
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class SimpleDataListGetTranslationRequest1
    
    ''' <summary>
    ''' For translation, the SimpleDataListGetTranslationRequest element is the whole SOAP Body in
    ''' the contract namespace, and no header is read or written for this message.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public SimpleDataListGetTranslationRequest As Global.CustomEventManager.BBDorveTecWebSvc.SimpleDataListGetTranslationRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Passing Nothing here produces a wrapper whose only body member is Nothing.
    ''' </summary>
    Public Sub New(ByVal SimpleDataListGetTranslationRequest As Global.CustomEventManager.BBDorveTecWebSvc.SimpleDataListGetTranslationRequest)
        MyBase.New
        Me.SimpleDataListGetTranslationRequest = SimpleDataListGetTranslationRequest
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class SimpleDataListGetTranslationResponse
    
    ''' <summary>
    ''' The header field's type, name and namespace are identical in every response class in this
    ''' file. A change to the header contract has to be repeated in each class to keep them alike.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As Global.CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
    
    ''' <summary>
    ''' The translation reply element is bound by the field name SimpleDataListGetTranslationReply
    ''' and the contract namespace, and Order 0 puts it first in the Body.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public SimpleDataListGetTranslationReply As Global.CustomEventManager.BBDorveTecWebSvc.SimpleDataListGetTranslationReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Assembles a translation response from a header and a reply. The header comes first in the
    ''' parameter list, matching the order in which the fields are declared.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As Global.CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader, ByVal SimpleDataListGetTranslationReply As Global.CustomEventManager.BBDorveTecWebSvc.SimpleDataListGetTranslationReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.SimpleDataListGetTranslationReply = SimpleDataListGetTranslationReply
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class SimpleDataListLoadResponse
    
    ''' <summary>
    ''' This field is declared before the body member, but that order does not decide where it goes
    ''' in the envelope. Header or Body placement comes from the attribute on each field.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As Global.CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
    
    ''' <summary>
    ''' The load reply is the only body member, so with IsWrapped false the SOAP Body for this
    ''' message is a single SimpleDataListLoadReply element and nothing else.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public SimpleDataListLoadReply As Global.CustomEventManager.BBDorveTecWebSvc.SimpleDataListLoadReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Under Option Strict, callers must pass values that are already of these service types or
    ''' widen to them, because narrowing conversions are rejected at compile time.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As Global.CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader, ByVal SimpleDataListLoadReply As Global.CustomEventManager.BBDorveTecWebSvc.SimpleDataListLoadReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.SimpleDataListLoadReply = SimpleDataListLoadReply
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class EmailGetDbMailConfigInfoResponse
    
    ''' <summary>
    ''' For the mail configuration operation, error information arrives in this header, separate
    ''' from EmailGetDbMailConfigInfoReply in the Body.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As Global.CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
    
    ''' <summary>
    ''' XML element names are case-sensitive, so changing even the letter case of this field name
    ''' changes the body element it binds to.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public EmailGetDbMailConfigInfoReply As Global.CustomEventManager.BBDorveTecWebSvc.EmailGetDbMailConfigInfoReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' DebuggerStepThrough on the class makes the debugger step over this constructor rather than
    ''' into it when a response is built directly.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As Global.CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader, ByVal EmailGetDbMailConfigInfoReply As Global.CustomEventManager.BBDorveTecWebSvc.EmailGetDbMailConfigInfoReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.EmailGetDbMailConfigInfoReply = EmailGetDbMailConfigInfoReply
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class EmailSendToAppUserRequest1
    
    ''' <summary>
    ''' The EmailSendToAppUserRequest element forms the whole unwrapped Body, and the class declares
    ''' no header member.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public EmailSendToAppUserRequest As Global.CustomEventManager.BBDorveTecWebSvc.EmailSendToAppUserRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Wraps an existing EmailSendToAppUserRequest. The wrapper adds only its placement in the
    ''' message, so all request content lives in that object.
    ''' </summary>
    Public Sub New(ByVal EmailSendToAppUserRequest As Global.CustomEventManager.BBDorveTecWebSvc.EmailSendToAppUserRequest)
        MyBase.New
        Me.EmailSendToAppUserRequest = EmailSendToAppUserRequest
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class EmailSendToAppUserResponse
    
    ''' <summary>
    ''' The error header for the send-to-app-user reply sits in the SOAP Header, while the reply
    ''' alone fills the Body because IsWrapped is false.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As Global.CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
    
    ''' <summary>
    ''' The reply element for the send operation is bound by field name and namespace at body
    ''' position 0.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public EmailSendToAppUserReply As Global.CustomEventManager.BBDorveTecWebSvc.EmailSendToAppUserReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' EditorBrowsable Advanced on the class can hide it from default member lists in the editor,
    ''' but it stays fully usable from code.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As Global.CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader, ByVal EmailSendToAppUserReply As Global.CustomEventManager.BBDorveTecWebSvc.EmailSendToAppUserReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.EmailSendToAppUserReply = EmailSendToAppUserReply
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class GetGeneralPurposeEmailStatusRequest1
    
    ''' <summary>
    ''' In the status query, GetGeneralPurposeEmailStatusRequest is the lone body element, and it
    ''' binds only while its namespace matches the service's exactly.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public GetGeneralPurposeEmailStatusRequest As Global.CustomEventManager.BBDorveTecWebSvc.GetGeneralPurposeEmailStatusRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the status request object as given, without checking it.
    ''' </summary>
    Public Sub New(ByVal GetGeneralPurposeEmailStatusRequest As Global.CustomEventManager.BBDorveTecWebSvc.GetGeneralPurposeEmailStatusRequest)
        MyBase.New
        Me.GetGeneralPurposeEmailStatusRequest = GetGeneralPurposeEmailStatusRequest
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class GetGeneralPurposeEmailStatusResponse
    
    ''' <summary>
    ''' The status query's error details arrive here, so this field can be read independently of the
    ''' status reply in the Body.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As Global.CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
    
    ''' <summary>
    ''' The status reply element sits at body position 0 and takes its name from this field.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public GetGeneralPurposeEmailStatusReply As Global.CustomEventManager.BBDorveTecWebSvc.GetGeneralPurposeEmailStatusReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' The two arguments map one-to-one onto the same-named fields.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As Global.CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader, ByVal GetGeneralPurposeEmailStatusReply As Global.CustomEventManager.BBDorveTecWebSvc.GetGeneralPurposeEmailStatusReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.GetGeneralPurposeEmailStatusReply = GetGeneralPurposeEmailStatusReply
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class SendGeneralPurposeEmailRequest1
    
    ''' <summary>
    ''' The send request wrapper has one body member and no header, the same shape as the
    ''' status-query wrapper above.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public SendGeneralPurposeEmailRequest As Global.CustomEventManager.BBDorveTecWebSvc.SendGeneralPurposeEmailRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Takes the send request object and makes it the only body member of the message.
    ''' </summary>
    Public Sub New(ByVal SendGeneralPurposeEmailRequest As Global.CustomEventManager.BBDorveTecWebSvc.SendGeneralPurposeEmailRequest)
        MyBase.New
        Me.SendGeneralPurposeEmailRequest = SendGeneralPurposeEmailRequest
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class SendGeneralPurposeEmailResponse
    
    ''' <summary>
    ''' Because this header field is separate from the send reply, an error header and a reply can
    ''' arrive together in one envelope.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As Global.CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
    
    ''' <summary>
    ''' The Body for this response is the SendGeneralPurposeEmailReply element alone, with no
    ''' enclosing operation element.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public SendGeneralPurposeEmailReply As Global.CustomEventManager.BBDorveTecWebSvc.SendGeneralPurposeEmailReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' The parameterized form lets a complete send response be built in one expression.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As Global.CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader, ByVal SendGeneralPurposeEmailReply As Global.CustomEventManager.BBDorveTecWebSvc.SendGeneralPurposeEmailReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.SendGeneralPurposeEmailReply = SendGeneralPurposeEmailReply
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class ExportDefinitionGetIDByNameRequest1
    
    ''' <summary>
    ''' For the name-lookup request, the ExportDefinitionGetIDByNameRequest element is sent
    ''' unwrapped as the whole Body.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public ExportDefinitionGetIDByNameRequest As Global.CustomEventManager.BBDorveTecWebSvc.ExportDefinitionGetIDByNameRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Wraps the lookup request. A Nothing argument leaves the Body member empty.
    ''' </summary>
    Public Sub New(ByVal ExportDefinitionGetIDByNameRequest As Global.CustomEventManager.BBDorveTecWebSvc.ExportDefinitionGetIDByNameRequest)
        MyBase.New
        Me.ExportDefinitionGetIDByNameRequest = ExportDefinitionGetIDByNameRequest
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class ExportDefinitionGetIDByNameResponse
    
    ''' <summary>
    ''' The lookup's error header is kept apart from the ID reply, so the reply field alone does not
    ''' show whether the header reported anything.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As Global.CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
    
    ''' <summary>
    ''' The lookup reply binds to this field by its exact name within the contract namespace.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public ExportDefinitionGetIDByNameReply As Global.CustomEventManager.BBDorveTecWebSvc.ExportDefinitionGetIDByNameReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Sets the lookup response's header and reply from the two arguments.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As Global.CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader, ByVal ExportDefinitionGetIDByNameReply As Global.CustomEventManager.BBDorveTecWebSvc.ExportDefinitionGetIDByNameReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.ExportDefinitionGetIDByNameReply = ExportDefinitionGetIDByNameReply
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class ExportDefinitionLoadRequest1
    
    ''' <summary>
    ''' The load request for an export definition follows the same pattern: a single unwrapped body
    ''' element and no header field.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public ExportDefinitionLoadRequest As Global.CustomEventManager.BBDorveTecWebSvc.ExportDefinitionLoadRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the supplied ExportDefinitionLoadRequest as the message body member.
    ''' </summary>
    Public Sub New(ByVal ExportDefinitionLoadRequest As Global.CustomEventManager.BBDorveTecWebSvc.ExportDefinitionLoadRequest)
        MyBase.New
        Me.ExportDefinitionLoadRequest = ExportDefinitionLoadRequest
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class ExportDefinitionLoadResponse
    
    ''' <summary>
    ''' Error header for an export definition load, read from the SOAP Header under this field's
    ''' name.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As Global.CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
    
    ''' <summary>
    ''' ExportDefinitionLoadReply is the entire Body of the load response, at position 0.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public ExportDefinitionLoadReply As Global.CustomEventManager.BBDorveTecWebSvc.ExportDefinitionLoadReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Both fields are public, so this constructor is a shortcut for the same two assignments made
    ''' from outside the class.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As Global.CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader, ByVal ExportDefinitionLoadReply As Global.CustomEventManager.BBDorveTecWebSvc.ExportDefinitionLoadReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.ExportDefinitionLoadReply = ExportDefinitionLoadReply
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class ExportDefinitionSaveRequest1
    
    ''' <summary>
    ''' The save request carries the ExportDefinitionSaveRequest as its only body element, with no
    ''' header.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public ExportDefinitionSaveRequest As Global.CustomEventManager.BBDorveTecWebSvc.ExportDefinitionSaveRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Wraps the save request without checking or changing it.
    ''' </summary>
    Public Sub New(ByVal ExportDefinitionSaveRequest As Global.CustomEventManager.BBDorveTecWebSvc.ExportDefinitionSaveRequest)
        MyBase.New
        Me.ExportDefinitionSaveRequest = ExportDefinitionSaveRequest
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class ExportDefinitionSaveResponse
    
    ''' <summary>
    ''' Error header for a save, carried in the SOAP Header so it is available alongside
    ''' ExportDefinitionSaveReply.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As Global.CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
    
    ''' <summary>
    ''' The save reply is the lone body member, so its element is all the Body contains.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public ExportDefinitionSaveReply As Global.CustomEventManager.BBDorveTecWebSvc.ExportDefinitionSaveReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Builds a save response, with the header first and the reply second, as the fields are
    ''' declared.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As Global.CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader, ByVal ExportDefinitionSaveReply As Global.CustomEventManager.BBDorveTecWebSvc.ExportDefinitionSaveReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.ExportDefinitionSaveReply = ExportDefinitionSaveReply
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class GlobalChangeInformationRequest1
    
    ''' <summary>
    ''' The GlobalChangeInformationRequest element becomes the whole Body, and this wrapper sends
    ''' nothing in the Header.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public GlobalChangeInformationRequest As Global.CustomEventManager.BBDorveTecWebSvc.GlobalChangeInformationRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' The one-argument constructor makes this request wrapper ready to send in a single call.
    ''' </summary>
    Public Sub New(ByVal GlobalChangeInformationRequest As Global.CustomEventManager.BBDorveTecWebSvc.GlobalChangeInformationRequest)
        MyBase.New
        Me.GlobalChangeInformationRequest = GlobalChangeInformationRequest
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class GlobalChangeInformationResponse
    
    ''' <summary>
    ''' Global change information responses carry errors here, in the same header element as every
    ''' other response in this file.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As Global.CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
    
    ''' <summary>
    ''' The information reply sits alone in the unwrapped Body and is bound by this field's name and
    ''' namespace.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public GlobalChangeInformationReply As Global.CustomEventManager.BBDorveTecWebSvc.GlobalChangeInformationReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Assigns the information response's header and reply without further processing.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As Global.CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader, ByVal GlobalChangeInformationReply As Global.CustomEventManager.BBDorveTecWebSvc.GlobalChangeInformationReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.GlobalChangeInformationReply = GlobalChangeInformationReply
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class GlobalChangeListResponse
    
    ''' <summary>
    ''' This response is listed here with no request wrapper of its own, yet its header declaration
    ''' is the same as every other response's.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As Global.CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
    
    ''' <summary>
    ''' The GlobalChangeListReply element is the whole Body. Order 0 gives its position, with no
    ''' other body member to order against.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public GlobalChangeListReply As Global.CustomEventManager.BBDorveTecWebSvc.GlobalChangeListReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Builds a list response directly from a header and a reply.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As Global.CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader, ByVal GlobalChangeListReply As Global.CustomEventManager.BBDorveTecWebSvc.GlobalChangeListReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.GlobalChangeListReply = GlobalChangeListReply
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class GlobalChangeParametersLoadRequest1
    
    ''' <summary>
    ''' The parameters-load request has the same body-only, unwrapped shape as the other Request1
    ''' wrappers, carrying GlobalChangeParametersLoadRequest.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public GlobalChangeParametersLoadRequest As Global.CustomEventManager.BBDorveTecWebSvc.GlobalChangeParametersLoadRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Wraps the parameters-load request object as the message body.
    ''' </summary>
    Public Sub New(ByVal GlobalChangeParametersLoadRequest As Global.CustomEventManager.BBDorveTecWebSvc.GlobalChangeParametersLoadRequest)
        MyBase.New
        ' This assignment is the constructor's only work, and Me. directs it to the field instead
        ' of the same-named parameter.
        Me.GlobalChangeParametersLoadRequest = GlobalChangeParametersLoadRequest
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class GlobalChangeParametersLoadResponse
    
    ''' <summary>
    ''' The error header for the parameters load is read from the SOAP Header, separate from the
    ''' reply.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As Global.CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
    
    ''' <summary>
    ''' GlobalChangeParametersLoadReply forms the entire Body of this response, bound by field name
    ''' and namespace.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public GlobalChangeParametersLoadReply As Global.CustomEventManager.BBDorveTecWebSvc.GlobalChangeParametersLoadReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Fills both fields of the parameters-load response in one call, with no argument checked for
    ''' Nothing.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As Global.CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader, ByVal GlobalChangeParametersLoadReply As Global.CustomEventManager.BBDorveTecWebSvc.GlobalChangeParametersLoadReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        ' This is the last assignment, and afterwards the response holds exactly the header and
        ' reply that were passed in.
        Me.GlobalChangeParametersLoadReply = GlobalChangeParametersLoadReply
    End Sub
End Class

' Defines unwrapped WCF message contracts for the service's business process, catalog browser and
' code table entry operations. Each class whose name ends in "Request1" carries exactly one body
' member, which holds the inner request object of the same name without the suffix. Each class
' whose name ends in "Response" puts a ResponseErrorHeader into the SOAP header and one reply
' object into the body. Because IsWrapped is false, the body member is written as the direct child
' of the SOAP body and not inside an element named after the operation. Constructors only copy
' their arguments into public fields and check nothing.
Imports Microsoft.VisualBasic
Imports System
Imports System.ServiceModel



<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class BusinessProcessInformationResponse
    
    ''' <summary>
    ''' The error header travels in the SOAP header, separate from the reply payload, so a caller
    ''' can inspect it even when the reply field is empty. The namespace here has to match what the
    ''' service sends, or the incoming header element will not be bound to this field.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    ''' <summary>
    ''' With IsWrapped false, this reply element sits directly under the SOAP body. Order 0 puts it
    ''' first among body members, which only matters if another body member is added to the class.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public BusinessProcessInformationReply As BusinessProcessInformationReply
    
    ''' <summary>
    ''' Leaves both the header and the reply as Nothing, so callers can assign the public fields one
    ''' at a time afterwards.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Builds the whole response in one call. Neither argument is checked, so passing Nothing just
    ''' leaves that field Nothing.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal BusinessProcessInformationReply As BusinessProcessInformationReply)
        MyBase.New
        ' Visual Basic names are case-insensitive and the parameter has the same name as the
        ' field, so the parameter hides the field inside this constructor. The Me qualifier is
        ' what makes the assignment target the field; without it the parameter would be assigned
        ' to itself and the field would stay Nothing.
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.BusinessProcessInformationReply = BusinessProcessInformationReply
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class BusinessProcessOutputLoadRequest1
    
    ''' <summary>
    ''' The wrapper's name ends in 1 because the inner body type already uses the plain name. For
    ''' example, New BusinessProcessOutputLoadRequest1(r) sends r, a
    ''' BusinessProcessOutputLoadRequest, as the only element in the body.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public BusinessProcessOutputLoadRequest As BusinessProcessOutputLoadRequest
    
    ''' <summary>
    ''' Creates the wrapper with an empty body field. The body field must be set before sending, or
    ''' the message carries no request object.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Wraps an existing inner request object without copying or validating it, so later changes to
    ''' that object before sending show up in the message.
    ''' </summary>
    Public Sub New(ByVal BusinessProcessOutputLoadRequest As BusinessProcessOutputLoadRequest)
        MyBase.New
        ' Me is needed here for the same reason as in the other constructors: the parameter's name
        ' matches the field's name, so without Me the assignment would never reach the field.
        Me.BusinessProcessOutputLoadRequest = BusinessProcessOutputLoadRequest
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class BusinessProcessOutputLoadResponse
    
    ''' <summary>
    ''' This is the same header field as in the other response classes, so one piece of
    ''' error-checking code can read ResponseErrorHeader from any of these responses.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    ''' <summary>
    ''' This is the only body element of the output-load response. It is read directly from under
    ''' the SOAP body because the contract is unwrapped.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public BusinessProcessOutputLoadReply As BusinessProcessOutputLoadReply
    
    ''' <summary>
    ''' Creates an empty response with no header and no reply.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' The argument order is header first, then reply. This order is the same for every response
    ''' constructor in this file.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal BusinessProcessOutputLoadReply As BusinessProcessOutputLoadReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.BusinessProcessOutputLoadReply = BusinessProcessOutputLoadReply
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class CatalogBrowserGetCatalogItemRequest1
    
    ''' <summary>
    ''' The catalog item request is the sole body member, placed directly under the SOAP body
    ''' because the contract is unwrapped.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public CatalogBrowserGetCatalogItemRequest As CatalogBrowserGetCatalogItemRequest
    
    ''' <summary>
    ''' Leaves CatalogBrowserGetCatalogItemRequest as Nothing until it is assigned.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the given inner request as the message body, without any check.
    ''' </summary>
    Public Sub New(ByVal CatalogBrowserGetCatalogItemRequest As CatalogBrowserGetCatalogItemRequest)
        MyBase.New
        Me.CatalogBrowserGetCatalogItemRequest = CatalogBrowserGetCatalogItemRequest
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class CatalogBrowserGetCatalogItemResponse
    
    ''' <summary>
    ''' The error header is read from the SOAP header, independent of the catalog item reply in the
    ''' body.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    ''' <summary>
    ''' The catalog item reply is taken from the body element in the given namespace and at position
    ''' 0.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public CatalogBrowserGetCatalogItemReply As CatalogBrowserGetCatalogItemReply
    
    ''' <summary>
    ''' Both fields start as Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Assigns the header and the reply in the order they are passed; there is no cross-check
    ''' between them.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal CatalogBrowserGetCatalogItemReply As CatalogBrowserGetCatalogItemReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.CatalogBrowserGetCatalogItemReply = CatalogBrowserGetCatalogItemReply
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class CatalogBrowserGetCatalogResourceRequest1
    
    ''' <summary>
    ''' With an unwrapped contract there is only one top-level body element, so this resource
    ''' request object is the entire body.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public CatalogBrowserGetCatalogResourceRequest As CatalogBrowserGetCatalogResourceRequest
    
    ''' <summary>
    ''' An empty wrapper, to be filled through the public field.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Keeps a reference to the caller's inner resource request.
    ''' </summary>
    Public Sub New(ByVal CatalogBrowserGetCatalogResourceRequest As CatalogBrowserGetCatalogResourceRequest)
        MyBase.New
        Me.CatalogBrowserGetCatalogResourceRequest = CatalogBrowserGetCatalogResourceRequest
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class CatalogBrowserGetCatalogResourceResponse
    
    ''' <summary>
    ''' The resource response's error information travels in the header, apart from the reply below.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    ''' <summary>
    ''' The resource reply is the single body member at Order 0.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public CatalogBrowserGetCatalogResourceReply As CatalogBrowserGetCatalogResourceReply
    
    ''' <summary>
    ''' Produces a response with neither part set.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Fills the header and the reply in one step and checks neither value.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal CatalogBrowserGetCatalogResourceReply As CatalogBrowserGetCatalogResourceReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.CatalogBrowserGetCatalogResourceReply = CatalogBrowserGetCatalogResourceReply
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class CatalogBrowserGetDependencyTreeRequest1
    
    ''' <summary>
    ''' The dependency tree request is the only body part of this message.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public CatalogBrowserGetDependencyTreeRequest As CatalogBrowserGetDependencyTreeRequest
    
    ''' <summary>
    ''' Starts with no inner request.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Puts the given dependency tree request into the body field as it is.
    ''' </summary>
    Public Sub New(ByVal CatalogBrowserGetDependencyTreeRequest As CatalogBrowserGetDependencyTreeRequest)
        MyBase.New
        Me.CatalogBrowserGetDependencyTreeRequest = CatalogBrowserGetDependencyTreeRequest
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class CatalogBrowserGetDependencyTreeResponse
    
    ''' <summary>
    ''' The dependency tree response reports errors through the SOAP header, matching the pattern of
    ''' the other response classes.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    ''' <summary>
    ''' The dependency tree reply sits directly in the body under the service namespace.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public CatalogBrowserGetDependencyTreeReply As CatalogBrowserGetDependencyTreeReply
    
    ''' <summary>
    ''' Leaves both the header and the reply unset.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' A caller that builds a response by hand passes the header first, then the tree reply.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal CatalogBrowserGetDependencyTreeReply As CatalogBrowserGetDependencyTreeReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.CatalogBrowserGetDependencyTreeReply = CatalogBrowserGetDependencyTreeReply
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class CatalogBrowserGetItemByIDRequest1
    
    ''' <summary>
    ''' The lookup-by-ID request object is the entire unwrapped body.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public CatalogBrowserGetItemByIDRequest As CatalogBrowserGetItemByIDRequest
    
    ''' <summary>
    ''' The body field starts empty.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the ID lookup request without examining its contents.
    ''' </summary>
    Public Sub New(ByVal CatalogBrowserGetItemByIDRequest As CatalogBrowserGetItemByIDRequest)
        MyBase.New
        Me.CatalogBrowserGetItemByIDRequest = CatalogBrowserGetItemByIDRequest
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class CatalogBrowserGetItemByIDResponse
    
    ''' <summary>
    ''' The error header for the ID lookup is kept in the SOAP header, not mixed into the reply.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    ''' <summary>
    ''' The ID lookup reply is the only body element, at Order 0.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public CatalogBrowserGetItemByIDReply As CatalogBrowserGetItemByIDReply
    
    ''' <summary>
    ''' An empty ID lookup response.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Copies both arguments straight into the fields.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal CatalogBrowserGetItemByIDReply As CatalogBrowserGetItemByIDReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.CatalogBrowserGetItemByIDReply = CatalogBrowserGetItemByIDReply
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class CatalogBrowserGetItemsRequest1
    
    ''' <summary>
    ''' The items request forms the whole message body. Because the contract is unwrapped, no
    ''' operation-named wrapper element surrounds it.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public CatalogBrowserGetItemsRequest As CatalogBrowserGetItemsRequest
    
    ''' <summary>
    ''' Has no body value until one is assigned.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Wraps the given items request as the single body part.
    ''' </summary>
    Public Sub New(ByVal CatalogBrowserGetItemsRequest As CatalogBrowserGetItemsRequest)
        MyBase.New
        Me.CatalogBrowserGetItemsRequest = CatalogBrowserGetItemsRequest
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class CatalogBrowserGetItemsResponse
    
    ''' <summary>
    ''' The items response places its error information in the header.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    ''' <summary>
    ''' The items reply is read from directly under the SOAP body.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public CatalogBrowserGetItemsReply As CatalogBrowserGetItemsReply
    
    ''' <summary>
    ''' Both the header and the reply remain Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Header first, reply second, with no validation of either.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal CatalogBrowserGetItemsReply As CatalogBrowserGetItemsReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.CatalogBrowserGetItemsReply = CatalogBrowserGetItemsReply
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class CatalogBrowserLoadCatalogItemRequest1
    
    ''' <summary>
    ''' The load catalog item request is the one body member.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public CatalogBrowserLoadCatalogItemRequest As CatalogBrowserLoadCatalogItemRequest
    
    ''' <summary>
    ''' The inner request stays unset.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Assigns the given load request to the body field.
    ''' </summary>
    Public Sub New(ByVal CatalogBrowserLoadCatalogItemRequest As CatalogBrowserLoadCatalogItemRequest)
        MyBase.New
        Me.CatalogBrowserLoadCatalogItemRequest = CatalogBrowserLoadCatalogItemRequest
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class CatalogBrowserLoadCatalogItemResponse
    
    ''' <summary>
    ''' The header carries the error details for the load catalog item response.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    ''' <summary>
    ''' The load catalog item reply occupies the body at Order 0.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public CatalogBrowserLoadCatalogItemReply As CatalogBrowserLoadCatalogItemReply
    
    ''' <summary>
    ''' An empty load catalog item response.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Sets the header and the reply exactly as they are passed in.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal CatalogBrowserLoadCatalogItemReply As CatalogBrowserLoadCatalogItemReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.CatalogBrowserLoadCatalogItemReply = CatalogBrowserLoadCatalogItemReply
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class CodeTableEntryAddRequest1
    
    ''' <summary>
    ''' The code table entry add request is the single body element. For example, New
    ''' CodeTableEntryAddRequest1(a) sends a directly under the SOAP body.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public CodeTableEntryAddRequest As CodeTableEntryAddRequest
    
    ''' <summary>
    ''' Starts with no add request.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Wraps the add request as it is.
    ''' </summary>
    Public Sub New(ByVal CodeTableEntryAddRequest As CodeTableEntryAddRequest)
        MyBase.New
        Me.CodeTableEntryAddRequest = CodeTableEntryAddRequest
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class CodeTableEntryAddResponse
    
    ''' <summary>
    ''' Error information for the add operation comes back in the SOAP header.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    ''' <summary>
    ''' The add reply is the one body member.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public CodeTableEntryAddReply As CodeTableEntryAddReply
    
    ''' <summary>
    ''' Both fields start as Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Assigns the add header and the add reply without any check.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal CodeTableEntryAddReply As CodeTableEntryAddReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.CodeTableEntryAddReply = CodeTableEntryAddReply
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class CodeTableEntryDeleteRequest1
    
    ''' <summary>
    ''' The delete request is the entire unwrapped body.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public CodeTableEntryDeleteRequest As CodeTableEntryDeleteRequest
    
    ''' <summary>
    ''' The delete request starts unset.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the given delete request in the body field.
    ''' </summary>
    Public Sub New(ByVal CodeTableEntryDeleteRequest As CodeTableEntryDeleteRequest)
        MyBase.New
        Me.CodeTableEntryDeleteRequest = CodeTableEntryDeleteRequest
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class CodeTableEntryDeleteResponse
    
    ''' <summary>
    ''' Errors from the delete operation are carried in the header, separate from the delete reply.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    ''' <summary>
    ''' The delete reply sits directly under the SOAP body.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public CodeTableEntryDeleteReply As CodeTableEntryDeleteReply
    
    ''' <summary>
    ''' An empty delete response.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Sets both parts of the delete response in one call.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal CodeTableEntryDeleteReply As CodeTableEntryDeleteReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.CodeTableEntryDeleteReply = CodeTableEntryDeleteReply
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class CodeTableEntryGetDataRequest1
    
    ''' <summary>
    ''' The get-data request is the only body member.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public CodeTableEntryGetDataRequest As CodeTableEntryGetDataRequest
    
    ''' <summary>
    ''' Leaves the get-data request unset.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Wraps the given get-data request without changing it.
    ''' </summary>
    Public Sub New(ByVal CodeTableEntryGetDataRequest As CodeTableEntryGetDataRequest)
        MyBase.New
        Me.CodeTableEntryGetDataRequest = CodeTableEntryGetDataRequest
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class CodeTableEntryGetDataResponse
    
    ''' <summary>
    ''' The get-data response carries its error header in the SOAP header.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    ''' <summary>
    ''' The get-data reply is body member 0.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public CodeTableEntryGetDataReply As CodeTableEntryGetDataReply
    
    ''' <summary>
    ''' Both the header and the reply start empty.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Copies both arguments into the fields unchanged.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal CodeTableEntryGetDataReply As CodeTableEntryGetDataReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.CodeTableEntryGetDataReply = CodeTableEntryGetDataReply
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class CodeTableEntryGetDescriptionRequest1
    
    ''' <summary>
    ''' The entry description request is the single body element.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public CodeTableEntryGetDescriptionRequest As CodeTableEntryGetDescriptionRequest
    
    ''' <summary>
    ''' The description request starts as Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the entry description request in the body field.
    ''' </summary>
    Public Sub New(ByVal CodeTableEntryGetDescriptionRequest As CodeTableEntryGetDescriptionRequest)
        MyBase.New
        Me.CodeTableEntryGetDescriptionRequest = CodeTableEntryGetDescriptionRequest
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class CodeTableEntryGetDescriptionResponse
    
    ''' <summary>
    ''' Error information for the entry description operation is in the header.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    ''' <summary>
    ''' The description reply sits directly under the body.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public CodeTableEntryGetDescriptionReply As CodeTableEntryGetDescriptionReply
    
    ''' <summary>
    ''' An empty entry description response.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Assigns the header and the reply as given.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal CodeTableEntryGetDescriptionReply As CodeTableEntryGetDescriptionReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.CodeTableEntryGetDescriptionReply = CodeTableEntryGetDescriptionReply
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class CodeTableEntryGetIDRequest1
    
    ''' <summary>
    ''' The get-ID request is the whole body of the message.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public CodeTableEntryGetIDRequest As CodeTableEntryGetIDRequest
    
    ''' <summary>
    ''' Starts with no get-ID request.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Puts the given get-ID request into the body field.
    ''' </summary>
    Public Sub New(ByVal CodeTableEntryGetIDRequest As CodeTableEntryGetIDRequest)
        MyBase.New
        Me.CodeTableEntryGetIDRequest = CodeTableEntryGetIDRequest
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class CodeTableEntryGetIDResponse
    
    ''' <summary>
    ''' The get-ID response reports errors through the SOAP header.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    ''' <summary>
    ''' The ID reply is the only body member.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public CodeTableEntryGetIDReply As CodeTableEntryGetIDReply
    
    ''' <summary>
    ''' Both fields start unset.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Fills the header and the ID reply in argument order.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal CodeTableEntryGetIDReply As CodeTableEntryGetIDReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.CodeTableEntryGetIDReply = CodeTableEntryGetIDReply
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class CodeTableEntryGetListRequest1
    
    ''' <summary>
    ''' The list request is the only body element, sent without a wrapper element.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public CodeTableEntryGetListRequest As CodeTableEntryGetListRequest
    
    ''' <summary>
    ''' The list request starts empty.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the given list request in the body field.
    ''' </summary>
    Public Sub New(ByVal CodeTableEntryGetListRequest As CodeTableEntryGetListRequest)
        MyBase.New
        Me.CodeTableEntryGetListRequest = CodeTableEntryGetListRequest
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class CodeTableEntryGetListResponse
    
    ''' <summary>
    ''' The list response's error header travels apart from the list reply.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    ''' <summary>
    ''' The list reply sits directly under the SOAP body, at Order 0.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public CodeTableEntryGetListReply As CodeTableEntryGetListReply
    
    ''' <summary>
    ''' An empty list response.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Sets both the header and the list reply without validation.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal CodeTableEntryGetListReply As CodeTableEntryGetListReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.CodeTableEntryGetListReply = CodeTableEntryGetListReply
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class CodeTableEntryUpdateRequest1
    
    ''' <summary>
    ''' The update request forms the whole unwrapped body.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public CodeTableEntryUpdateRequest As CodeTableEntryUpdateRequest
    
    ''' <summary>
    ''' Starts with no update request.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Wraps the given update request as it is.
    ''' </summary>
    Public Sub New(ByVal CodeTableEntryUpdateRequest As CodeTableEntryUpdateRequest)
        MyBase.New
        Me.CodeTableEntryUpdateRequest = CodeTableEntryUpdateRequest
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class CodeTableEntryUpdateResponse
    
    ''' <summary>
    ''' Error details for the update operation travel in the SOAP header.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    ''' <summary>
    ''' The update reply is the single body member.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public CodeTableEntryUpdateReply As CodeTableEntryUpdateReply
    
    ''' <summary>
    ''' Both the header and the update reply remain Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Copies the header and the reply straight into the fields.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal CodeTableEntryUpdateReply As CodeTableEntryUpdateReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.CodeTableEntryUpdateReply = CodeTableEntryUpdateReply
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class CodeTableGetDescriptionRequest1
    
    ''' <summary>
    ''' The table-level description request is the sole body element. It differs from the
    ''' entry-level description request defined earlier in this file.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public CodeTableGetDescriptionRequest As CodeTableGetDescriptionRequest
    
    ''' <summary>
    ''' Leaves the table description request unset.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the given table description request as the message body, without any check.
    ''' </summary>
    Public Sub New(ByVal CodeTableGetDescriptionRequest As CodeTableGetDescriptionRequest)
        MyBase.New
        Me.CodeTableGetDescriptionRequest = CodeTableGetDescriptionRequest
    End Sub
End Class

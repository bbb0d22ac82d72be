' Defines the SOAP message shapes exchanged through System.ServiceModel for user home page, page
' history, primary site and search list history calls, and for ad hoc query definition calls. Each
' request class carries one payload object as its only body element. Each response class pairs a
' ResponseErrorHeader, sent as a SOAP header, with one reply object as its only body element.
' Every contract sets IsWrapped to false, so the payload element sits directly under the SOAP Body
' with no operation wrapper. The classes hold no logic: the constructors only copy their arguments
' into public fields that the message formatter reads and writes.
Option Strict On
Option Explicit On



''' <summary>
''' Request message for saving a user home page; because it is unwrapped, the element name and
''' namespace of the UserHomePageSaveRequest payload are exactly what appears first inside the SOAP
''' Body.
''' </summary>
<System.Diagnostics.DebuggerStepThrough(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class UserHomePageSaveRequest1
    
    ''' <summary>
    ''' Order 0 fixes this member's position among body members; with a single member it only
    ''' matters if another body member is added, since lower Order values are written first.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public UserHomePageSaveRequest As UserHomePageSaveRequest
    
    ''' <summary>
    ''' Leaves the payload field Nothing, so the message must be filled in before it is sent; this
    ''' lets code build the message first and assign the field afterwards.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the given reference as is, with no null check or copy; changes made to the payload
    ''' object after construction are visible through this message.
    ''' </summary>
    Public Sub New(ByVal UserHomePageSaveRequest As UserHomePageSaveRequest)
        MyBase.New
        Me.UserHomePageSaveRequest = UserHomePageSaveRequest
    End Sub
End Class

''' <summary>
''' Response to the home page save; the result is split across a SOAP header and a SOAP body
''' element, and each is filled independently when the message is read.
''' </summary>
<System.Diagnostics.DebuggerStepThrough(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class UserHomePageSaveResponse
    
    ''' <summary>
    ''' Sent as a SOAP header rather than in the body, so error information travels beside the
    ''' reply; code that reads only UserHomePageSaveReply does not see what this header carries.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    ''' <summary>
    ''' The only body element, placed directly under the SOAP Body because the contract is
    ''' unwrapped.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public UserHomePageSaveReply As UserHomePageSaveReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Assigns both fields without checks; either may be Nothing, leaving that part of the response
    ''' empty just as the parameterless constructor does.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal UserHomePageSaveReply As UserHomePageSaveReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.UserHomePageSaveReply = UserHomePageSaveReply
    End Sub
End Class

''' <summary>
''' Response for the multi-page history query, with the same header-plus-body layout as the other
''' responses: ResponseErrorHeader in the SOAP header, the reply object alone in the body.
''' </summary>
<System.Diagnostics.DebuggerStepThrough(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class UserMultiPageHistoryGetResponse
    
    ''' <summary>
    ''' Error header in the shared API namespace; it is separate from UserMultiPageHistoryGetReply,
    ''' so callers must read both fields to see the whole outcome.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public UserMultiPageHistoryGetReply As UserMultiPageHistoryGetReply
    
    ''' <summary>
    ''' Both fields start as Nothing until assigned.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Takes the header first and the reply second and stores each reference unchanged.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal UserMultiPageHistoryGetReply As UserMultiPageHistoryGetReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.UserMultiPageHistoryGetReply = UserMultiPageHistoryGetReply
    End Sub
End Class

''' <summary>
''' Request message for fetching a user's page history; its single body member is written unwrapped,
''' with no operation element around it.
''' </summary>
<System.Diagnostics.DebuggerStepThrough(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class UserPageHistoryGetRequest1
    
    ''' <summary>
    ''' Order 0 with one body member means this payload is the whole SOAP Body content.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public UserPageHistoryGetRequest As UserPageHistoryGetRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Keeps the caller's UserPageHistoryGetRequest reference; nothing is validated here, so a
    ''' Nothing payload is only noticed further along the call.
    ''' </summary>
    Public Sub New(ByVal UserPageHistoryGetRequest As UserPageHistoryGetRequest)
        MyBase.New
        Me.UserPageHistoryGetRequest = UserPageHistoryGetRequest
    End Sub
End Class

''' <summary>
''' Response to the page history query; ResponseErrorHeader travels as a header and
''' UserPageHistoryGetReply as the sole body element.
''' </summary>
<System.Diagnostics.DebuggerStepThrough(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class UserPageHistoryGetResponse
    
    ''' <summary>
    ''' Header member, so it is matched by element name and namespace in the SOAP header block
    ''' rather than by position.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    ''' <summary>
    ''' Body payload; because the contract is unwrapped, renaming this member or its namespace
    ''' changes the element expected under the SOAP Body.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public UserPageHistoryGetReply As UserPageHistoryGetReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Copies both references into the fields; no defaults are substituted for Nothing.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal UserPageHistoryGetReply As UserPageHistoryGetReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.UserPageHistoryGetReply = UserPageHistoryGetReply
    End Sub
End Class

''' <summary>
''' Request message for updating a user's page history, carrying one UserPageHistoryUpdateRequest
''' directly in the SOAP Body.
''' </summary>
<System.Diagnostics.DebuggerStepThrough(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class UserPageHistoryUpdateRequest1
    
    ''' <summary>
    ''' Sole body member at Order 0; its namespace must match the one used by the matching response
    ''' members for the shared API.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public UserPageHistoryUpdateRequest As UserPageHistoryUpdateRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the update payload reference unchanged; nothing is cloned, so mutating the payload
    ''' later alters what this message sends.
    ''' </summary>
    Public Sub New(ByVal UserPageHistoryUpdateRequest As UserPageHistoryUpdateRequest)
        MyBase.New
        Me.UserPageHistoryUpdateRequest = UserPageHistoryUpdateRequest
    End Sub
End Class

''' <summary>
''' Response to the page history update, split into an error header and a single reply body element.
''' </summary>
<System.Diagnostics.DebuggerStepThrough(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class UserPageHistoryUpdateResponse
    
    ''' <summary>
    ''' Read from the SOAP header, independent of the body, so it can be present even when
    ''' UserPageHistoryUpdateReply is Nothing.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public UserPageHistoryUpdateReply As UserPageHistoryUpdateReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Assigns header then reply; the parameter order matches the field declaration order, not any
    ''' wire order.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal UserPageHistoryUpdateReply As UserPageHistoryUpdateReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.UserPageHistoryUpdateReply = UserPageHistoryUpdateReply
    End Sub
End Class

''' <summary>
''' Request message for getting a user's primary site; unwrapped, with a single body payload.
''' </summary>
<System.Diagnostics.DebuggerStepThrough(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class UserPrimarySiteGetRequest1
    
    ''' <summary>
    ''' The only body member, so Order 0 has no effect unless more members are added.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public UserPrimarySiteGetRequest As UserPrimarySiteGetRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Wraps the given UserPrimarySiteGetRequest without checking it.
    ''' </summary>
    Public Sub New(ByVal UserPrimarySiteGetRequest As UserPrimarySiteGetRequest)
        MyBase.New
        Me.UserPrimarySiteGetRequest = UserPrimarySiteGetRequest
    End Sub
End Class

''' <summary>
''' Response to the primary site query, with the same ResponseErrorHeader header and single reply
''' body as the other responses.
''' </summary>
<System.Diagnostics.DebuggerStepThrough(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class UserPrimarySiteGetResponse
    
    ''' <summary>
    ''' Header-carried error data; keeping it out of the body lets the reply member keep its own
    ''' shape.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    ''' <summary>
    ''' Reply payload written unwrapped directly under the SOAP Body.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public UserPrimarySiteGetReply As UserPrimarySiteGetReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores both arguments as given; passing Nothing for either leaves that field empty.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal UserPrimarySiteGetReply As UserPrimarySiteGetReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.UserPrimarySiteGetReply = UserPrimarySiteGetReply
    End Sub
End Class

''' <summary>
''' Request message for getting a user's search list task history, holding one payload in the SOAP
''' Body.
''' </summary>
<System.Diagnostics.DebuggerStepThrough(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class UserSearchListTaskHistoryGetRequest1
    
    ''' <summary>
    ''' Sole body element, written at Order 0 in the shared API namespace.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public UserSearchListTaskHistoryGetRequest As UserSearchListTaskHistoryGetRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Keeps the payload reference passed in; no copy or validation.
    ''' </summary>
    Public Sub New(ByVal UserSearchListTaskHistoryGetRequest As UserSearchListTaskHistoryGetRequest)
        MyBase.New
        Me.UserSearchListTaskHistoryGetRequest = UserSearchListTaskHistoryGetRequest
    End Sub
End Class

''' <summary>
''' Response to the single search list task history query; header and body are carried separately.
''' </summary>
<System.Diagnostics.DebuggerStepThrough(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class UserSearchListTaskHistoryGetResponse
    
    ''' <summary>
    ''' Error header placed in the SOAP header block, not nested in
    ''' UserSearchListTaskHistoryGetReply.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public UserSearchListTaskHistoryGetReply As UserSearchListTaskHistoryGetReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Assigns header and reply exactly as received.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal UserSearchListTaskHistoryGetReply As UserSearchListTaskHistoryGetReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.UserSearchListTaskHistoryGetReply = UserSearchListTaskHistoryGetReply
    End Sub
End Class

''' <summary>
''' Response for the list form of the search list task history query; its body type is
''' UserSearchListTaskHistoryGetListReply, distinct from the single-item response above.
''' </summary>
<System.Diagnostics.DebuggerStepThrough(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class UserSearchListTaskHistoryGetListResponse
    
    ''' <summary>
    ''' Same ResponseErrorHeader header used by every response class here, so common error-reading
    ''' code can treat all of them alike.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    ''' <summary>
    ''' Sole body element for the list reply; unwrapped, so it is the first child of the SOAP Body.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public UserSearchListTaskHistoryGetListReply As UserSearchListTaskHistoryGetListReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores header then list reply without checks.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal UserSearchListTaskHistoryGetListReply As UserSearchListTaskHistoryGetListReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.UserSearchListTaskHistoryGetListReply = UserSearchListTaskHistoryGetListReply
    End Sub
End Class

''' <summary>
''' Request message asking the ad hoc query service to build a report definition; one payload,
''' unwrapped.
''' </summary>
<System.Diagnostics.DebuggerStepThrough(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class AdHocQueryBuildReportDefinitionRequest1
    
    ''' <summary>
    ''' Only body member; the Order value matters solely if more body members are introduced.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public AdHocQueryBuildReportDefinitionRequest As AdHocQueryBuildReportDefinitionRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Wraps the AdHocQueryBuildReportDefinitionRequest reference as is.
    ''' </summary>
    Public Sub New(ByVal AdHocQueryBuildReportDefinitionRequest As AdHocQueryBuildReportDefinitionRequest)
        MyBase.New
        Me.AdHocQueryBuildReportDefinitionRequest = AdHocQueryBuildReportDefinitionRequest
    End Sub
End Class

''' <summary>
''' Response carrying the built report definition reply in the body and error details in the header.
''' </summary>
<System.Diagnostics.DebuggerStepThrough(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class AdHocQueryBuildReportDefinitionResponse
    
    ''' <summary>
    ''' Error header, read independently of the reply body.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    ''' <summary>
    ''' Reply body element, written with no surrounding operation wrapper.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public AdHocQueryBuildReportDefinitionReply As AdHocQueryBuildReportDefinitionReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Copies both references; either may be Nothing.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal AdHocQueryBuildReportDefinitionReply As AdHocQueryBuildReportDefinitionReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.AdHocQueryBuildReportDefinitionReply = AdHocQueryBuildReportDefinitionReply
    End Sub
End Class

''' <summary>
''' Response to an ad hoc query delete, again an error header plus one reply body element.
''' </summary>
<System.Diagnostics.DebuggerStepThrough(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class AdHocQueryDeleteResponse
    
    ''' <summary>
    ''' Header member; a delete that returns an empty reply can still carry information here.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public AdHocQueryDeleteReply As AdHocQueryDeleteReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Assigns the header and the delete reply unchanged.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal AdHocQueryDeleteReply As AdHocQueryDeleteReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.AdHocQueryDeleteReply = AdHocQueryDeleteReply
    End Sub
End Class

''' <summary>
''' Request message for fetching an ad hoc query definition, carrying a single unwrapped payload.
''' </summary>
<System.Diagnostics.DebuggerStepThrough(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class AdHocQueryGetDefinitionRequest1
    
    ''' <summary>
    ''' Sole body element at Order 0.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public AdHocQueryGetDefinitionRequest As AdHocQueryGetDefinitionRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the given request object reference without checks.
    ''' </summary>
    Public Sub New(ByVal AdHocQueryGetDefinitionRequest As AdHocQueryGetDefinitionRequest)
        MyBase.New
        Me.AdHocQueryGetDefinitionRequest = AdHocQueryGetDefinitionRequest
    End Sub
End Class

''' <summary>
''' Response to the definition fetch, pairing the shared error header with
''' AdHocQueryGetDefinitionReply.
''' </summary>
<System.Diagnostics.DebuggerStepThrough(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class AdHocQueryGetDefinitionResponse
    
    ''' <summary>
    ''' Sent in the SOAP header, outside the reply body.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public AdHocQueryGetDefinitionReply As AdHocQueryGetDefinitionReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Assigns both fields exactly as passed.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal AdHocQueryGetDefinitionReply As AdHocQueryGetDefinitionReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.AdHocQueryGetDefinitionReply = AdHocQueryGetDefinitionReply
    End Sub
End Class

''' <summary>
''' Request message for fetching a query definition in its data list form; one payload in the SOAP
''' Body.
''' </summary>
<System.Diagnostics.DebuggerStepThrough(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class AdHocQueryGetDefinitionForDataListRequest1
    
    ''' <summary>
    ''' Only body member; unwrapped, so its element is the first child of the SOAP Body.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public AdHocQueryGetDefinitionForDataListRequest As AdHocQueryGetDefinitionForDataListRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Wraps the data list definition request reference unchanged.
    ''' </summary>
    Public Sub New(ByVal AdHocQueryGetDefinitionForDataListRequest As AdHocQueryGetDefinitionForDataListRequest)
        MyBase.New
        Me.AdHocQueryGetDefinitionForDataListRequest = AdHocQueryGetDefinitionForDataListRequest
    End Sub
End Class

''' <summary>
''' Response for the data list definition fetch, split into error header and reply body.
''' </summary>
<System.Diagnostics.DebuggerStepThrough(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class AdHocQueryGetDefinitionForDataListResponse
    
    ''' <summary>
    ''' Error header in the shared API namespace.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public AdHocQueryGetDefinitionForDataListReply As AdHocQueryGetDefinitionForDataListReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores header then reply without substitution for Nothing.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal AdHocQueryGetDefinitionForDataListReply As AdHocQueryGetDefinitionForDataListReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.AdHocQueryGetDefinitionForDataListReply = AdHocQueryGetDefinitionForDataListReply
    End Sub
End Class

''' <summary>
''' Request message for fetching a query definition for a report; single unwrapped payload.
''' </summary>
<System.Diagnostics.DebuggerStepThrough(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class AdHocQueryGetDefinitionForReportRequest1
    
    ''' <summary>
    ''' Sole body element at Order 0.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public AdHocQueryGetDefinitionForReportRequest As AdHocQueryGetDefinitionForReportRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Keeps the report definition request reference as given.
    ''' </summary>
    Public Sub New(ByVal AdHocQueryGetDefinitionForReportRequest As AdHocQueryGetDefinitionForReportRequest)
        MyBase.New
        Me.AdHocQueryGetDefinitionForReportRequest = AdHocQueryGetDefinitionForReportRequest
    End Sub
End Class

''' <summary>
''' Response for the report definition fetch, with the same header and single body reply layout.
''' </summary>
<System.Diagnostics.DebuggerStepThrough(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class AdHocQueryGetDefinitionForReportResponse
    
    ''' <summary>
    ''' Header-carried error data, separate from the reply body.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public AdHocQueryGetDefinitionForReportReply As AdHocQueryGetDefinitionForReportReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Assigns both fields as received.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal AdHocQueryGetDefinitionForReportReply As AdHocQueryGetDefinitionForReportReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.AdHocQueryGetDefinitionForReportReply = AdHocQueryGetDefinitionForReportReply
    End Sub
End Class

''' <summary>
''' Request message for fetching a query definition for a smart query; single unwrapped payload.
''' </summary>
<System.Diagnostics.DebuggerStepThrough(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class AdHocQueryGetDefinitionForSmartQueryRequest1
    
    ''' <summary>
    ''' Only body member in the shared API namespace.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public AdHocQueryGetDefinitionForSmartQueryRequest As AdHocQueryGetDefinitionForSmartQueryRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the smart query definition request reference unchanged.
    ''' </summary>
    Public Sub New(ByVal AdHocQueryGetDefinitionForSmartQueryRequest As AdHocQueryGetDefinitionForSmartQueryRequest)
        MyBase.New
        Me.AdHocQueryGetDefinitionForSmartQueryRequest = AdHocQueryGetDefinitionForSmartQueryRequest
    End Sub
End Class

''' <summary>
''' Response for the smart query definition fetch: error header plus one reply body element.
''' </summary>
<System.Diagnostics.DebuggerStepThrough(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class AdHocQueryGetDefinitionForSmartQueryResponse
    
    ''' <summary>
    ''' Error header, read separately from AdHocQueryGetDefinitionForSmartQueryReply.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public AdHocQueryGetDefinitionForSmartQueryReply As AdHocQueryGetDefinitionForSmartQueryReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Assigns header then reply with no checks.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal AdHocQueryGetDefinitionForSmartQueryReply As AdHocQueryGetDefinitionForSmartQueryReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.AdHocQueryGetDefinitionForSmartQueryReply = AdHocQueryGetDefinitionForSmartQueryReply
    End Sub
End Class

''' <summary>
''' Response to looking up an ad hoc query ID by name, with the shared error header and a single
''' reply body element.
''' </summary>
<System.Diagnostics.DebuggerStepThrough(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class AdHocQueryGetIDByNameResponse
    
    ''' <summary>
    ''' Sent as a SOAP header, so a failed lookup can report through it independently of the reply
    ''' body.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    ''' <summary>
    ''' Reply body element, written unwrapped directly under the SOAP Body.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public AdHocQueryGetIDByNameReply As AdHocQueryGetIDByNameReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores both references as passed; either may be Nothing.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal AdHocQueryGetIDByNameReply As AdHocQueryGetIDByNameReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.AdHocQueryGetIDByNameReply = AdHocQueryGetIDByNameReply
    End Sub
End Class

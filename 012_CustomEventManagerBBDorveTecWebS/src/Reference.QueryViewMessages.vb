' Message contracts for a SOAP client: each request class wraps one request object as the sole
' part of the SOAP body, and each response class pairs an error object carried in the SOAP header
' with one reply object in the body. A caller fills a request object, wraps it in the matching
' request class and passes it to a service operation; the matching response class hands back both
' the error header and the reply, so the header can be inspected before the reply is used. None of
' these classes hold shared state or require a call order, and their constructors only copy
' arguments into public fields. Option Strict On forbids implicit narrowing conversions and late
' binding for every type declared below.
Option Strict On
Option Explicit On

Imports System.Xml.Serialization


''' <summary>
''' IsWrapped false writes the body member directly under the SOAP Body with no extra element named
''' after the operation, so the request object's own element and namespace are what the service
''' parses. DebuggerStepThrough makes the debugger step over these members, and EditorBrowsable
''' Advanced lets editors hide the type from default completion lists.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class KpiInstanceGetMetaDataRequest1
    
    ''' <summary>
    ''' Order 0 makes this the first and only body part; the namespace given here must equal the one
    ''' the service expects for this element, because the body is matched by element name and
    ''' namespace.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public KpiInstanceGetMetaDataRequest As KpiInstanceGetMetaDataRequest
    
    ''' <summary>
    ''' Leaves the field Nothing, so a message built this way carries no request data until the
    ''' field is assigned.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Copies the argument into the field with no null check, so passing Nothing ends in the same
    ''' state as the parameterless constructor.
    ''' </summary>
    Public Sub New(ByVal KpiInstanceGetMetaDataRequest As KpiInstanceGetMetaDataRequest)
        MyBase.New
        ' The parameter shares the field's name, so the Me qualifier is what targets the field;
        ' without it the parameter would just be assigned to itself and the field would stay
        ' Nothing.
        Me.KpiInstanceGetMetaDataRequest = KpiInstanceGetMetaDataRequest
    End Sub
End Class

''' <summary>
''' Response side of the metadata call: one header part and one body part, both declared in the same
''' namespace as the request body.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class KpiInstanceGetMetaDataResponse
    
    ''' <summary>
    ''' MessageHeader puts the error object in the SOAP Header, separate from the body, so it can be
    ''' present alongside the reply; nothing in this class checks or interprets its value.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    ''' <summary>
    ''' The reply is the only body part, so with IsWrapped false its element sits directly under the
    ''' SOAP Body.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public KpiInstanceGetMetaDataReply As KpiInstanceGetMetaDataReply
    
    ''' <summary>
    ''' Both fields start as Nothing; they are assigned individually afterwards.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' The header argument comes first and the reply second, matching the field declaration order;
    ''' the two fields are independent, so the order of the assignments below does not matter.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal KpiInstanceGetMetaDataReply As KpiInstanceGetMetaDataReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.KpiInstanceGetMetaDataReply = KpiInstanceGetMetaDataReply
    End Sub
End Class

''' <summary>
''' Same shape as the metadata request wrapper: one unwrapped body part, no headers, so the status
''' request object alone forms the SOAP body.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class KpiInstanceGetStatusRequest1
    
    ''' <summary>
    ''' Renaming this field or changing its namespace changes the element the service receives,
    ''' since the body member's name and namespace together identify it.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public KpiInstanceGetStatusRequest As KpiInstanceGetStatusRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Assigns the argument directly; Nothing is accepted and simply leaves the message without
    ''' request data.
    ''' </summary>
    Public Sub New(ByVal KpiInstanceGetStatusRequest As KpiInstanceGetStatusRequest)
        MyBase.New
        Me.KpiInstanceGetStatusRequest = KpiInstanceGetStatusRequest
    End Sub
End Class

''' <summary>
''' Status reply message: header for errors, body for the reply, with no logic beyond holding the
''' two fields.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class KpiInstanceGetStatusResponse
    
    ''' <summary>
    ''' The header and the reply travel in different parts of the envelope, so one can be Nothing
    ''' while the other is set, and callers must check each separately.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public KpiInstanceGetStatusReply As KpiInstanceGetStatusReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Positional arguments follow the same header-then-reply order as every response constructor
    ''' below.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal KpiInstanceGetStatusReply As KpiInstanceGetStatusReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.KpiInstanceGetStatusReply = KpiInstanceGetStatusReply
    End Sub
End Class

''' <summary>
''' Tree request wrapper; as with the others, the request object is the entire SOAP body.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class KpiInstanceGetTreeRequest1
    
    ''' <summary>
    ''' Order 0 is the lowest position; with a single body member it has no competitor, but adding
    ''' another body member would need a distinct Order to fix their sequence in the body.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public KpiInstanceGetTreeRequest As KpiInstanceGetTreeRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal KpiInstanceGetTreeRequest As KpiInstanceGetTreeRequest)
        MyBase.New
        Me.KpiInstanceGetTreeRequest = KpiInstanceGetTreeRequest
    End Sub
End Class

''' <summary>
''' Tree reply message with the shared error header and a single reply body part.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class KpiInstanceGetTreeResponse
    
    ''' <summary>
    ''' Same header field as every response class here, so code that inspects errors can treat all
    ''' responses alike.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public KpiInstanceGetTreeReply As KpiInstanceGetTreeReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores both arguments unchanged; nothing validates that the header and reply agree with each
    ''' other.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal KpiInstanceGetTreeReply As KpiInstanceGetTreeReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.KpiInstanceGetTreeReply = KpiInstanceGetTreeReply
    End Sub
End Class

''' <summary>
''' Save request wrapper: the object to be saved is sent as the only body part.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class KpiInstanceSaveRequest1
    
    ''' <summary>
    ''' Whatever state this object holds when the message is sent is what gets serialized, since the
    ''' wrapper keeps the reference rather than taking a snapshot of its fields.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public KpiInstanceSaveRequest As KpiInstanceSaveRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal KpiInstanceSaveRequest As KpiInstanceSaveRequest)
        MyBase.New
        Me.KpiInstanceSaveRequest = KpiInstanceSaveRequest
    End Sub
End Class

''' <summary>
''' Save reply message; as elsewhere, the outcome of the call is split between the error header and
''' the reply body.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class KpiInstanceSaveResponse
    
    ''' <summary>
    ''' Even on a save, an error can only be seen here or in the reply body, because this class has
    ''' no other member that reports it.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public KpiInstanceSaveReply As KpiInstanceSaveReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' The header argument comes first, then the reply; both may be Nothing.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal KpiInstanceSaveReply As KpiInstanceSaveReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.KpiInstanceSaveReply = KpiInstanceSaveReply
    End Sub
End Class

''' <summary>
''' Request wrapper for the web UI support query, one unwrapped body part.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class KpiSupportsWebUIRequest1
    
    ''' <summary>
    ''' The field type and field name coincide; VB resolves the type in the declaration and the
    ''' field in member access, so both uses coexist.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public KpiSupportsWebUIRequest As KpiSupportsWebUIRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal KpiSupportsWebUIRequest As KpiSupportsWebUIRequest)
        MyBase.New
        Me.KpiSupportsWebUIRequest = KpiSupportsWebUIRequest
    End Sub
End Class

''' <summary>
''' Reply message for the web UI support query, built like every other response class here.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class KpiSupportsWebUIResponse
    
    ''' <summary>
    ''' Header part shared by name and namespace with the other responses.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public KpiSupportsWebUIReply As KpiSupportsWebUIReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Plain field assignment; no defaults are applied when arguments are Nothing.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal KpiSupportsWebUIReply As KpiSupportsWebUIReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.KpiSupportsWebUIReply = KpiSupportsWebUIReply
    End Sub
End Class

''' <summary>
''' Merge task metadata request wrapper with the usual single body part.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class MergeTaskGetMetaDataRequest1
    
    ''' <summary>
    ''' Body element namespace is the same shared string used throughout, so changing it here alone
    ''' would make this message disagree with its neighbours.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public MergeTaskGetMetaDataRequest As MergeTaskGetMetaDataRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal MergeTaskGetMetaDataRequest As MergeTaskGetMetaDataRequest)
        MyBase.New
        Me.MergeTaskGetMetaDataRequest = MergeTaskGetMetaDataRequest
    End Sub
End Class

''' <summary>
''' Merge task metadata reply: error header plus reply body.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class MergeTaskGetMetaDataResponse
    
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public MergeTaskGetMetaDataReply As MergeTaskGetMetaDataReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Assigns header then reply; swapping the two assignments has no effect because neither
    ''' depends on the other.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal MergeTaskGetMetaDataReply As MergeTaskGetMetaDataReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.MergeTaskGetMetaDataReply = MergeTaskGetMetaDataReply
    End Sub
End Class

''' <summary>
''' Request wrapper for notifications filtered by record type.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class NotificationGetByRecordTypeRequest1
    
    ''' <summary>
    ''' The filter values live inside the wrapped request object; this class adds none of its own.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public NotificationGetByRecordTypeRequest As NotificationGetByRecordTypeRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal NotificationGetByRecordTypeRequest As NotificationGetByRecordTypeRequest)
        MyBase.New
        Me.NotificationGetByRecordTypeRequest = NotificationGetByRecordTypeRequest
    End Sub
End Class

''' <summary>
''' Reply message for notifications by record type.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class NotificationGetByRecordTypeResponse
    
    ''' <summary>
    ''' Header field carrying errors for this call, read independently of the reply.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public NotificationGetByRecordTypeReply As NotificationGetByRecordTypeReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal NotificationGetByRecordTypeReply As NotificationGetByRecordTypeReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.NotificationGetByRecordTypeReply = NotificationGetByRecordTypeReply
    End Sub
End Class

''' <summary>
''' Request wrapper for listing notifications of one record.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class NotificationListForRecordRequest1
    
    ''' <summary>
    ''' Single body part, serialized without an enclosing operation element because IsWrapped is
    ''' false.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public NotificationListForRecordRequest As NotificationListForRecordRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal NotificationListForRecordRequest As NotificationListForRecordRequest)
        MyBase.New
        Me.NotificationListForRecordRequest = NotificationListForRecordRequest
    End Sub
End Class

''' <summary>
''' Reply message for the per-record notification list.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class NotificationListForRecordResponse
    
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public NotificationListForRecordReply As NotificationListForRecordReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores both parts as given; a Nothing reply with a filled header is representable.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal NotificationListForRecordReply As NotificationListForRecordReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.NotificationListForRecordReply = NotificationListForRecordReply
    End Sub
End Class

''' <summary>
''' Request wrapper for page definitions listed by record type.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class PageDefinitionGetListByRecordTypeRequest1
    
    ''' <summary>
    ''' As with every request here, this field is the only thing sent in the body.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public PageDefinitionGetListByRecordTypeRequest As PageDefinitionGetListByRecordTypeRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal PageDefinitionGetListByRecordTypeRequest As PageDefinitionGetListByRecordTypeRequest)
        MyBase.New
        Me.PageDefinitionGetListByRecordTypeRequest = PageDefinitionGetListByRecordTypeRequest
    End Sub
End Class

''' <summary>
''' Reply message for the page definition list.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class PageDefinitionGetListByRecordTypeResponse
    
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public PageDefinitionGetListByRecordTypeReply As PageDefinitionGetListByRecordTypeReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Header then reply, copied into the fields without checks.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal PageDefinitionGetListByRecordTypeReply As PageDefinitionGetListByRecordTypeReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.PageDefinitionGetListByRecordTypeReply = PageDefinitionGetListByRecordTypeReply
    End Sub
End Class

''' <summary>
''' Request wrapper for page definition metadata.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class PageDefinitionGetMetaDataRequest1
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public PageDefinitionGetMetaDataRequest As PageDefinitionGetMetaDataRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal PageDefinitionGetMetaDataRequest As PageDefinitionGetMetaDataRequest)
        MyBase.New
        Me.PageDefinitionGetMetaDataRequest = PageDefinitionGetMetaDataRequest
    End Sub
End Class

''' <summary>
''' Reply message for page definition metadata, with the shared error header.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class PageDefinitionGetMetaDataResponse
    
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public PageDefinitionGetMetaDataReply As PageDefinitionGetMetaDataReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal PageDefinitionGetMetaDataReply As PageDefinitionGetMetaDataReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.PageDefinitionGetMetaDataReply = PageDefinitionGetMetaDataReply
    End Sub
End Class

''' <summary>
''' Request wrapper for look-up values of a query view.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class QueryViewGetLookUpValuesRequest1
    
    ''' <summary>
    ''' Body part with Order 0, the lone element under the SOAP Body.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public QueryViewGetLookUpValuesRequest As QueryViewGetLookUpValuesRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal QueryViewGetLookUpValuesRequest As QueryViewGetLookUpValuesRequest)
        MyBase.New
        Me.QueryViewGetLookUpValuesRequest = QueryViewGetLookUpValuesRequest
    End Sub
End Class

''' <summary>
''' Reply message for query view look-up values.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class QueryViewGetLookUpValuesResponse
    
    ''' <summary>
    ''' Error header for this reply, placed in the SOAP Header rather than the body.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public QueryViewGetLookUpValuesReply As QueryViewGetLookUpValuesReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal QueryViewGetLookUpValuesReply As QueryViewGetLookUpValuesReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.QueryViewGetLookUpValuesReply = QueryViewGetLookUpValuesReply
    End Sub
End Class

''' <summary>
''' Request wrapper for query view metadata.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class QueryViewGetMetaDataRequest1
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public QueryViewGetMetaDataRequest As QueryViewGetMetaDataRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal QueryViewGetMetaDataRequest As QueryViewGetMetaDataRequest)
        MyBase.New
        Me.QueryViewGetMetaDataRequest = QueryViewGetMetaDataRequest
    End Sub
End Class

''' <summary>
''' Reply message for query view metadata.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class QueryViewGetMetaDataResponse
    
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public QueryViewGetMetaDataReply As QueryViewGetMetaDataReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Plain assignment of both parts; no copy or validation takes place.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal QueryViewGetMetaDataReply As QueryViewGetMetaDataReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.QueryViewGetMetaDataReply = QueryViewGetMetaDataReply
    End Sub
End Class

''' <summary>
''' Request wrapper for the root list of query views.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class QueryViewGetRootListRequest1
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public QueryViewGetRootListRequest As QueryViewGetRootListRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal QueryViewGetRootListRequest As QueryViewGetRootListRequest)
        MyBase.New
        Me.QueryViewGetRootListRequest = QueryViewGetRootListRequest
    End Sub
End Class

''' <summary>
''' Reply message for the root list of query views.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class QueryViewGetRootListResponse
    
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public QueryViewGetRootListReply As QueryViewGetRootListReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Header first, reply second, following the same pattern as the other response constructors.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal QueryViewGetRootListReply As QueryViewGetRootListReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.QueryViewGetRootListReply = QueryViewGetRootListReply
    End Sub
End Class

''' <summary>
''' Request wrapper for a query view tree.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class QueryViewGetTreeRequest1
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public QueryViewGetTreeRequest As QueryViewGetTreeRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal QueryViewGetTreeRequest As QueryViewGetTreeRequest)
        MyBase.New
        Me.QueryViewGetTreeRequest = QueryViewGetTreeRequest
    End Sub
End Class

''' <summary>
''' Reply message for a query view tree.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class QueryViewGetTreeResponse
    
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public QueryViewGetTreeReply As QueryViewGetTreeReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal QueryViewGetTreeReply As QueryViewGetTreeReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.QueryViewGetTreeReply = QueryViewGetTreeReply
    End Sub
End Class

''' <summary>
''' Request wrapper for a single tree node, separate from the whole-tree request above.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class QueryViewGetTreeNodeRequest1
    
    ''' <summary>
    ''' The node to fetch is identified inside the wrapped request object; this wrapper only places
    ''' it in the body.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public QueryViewGetTreeNodeRequest As QueryViewGetTreeNodeRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal QueryViewGetTreeNodeRequest As QueryViewGetTreeNodeRequest)
        MyBase.New
        Me.QueryViewGetTreeNodeRequest = QueryViewGetTreeNodeRequest
    End Sub
End Class

''' <summary>
''' Reply message for a single tree node.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class QueryViewGetTreeNodeResponse
    
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public QueryViewGetTreeNodeReply As QueryViewGetTreeNodeReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores header and reply as given; a caller reading this response sees both fields exactly as
    ''' passed.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal QueryViewGetTreeNodeReply As QueryViewGetTreeNodeReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.QueryViewGetTreeNodeReply = QueryViewGetTreeNodeReply
    End Sub
End Class

''' <summary>
''' Request wrapper for record operation metadata, following the same single-body-part layout as the
''' other request classes.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class RecordOperationGetMetaDataRequest1
    
    ''' <summary>
    ''' Order 0 and the shared namespace, as with every other body member here.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public RecordOperationGetMetaDataRequest As RecordOperationGetMetaDataRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Assigns the argument to the field; passing Nothing leaves the message without request data.
    ''' </summary>
    Public Sub New(ByVal RecordOperationGetMetaDataRequest As RecordOperationGetMetaDataRequest)
        MyBase.New
        Me.RecordOperationGetMetaDataRequest = RecordOperationGetMetaDataRequest
    End Sub
End Class

' Defines the SOAP message shapes exchanged with a remote web service through System.ServiceModel.
' Each class whose name ends in Request1 carries one request object as its only body part. Most
' Response classes pair a ResponseErrorHeader sent in the SOAP header with one reply object in the
' body. Nearly all contracts are unwrapped, so each body member's element name appears directly
' under the SOAP Body; that name comes from the field name unless overridden, so renaming a field
' changes the XML. The classes hold no logic and share no state, and two kinds differ: the
' ping-simple pair sends bare strings with no header, and the version-info response wraps its body
' in a named element.
Option Strict On
Option Explicit On



''' <summary>
''' IsWrapped false writes the reply object as a direct child of the SOAP Body, with no operation
''' wrapper element, while ResponseErrorHeader travels separately in the SOAP header.
''' DebuggerStepThrough makes the debugger step over these members, and EditorBrowsable Advanced can
''' hide the type from ordinary member lists.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class SystemRoleAddWebLocalUserResponse
    
    ''' <summary>
    ''' Header member, serialized under the service namespace in the SOAP header block rather than
    ''' the body, so it is read from this field and never from inside the reply object.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
    
    ''' <summary>
    ''' Only body part. Order 0 puts it first, which matters only if more body members are added,
    ''' because unwrapped bodies emit their parts in Order sequence. No Name is given, so the
    ''' element is named after this field.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public SystemRoleAddWebLocalUserReply As CustomEventManager.BBDorveTecWebSvc.SystemRoleAddWebLocalUserReply
    
    ''' <summary>
    ''' Leaves both fields Nothing until they are assigned, so the message can be built field by
    ''' field.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores both arguments exactly as given, with no checks, so Nothing for either one is kept as
    ''' is. The header comes first and the reply second, as in every two-argument constructor here.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader, ByVal SystemRoleAddWebLocalUserReply As CustomEventManager.BBDorveTecWebSvc.SystemRoleAddWebLocalUserReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.SystemRoleAddWebLocalUserReply = SystemRoleAddWebLocalUserReply
    End Sub
End Class

''' <summary>
''' Request contract with no header members, only the body part. The class name has a 1 suffix, but
''' the field keeps the plain name, and because the contract is unwrapped the field name becomes the
''' body element.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class SelectionGetQueryInfoRequest1
    
    ''' <summary>
    ''' Serialized as an element named SelectionGetQueryInfoRequest in the service namespace;
    ''' renaming this field changes the XML the service receives.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public SelectionGetQueryInfoRequest As CustomEventManager.BBDorveTecWebSvc.SelectionGetQueryInfoRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the request object without validation.
    ''' </summary>
    Public Sub New(ByVal SelectionGetQueryInfoRequest As CustomEventManager.BBDorveTecWebSvc.SelectionGetQueryInfoRequest)
        MyBase.New
        Me.SelectionGetQueryInfoRequest = SelectionGetQueryInfoRequest
    End Sub
End Class

''' <summary>
''' Same unwrapped shape as the other response classes with a header: ResponseErrorHeader arrives in
''' the SOAP header and SelectionGetQueryInfoReply is the only child of the Body.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class SelectionGetQueryInfoResponse
    
    ''' <summary>
    ''' Filled from the incoming SOAP header, separately from the body part below.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
    
    ''' <summary>
    ''' Element name SelectionGetQueryInfoReply is taken from the field; Order 0 is the only
    ''' position used.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public SelectionGetQueryInfoReply As CustomEventManager.BBDorveTecWebSvc.SelectionGetQueryInfoReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader, ByVal SelectionGetQueryInfoReply As CustomEventManager.BBDorveTecWebSvc.SelectionGetQueryInfoReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.SelectionGetQueryInfoReply = SelectionGetQueryInfoReply
    End Sub
End Class

''' <summary>
''' Carries a CurrentUserInfoGetRequest object as the single unwrapped body element, with nothing
''' placed in the SOAP header by this contract.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class CurrentUserInfoGetRequest1
    
    ''' <summary>
    ''' The element name CurrentUserInfoGetRequest comes from this field, so the field and the
    ''' element must keep the same name.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public CurrentUserInfoGetRequest As CustomEventManager.BBDorveTecWebSvc.CurrentUserInfoGetRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal CurrentUserInfoGetRequest As CustomEventManager.BBDorveTecWebSvc.CurrentUserInfoGetRequest)
        MyBase.New
        Me.CurrentUserInfoGetRequest = CurrentUserInfoGetRequest
    End Sub
End Class

''' <summary>
''' Unwrapped response: the CurrentUserInfoGetReply object sits directly in the Body, and the error
''' header is kept apart from it.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class CurrentUserInfoGetResponse
    
    ''' <summary>
    ''' Same header type and namespace as every other response with a header, so code that checks it
    ''' can treat these responses alike.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
    
    ''' <summary>
    ''' The reply object is read from this field after the message is received; it stays Nothing if
    ''' no body part is assigned.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public CurrentUserInfoGetReply As CustomEventManager.BBDorveTecWebSvc.CurrentUserInfoGetReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader, ByVal CurrentUserInfoGetReply As CustomEventManager.BBDorveTecWebSvc.CurrentUserInfoGetReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.CurrentUserInfoGetReply = CurrentUserInfoGetReply
    End Sub
End Class

''' <summary>
''' Unwrapped response pairing the shared error header with a DataSourceGetLastUpdatedReply body.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class DataSourceGetLastUpdatedResponse
    
    ''' <summary>
    ''' SOAP header part, independent of the body part that follows.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
    
    ''' <summary>
    ''' Body element named after this field, DataSourceGetLastUpdatedReply, at Order 0.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public DataSourceGetLastUpdatedReply As CustomEventManager.BBDorveTecWebSvc.DataSourceGetLastUpdatedReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Plain field assignment with no copying or checks.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader, ByVal DataSourceGetLastUpdatedReply As CustomEventManager.BBDorveTecWebSvc.DataSourceGetLastUpdatedReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.DataSourceGetLastUpdatedReply = DataSourceGetLastUpdatedReply
    End Sub
End Class

''' <summary>
''' Response shape with header plus body, the body being a GetAvailableREDatabasesReply written
''' directly under the SOAP Body.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetAvailableREDatabasesResponse
    
    ''' <summary>
    ''' Header carried outside the body; an empty body does not imply an empty header, or the
    ''' reverse.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
    
    ''' <summary>
    ''' Single body part; its element name follows the field name because no Name is given.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public GetAvailableREDatabasesReply As CustomEventManager.BBDorveTecWebSvc.GetAvailableREDatabasesReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader, ByVal GetAvailableREDatabasesReply As CustomEventManager.BBDorveTecWebSvc.GetAvailableREDatabasesReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.GetAvailableREDatabasesReply = GetAvailableREDatabasesReply
    End Sub
End Class

''' <summary>
''' Request contract for the fiscal-year call: one unwrapped body element and no headers.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetFiscalYearLastMonthRequest1
    
    ''' <summary>
    ''' Element name GetFiscalYearLastMonthRequest is derived from this field, not from the class
    ''' name with its 1 suffix.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public GetFiscalYearLastMonthRequest As CustomEventManager.BBDorveTecWebSvc.GetFiscalYearLastMonthRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal GetFiscalYearLastMonthRequest As CustomEventManager.BBDorveTecWebSvc.GetFiscalYearLastMonthRequest)
        MyBase.New
        Me.GetFiscalYearLastMonthRequest = GetFiscalYearLastMonthRequest
    End Sub
End Class

''' <summary>
''' Unwrapped response with the error header in the SOAP header and GetFiscalYearLastMonthReply as
''' the body.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetFiscalYearLastMonthResponse
    
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
    
    ''' <summary>
    ''' Order 0, the only body position, so it is the first and only child of the Body.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public GetFiscalYearLastMonthReply As CustomEventManager.BBDorveTecWebSvc.GetFiscalYearLastMonthReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Assigns the header and then the reply, unchanged.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader, ByVal GetFiscalYearLastMonthReply As CustomEventManager.BBDorveTecWebSvc.GetFiscalYearLastMonthReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.GetFiscalYearLastMonthReply = GetFiscalYearLastMonthReply
    End Sub
End Class

''' <summary>
''' Request contract with one body part for the phone-format setting call; nothing goes into the
''' SOAP header.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetFormatPhonesSettingRequest1
    
    ''' <summary>
    ''' The body element is named after this field in the service namespace.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public GetFormatPhonesSettingRequest As CustomEventManager.BBDorveTecWebSvc.GetFormatPhonesSettingRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal GetFormatPhonesSettingRequest As CustomEventManager.BBDorveTecWebSvc.GetFormatPhonesSettingRequest)
        MyBase.New
        Me.GetFormatPhonesSettingRequest = GetFormatPhonesSettingRequest
    End Sub
End Class

''' <summary>
''' Response contract: error header in the SOAP header, GetFormatPhonesSettingReply in the body.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetFormatPhonesSettingResponse
    
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
    
    ''' <summary>
    ''' Reply object read from the Body; kept separate from the header field above.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public GetFormatPhonesSettingReply As CustomEventManager.BBDorveTecWebSvc.GetFormatPhonesSettingReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader, ByVal GetFormatPhonesSettingReply As CustomEventManager.BBDorveTecWebSvc.GetFormatPhonesSettingReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.GetFormatPhonesSettingReply = GetFormatPhonesSettingReply
    End Sub
End Class

''' <summary>
''' Unwrapped request whose only part is the InvokeServiceRequest object.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class InvokeServiceRequest1
    
    ''' <summary>
    ''' The field name becomes the wire element name, so renaming it alters the request XML.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public InvokeServiceRequest As CustomEventManager.BBDorveTecWebSvc.InvokeServiceRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal InvokeServiceRequest As CustomEventManager.BBDorveTecWebSvc.InvokeServiceRequest)
        MyBase.New
        Me.InvokeServiceRequest = InvokeServiceRequest
    End Sub
End Class

''' <summary>
''' Response for InvokeService, following the same header-plus-body layout as the others.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class InvokeServiceResponse
    
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
    
    ''' <summary>
    ''' Body part at Order 0, element named InvokeServiceReply.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public InvokeServiceReply As CustomEventManager.BBDorveTecWebSvc.InvokeServiceReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader, ByVal InvokeServiceReply As CustomEventManager.BBDorveTecWebSvc.InvokeServiceReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.InvokeServiceReply = InvokeServiceReply
    End Sub
End Class

''' <summary>
''' Differs from the other requests: the body is a bare String rather than a request object, and
''' there is no header.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class PingSimpleRequest
    
    ''' <summary>
    ''' Name keeps the wire element as PingSimpleRequest, matching the class name, while the field
    ''' itself is called PingSimpleRequest1; changing Name, not the field, is what changes the XML.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="PingSimpleRequest", Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public PingSimpleRequest1 As String
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the string as given; Nothing or an empty string is kept unchanged.
    ''' </summary>
    Public Sub New(ByVal PingSimpleRequest1 As String)
        MyBase.New
        Me.PingSimpleRequest1 = PingSimpleRequest1
    End Sub
End Class

''' <summary>
''' String-only response with no ResponseErrorHeader, unlike the other unwrapped responses here, so
''' this contract gives no separate header to inspect.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class PingSimpleResponse
    
    ''' <summary>
    ''' Element named PingSimpleReply taken from the field name; it holds plain text.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public PingSimpleReply As String
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal PingSimpleReply As String)
        MyBase.New
        Me.PingSimpleReply = PingSimpleReply
    End Sub
End Class

''' <summary>
''' Request form of the ping call that carries a PingRequest object instead of a plain string.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class PingRequest1
    
    ''' <summary>
    ''' Body element PingRequest, named after the field.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public PingRequest As CustomEventManager.BBDorveTecWebSvc.PingRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal PingRequest As CustomEventManager.BBDorveTecWebSvc.PingRequest)
        MyBase.New
        Me.PingRequest = PingRequest
    End Sub
End Class

''' <summary>
''' Ping response with the shared error header, unlike the string-only PingSimpleResponse.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class PingResponse
    
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
    
    ''' <summary>
    ''' PingReply object written directly under the Body at Order 0.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public PingReply As CustomEventManager.BBDorveTecWebSvc.PingReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader, ByVal PingReply As CustomEventManager.BBDorveTecWebSvc.PingReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.PingReply = PingReply
    End Sub
End Class

''' <summary>
''' The only wrapped contract here: the body members are enclosed in an element named
''' ServiceInfoGetVersionInfoReply in the service namespace. The response has no header member, so
''' it carries no ResponseErrorHeader.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ServiceModel.MessageContractAttribute(WrapperName:="ServiceInfoGetVersionInfoReply", WrapperNamespace:="Eltelix.DorveTec.WebService.API.1",  _
    IsWrapped:=true)>  _
Public Class ServiceInfoGetVersionInfoResponse
    
    ''' <summary>
    ''' Written inside the wrapper element rather than directly under the Body; its element name
    ''' comes from the field.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public ServiceVersionInfo As CustomEventManager.BBDorveTecWebSvc.ServiceVersionInfo
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the version-info object as is, with no header to pass.
    ''' </summary>
    Public Sub New(ByVal ServiceVersionInfo As CustomEventManager.BBDorveTecWebSvc.ServiceVersionInfo)
        MyBase.New
        Me.ServiceVersionInfo = ServiceVersionInfo
    End Sub
End Class

''' <summary>
''' Request for the service-info call: one unwrapped body element and no headers.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class ServiceInfoGetRequest1
    
    ''' <summary>
    ''' Element name ServiceInfoGetRequest comes from the field, not from the class name.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public ServiceInfoGetRequest As CustomEventManager.BBDorveTecWebSvc.ServiceInfoGetRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal ServiceInfoGetRequest As CustomEventManager.BBDorveTecWebSvc.ServiceInfoGetRequest)
        MyBase.New
        Me.ServiceInfoGetRequest = ServiceInfoGetRequest
    End Sub
End Class

''' <summary>
''' Unwrapped response carrying the error header and a ServiceInfoGetReply body, a different shape
''' from the wrapped version-info response above.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class ServiceInfoGetResponse
    
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
    
    ''' <summary>
    ''' Only body part; it appears directly under the SOAP Body.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public ServiceInfoGetReply As CustomEventManager.BBDorveTecWebSvc.ServiceInfoGetReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader, ByVal ServiceInfoGetReply As CustomEventManager.BBDorveTecWebSvc.ServiceInfoGetReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.ServiceInfoGetReply = ServiceInfoGetReply
    End Sub
End Class

''' <summary>
''' Request contract for ending a session, holding only the SessionEndRequest body object.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class SessionEndRequest1
    
    ''' <summary>
    ''' Element SessionEndRequest, named after this field, in the service namespace.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public SessionEndRequest As CustomEventManager.BBDorveTecWebSvc.SessionEndRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal SessionEndRequest As CustomEventManager.BBDorveTecWebSvc.SessionEndRequest)
        MyBase.New
        Me.SessionEndRequest = SessionEndRequest
    End Sub
End Class

''' <summary>
''' Session-end response: the header and the reply are independent parts, and each may be Nothing on
''' its own.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class SessionEndResponse
    
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
    
    ''' <summary>
    ''' Reply object at Order 0, element named SessionEndReply.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public SessionEndReply As CustomEventManager.BBDorveTecWebSvc.SessionEndReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader, ByVal SessionEndReply As CustomEventManager.BBDorveTecWebSvc.SessionEndReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.SessionEndReply = SessionEndReply
    End Sub
End Class

''' <summary>
''' Request contract for starting a session, made of one unwrapped body part and no headers.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class SessionStartRequest1
    
    ''' <summary>
    ''' The field name gives the element name SessionStartRequest.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public SessionStartRequest As CustomEventManager.BBDorveTecWebSvc.SessionStartRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal SessionStartRequest As CustomEventManager.BBDorveTecWebSvc.SessionStartRequest)
        MyBase.New
        Me.SessionStartRequest = SessionStartRequest
    End Sub
End Class

''' <summary>
''' Session-start response with the error header in the SOAP header and SessionStartReply in the
''' body.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class SessionStartResponse
    
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
    
    ''' <summary>
    ''' Body element taken from the field name; it is read from here and not from the header.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public SessionStartReply As CustomEventManager.BBDorveTecWebSvc.SessionStartReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader, ByVal SessionStartReply As CustomEventManager.BBDorveTecWebSvc.SessionStartReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.SessionStartReply = SessionStartReply
    End Sub
End Class

''' <summary>
''' Request contract for the feature search: a single body element and nothing in the header.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class ShellFeatureSearchRequest1
    
    ''' <summary>
    ''' Element ShellFeatureSearchRequest, named after the field, at Order 0.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public ShellFeatureSearchRequest As CustomEventManager.BBDorveTecWebSvc.ShellFeatureSearchRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal ShellFeatureSearchRequest As CustomEventManager.BBDorveTecWebSvc.ShellFeatureSearchRequest)
        MyBase.New
        Me.ShellFeatureSearchRequest = ShellFeatureSearchRequest
    End Sub
End Class

''' <summary>
''' Unwrapped response pairing the error header with a ShellFeatureSearchReply body.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class ShellFeatureSearchResponse
    
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
    
    ''' <summary>
    ''' The only Body child, named after this field.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public ShellFeatureSearchReply As CustomEventManager.BBDorveTecWebSvc.ShellFeatureSearchReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader, ByVal ShellFeatureSearchReply As CustomEventManager.BBDorveTecWebSvc.ShellFeatureSearchReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.ShellFeatureSearchReply = ShellFeatureSearchReply
    End Sub
End Class

''' <summary>
''' Request for the all-tasks call, holding one unwrapped body part.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class ShellGetAllTasksRequest1
    
    ''' <summary>
    ''' The field name gives the element name ShellGetAllTasksRequest in the service namespace.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public ShellGetAllTasksRequest As CustomEventManager.BBDorveTecWebSvc.ShellGetAllTasksRequest
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal ShellGetAllTasksRequest As CustomEventManager.BBDorveTecWebSvc.ShellGetAllTasksRequest)
        MyBase.New
        Me.ShellGetAllTasksRequest = ShellGetAllTasksRequest
    End Sub
End Class

''' <summary>
''' Last response contract here, with the same header-plus-body layout: the error header in the SOAP
''' header and ShellGetAllTasksReply as the body.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class ShellGetAllTasksResponse
    
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader
    
    ''' <summary>
    ''' Order 0 body part; its element name follows the field name.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public ShellGetAllTasksReply As CustomEventManager.BBDorveTecWebSvc.ShellGetAllTasksReply
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the header first and then the reply, both unchanged.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As CustomEventManager.BBDorveTecWebSvc.ResponseErrorHeader, ByVal ShellGetAllTasksReply As CustomEventManager.BBDorveTecWebSvc.ShellGetAllTasksReply)
        MyBase.New
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.ShellGetAllTasksReply = ShellGetAllTasksReply
    End Sub
End Class

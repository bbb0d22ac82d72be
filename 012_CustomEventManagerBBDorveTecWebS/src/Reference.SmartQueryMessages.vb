' Defines the SOAP message shapes for service operations on smart queries, batch settings, shell
' settings, user data forms and lists, user favorites and the user home page. Each request class
' carries one body member, the operation's own request object, which the service model writes
' directly into the SOAP body because every contract here is unwrapped. Each response class puts a
' ResponseErrorHeader into a SOAP header and the operation's reply object into the body, so the
' header and the reply are read as separate parts of one message. The classes hold no logic beyond
' constructors that copy arguments into public fields, and they share no state. Option Strict and
' Option Explicit forbid implicit narrowing conversions, late binding and undeclared variables
' throughout the file.
Option Strict On
Option Explicit On



<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class SmartQueryInstanceGetIDByNameResponse
    
    ''' <summary>
    ''' MessageHeaderAttribute places this object outside the SOAP body, as its own header element
    ''' in the given namespace. The runtime handles it apart from the reply, so the header and the
    ''' reply can each be present or Nothing independently of the other.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    ''' <summary>
    ''' With IsWrapped set to false and only one body member, the reply is written as the body's
    ''' element itself rather than inside a wrapper named after this class. Order 0 is its first and
    ''' only position.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public SmartQueryInstanceGetIDByNameReply As SmartQueryInstanceGetIDByNameReply
    
    ''' <summary>
    ''' Leaves both public fields Nothing until something assigns them. Because the class is
    ''' Partial, any extra members belong in a separate partial declaration rather than in this one.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Takes the header first and the reply second. The wire layout comes from the attributes, not
    ''' from this parameter order. No argument is checked. For example, New
    ''' SmartQueryInstanceGetIDByNameResponse(Nothing, r) yields a header field of Nothing and a
    ''' reply field of r.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal SmartQueryInstanceGetIDByNameReply As SmartQueryInstanceGetIDByNameReply)
        MyBase.New
        ' Each parameter has the same name as a field and hides it inside the constructor, so Me.
        ' is what sends the value to the field. Without it, the statement would assign the
        ' parameter to itself and leave the field Nothing.
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.SmartQueryInstanceGetIDByNameReply = SmartQueryInstanceGetIDByNameReply
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class SmartQueryInstanceGetMetaDataRequest1
    
    ''' <summary>
    ''' The suffix 1 keeps this wrapper's name distinct from the
    ''' SmartQueryInstanceGetMetaDataRequest type of the field it carries. That field alone forms
    ''' the request's SOAP body.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public SmartQueryInstanceGetMetaDataRequest As SmartQueryInstanceGetMetaDataRequest
    
    ''' <summary>
    ''' Creates a wrapper whose body field is Nothing; the field stays that way until it is
    ''' assigned.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the given request object as it is, with no null check, so passing Nothing gives an
    ''' empty body member.
    ''' </summary>
    Public Sub New(ByVal SmartQueryInstanceGetMetaDataRequest As SmartQueryInstanceGetMetaDataRequest)
        MyBase.New
        ' Me. is needed because the parameter hides the field of the same name.
        Me.SmartQueryInstanceGetMetaDataRequest = SmartQueryInstanceGetMetaDataRequest
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class SmartQueryInstanceGetMetaDataResponse
    
    ''' <summary>
    ''' Uses the same namespace as the body member, so the header element and the reply element are
    ''' qualified alike in the XML.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    ''' <summary>
    ''' The metadata reply is the only body element. It is filled independently of the header, so
    ''' one may be set while the other is Nothing.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public SmartQueryInstanceGetMetaDataReply As SmartQueryInstanceGetMetaDataReply
    
    ''' <summary>
    ''' Because the class is marked EditorBrowsable Advanced, editors that hide advanced members
    ''' leave this type out of their member lists.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Copies both arguments into the fields in parameter order, header then reply, without
    ''' validating either one.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal SmartQueryInstanceGetMetaDataReply As SmartQueryInstanceGetMetaDataReply)
        MyBase.New
        ' Me. qualifies the field because the parameter of the same name hides it here.
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.SmartQueryInstanceGetMetaDataReply = SmartQueryInstanceGetMetaDataReply
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class SmartQueryInstanceSaveRequest1
    
    ''' <summary>
    ''' The only body member. With an unwrapped contract, its element sits directly in the SOAP body
    ''' at position 0.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public SmartQueryInstanceSaveRequest As SmartQueryInstanceSaveRequest
    
    ''' <summary>
    ''' Leaves the save request field Nothing until it is assigned.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Wraps a save request for sending. The argument is stored without any check.
    ''' </summary>
    Public Sub New(ByVal SmartQueryInstanceSaveRequest As SmartQueryInstanceSaveRequest)
        MyBase.New
        ' Without Me., this line would assign the parameter to itself, and the field would keep
        ' its default of Nothing.
        Me.SmartQueryInstanceSaveRequest = SmartQueryInstanceSaveRequest
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class SmartQueryInstanceSaveResponse
    
    ''' <summary>
    ''' Travels as a SOAP header beside the save reply, not inside it, so code that reads only the
    ''' reply never sees what this header carries.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    ''' <summary>
    ''' Holds the save reply as the single, unwrapped body element at order 0.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public SmartQueryInstanceSaveReply As SmartQueryInstanceSaveReply
    
    ''' <summary>
    ''' Both fields start as Nothing; the type sets no defaults of its own.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Header first, reply second, each stored as given. For example, passing (h, Nothing) yields a
    ''' message with a header and an empty body member.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal SmartQueryInstanceSaveReply As SmartQueryInstanceSaveReply)
        MyBase.New
        ' The parameter and the field share a name, so Me. selects the field.
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.SmartQueryInstanceSaveReply = SmartQueryInstanceSaveReply
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class SmartQueryInstanceUserGrantedRequest1
    
    ''' <summary>
    ''' The user-granted request object is the whole request body. The suffix 1 on the class name
    ''' separates this wrapper from that body type.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public SmartQueryInstanceUserGrantedRequest As SmartQueryInstanceUserGrantedRequest
    
    ''' <summary>
    ''' Produces an empty wrapper whose single field is Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the request object directly. Nothing is accepted and stored as it is.
    ''' </summary>
    Public Sub New(ByVal SmartQueryInstanceUserGrantedRequest As SmartQueryInstanceUserGrantedRequest)
        MyBase.New
        ' Me. is required because the parameter name hides the field name.
        Me.SmartQueryInstanceUserGrantedRequest = SmartQueryInstanceUserGrantedRequest
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class SmartQueryInstanceUserGrantedResponse
    
    ''' <summary>
    ''' A header element in the service namespace, read separately from the user-granted reply in
    ''' the body.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    ''' <summary>
    ''' Sole body member at order 0; with IsWrapped false, no wrapper element surrounds it.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public SmartQueryInstanceUserGrantedReply As SmartQueryInstanceUserGrantedReply
    
    ''' <summary>
    ''' Leaves the header and the reply both Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Assigns the header from the first argument and the reply from the second, with no validation
    ''' of either.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal SmartQueryInstanceUserGrantedReply As SmartQueryInstanceUserGrantedReply)
        MyBase.New
        ' Without Me., the parameter would receive its own value and the header field would stay
        ' Nothing.
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.SmartQueryInstanceUserGrantedReply = SmartQueryInstanceUserGrantedReply
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class SmartQueryRefreshStaticIDSetRequest1
    
    ''' <summary>
    ''' The refresh request object forms the request body on its own, unwrapped at position 0.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public SmartQueryRefreshStaticIDSetRequest As SmartQueryRefreshStaticIDSetRequest
    
    ''' <summary>
    ''' Creates a wrapper with a Nothing body field.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Copies the given request object into the single field without checking it.
    ''' </summary>
    Public Sub New(ByVal SmartQueryRefreshStaticIDSetRequest As SmartQueryRefreshStaticIDSetRequest)
        MyBase.New
        ' Me. directs the assignment to the field rather than to the same-named parameter.
        Me.SmartQueryRefreshStaticIDSetRequest = SmartQueryRefreshStaticIDSetRequest
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class SmartQueryRefreshStaticIDSetResponse
    
    ''' <summary>
    ''' Carried as a header in the same namespace as the reply. It is set independently of
    ''' SmartQueryRefreshStaticIDSetReply.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    ''' <summary>
    ''' The reply is the only element in the response body.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public SmartQueryRefreshStaticIDSetReply As SmartQueryRefreshStaticIDSetReply
    
    ''' <summary>
    ''' Both fields remain Nothing until they are assigned.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Parameter order is header then reply, and neither is checked. For example, (Nothing,
    ''' Nothing) produces a response with both parts empty.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal SmartQueryRefreshStaticIDSetReply As SmartQueryRefreshStaticIDSetReply)
        MyBase.New
        ' Me. is needed here because each parameter hides the field of the same name.
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.SmartQueryRefreshStaticIDSetReply = SmartQueryRefreshStaticIDSetReply
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class SmartQuerySupportsWebUIRequest1
    
    ''' <summary>
    ''' Unwrapped body member: the web UI support request element is written straight into the SOAP
    ''' body.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public SmartQuerySupportsWebUIRequest As SmartQuerySupportsWebUIRequest
    
    ''' <summary>
    ''' Leaves the request field Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the argument as it is; no null check is made.
    ''' </summary>
    Public Sub New(ByVal SmartQuerySupportsWebUIRequest As SmartQuerySupportsWebUIRequest)
        MyBase.New
        ' Me. picks the field over the parameter that shares its name.
        Me.SmartQuerySupportsWebUIRequest = SmartQuerySupportsWebUIRequest
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class SmartQuerySupportsWebUIResponse
    
    ''' <summary>
    ''' The header arrives alongside the SmartQuerySupportsWebUIReply rather than inside it, so both
    ''' parts must be inspected to see the whole response.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    ''' <summary>
    ''' Single body element at order 0, with no enclosing wrapper because IsWrapped is false.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public SmartQuerySupportsWebUIReply As SmartQuerySupportsWebUIReply
    
    ''' <summary>
    ''' Creates a response with a Nothing header and a Nothing reply.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Copies header and reply into the public fields in that order, without validation.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal SmartQuerySupportsWebUIReply As SmartQuerySupportsWebUIReply)
        MyBase.New
        ' Without Me., this would be a self-assignment of the parameter, and the header field
        ' would stay Nothing.
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.SmartQuerySupportsWebUIReply = SmartQuerySupportsWebUIReply
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class BatchSettingsGetRequest1
    
    ''' <summary>
    ''' The batch settings request is the only body member; the suffix 1 keeps the wrapper's name
    ''' apart from this body type.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public BatchSettingsGetRequest As BatchSettingsGetRequest
    
    ''' <summary>
    ''' Starts with the body field set to Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Wraps the given batch settings request as it is.
    ''' </summary>
    Public Sub New(ByVal BatchSettingsGetRequest As BatchSettingsGetRequest)
        MyBase.New
        ' Me. resolves the name clash between the parameter and the field.
        Me.BatchSettingsGetRequest = BatchSettingsGetRequest
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class BatchSettingsGetResponse
    
    ''' <summary>
    ''' A SOAP header in the service namespace, separate from the batch settings reply in the body.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    ''' <summary>
    ''' Sole body member. Its element is the SOAP body content itself, not a child of a wrapper.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public BatchSettingsGetReply As BatchSettingsGetReply
    
    ''' <summary>
    ''' Leaves both fields Nothing; the class assigns no defaults of its own.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Header first, reply second. For example, passing (h, r) gives ResponseErrorHeader = h and
    ''' BatchSettingsGetReply = r.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal BatchSettingsGetReply As BatchSettingsGetReply)
        MyBase.New
        ' Me. is needed because the parameter hides the field of the same name.
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.BatchSettingsGetReply = BatchSettingsGetReply
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class BatchSettingsSaveRequest1
    
    ''' <summary>
    ''' The save request for batch settings, written unwrapped as the only body element at order 0.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public BatchSettingsSaveRequest As BatchSettingsSaveRequest
    
    ''' <summary>
    ''' Creates an empty wrapper; its single field is Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the request without checking for Nothing.
    ''' </summary>
    Public Sub New(ByVal BatchSettingsSaveRequest As BatchSettingsSaveRequest)
        MyBase.New
        ' Me. ensures the field, not the same-named parameter, receives the value.
        Me.BatchSettingsSaveRequest = BatchSettingsSaveRequest
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class BatchSettingsSaveResponse
    
    ''' <summary>
    ''' Header carried next to the batch settings save reply; either part may be Nothing
    ''' independently of the other.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    ''' <summary>
    ''' The save reply is the whole response body, with no wrapper element.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public BatchSettingsSaveReply As BatchSettingsSaveReply
    
    ''' <summary>
    ''' Leaves the header and the reply unset.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Assigns both fields from the arguments in parameter order, with no validation.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal BatchSettingsSaveReply As BatchSettingsSaveReply)
        MyBase.New
        ' Without Me., the header parameter would be assigned to itself.
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.BatchSettingsSaveReply = BatchSettingsSaveReply
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class ShellSettingsGetRequest1
    
    ''' <summary>
    ''' The shell settings request forms the entire unwrapped request body.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public ShellSettingsGetRequest As ShellSettingsGetRequest
    
    ''' <summary>
    ''' The request field is Nothing after this constructor runs.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Copies the given request in as it is; Nothing is accepted.
    ''' </summary>
    Public Sub New(ByVal ShellSettingsGetRequest As ShellSettingsGetRequest)
        MyBase.New
        ' Me. is required because the parameter and the field share a name.
        Me.ShellSettingsGetRequest = ShellSettingsGetRequest
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class ShellSettingsGetResponse
    
    ''' <summary>
    ''' Placed in a SOAP header with the same namespace as the body, and filled separately from
    ''' ShellSettingsGetReply.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    ''' <summary>
    ''' Only body member, at order 0, written without a wrapper element.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public ShellSettingsGetReply As ShellSettingsGetReply
    
    ''' <summary>
    ''' Both public fields start as Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores header and reply in that order; neither argument is checked.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal ShellSettingsGetReply As ShellSettingsGetReply)
        MyBase.New
        ' Me. directs the value to the field that the parameter would otherwise hide.
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.ShellSettingsGetReply = ShellSettingsGetReply
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class ShellSettingsSaveRequest1
    
    ''' <summary>
    ''' The shell settings save request is the single body element of this message.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public ShellSettingsSaveRequest As ShellSettingsSaveRequest
    
    ''' <summary>
    ''' Produces a wrapper with its request field set to Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Holds the given save request as it is, without validation.
    ''' </summary>
    Public Sub New(ByVal ShellSettingsSaveRequest As ShellSettingsSaveRequest)
        MyBase.New
        ' Without Me., the assignment would target the parameter instead of the field.
        Me.ShellSettingsSaveRequest = ShellSettingsSaveRequest
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class ShellSettingsSaveResponse
    
    ''' <summary>
    ''' Header in the service namespace, read apart from the shell settings save reply in the body.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    ''' <summary>
    ''' Sole body element, unwrapped, at position 0.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public ShellSettingsSaveReply As ShellSettingsSaveReply
    
    ''' <summary>
    ''' Leaves both fields Nothing until they are set.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Header first, then reply. Passing Nothing for either stores Nothing in the matching field.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal ShellSettingsSaveReply As ShellSettingsSaveReply)
        MyBase.New
        ' Me. resolves the clash between the field name and the parameter name.
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.ShellSettingsSaveReply = ShellSettingsSaveReply
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class UserDataFormSettingsGetRequest1
    
    ''' <summary>
    ''' The user data form settings request alone makes up the request body; the suffix 1
    ''' distinguishes this wrapper from that body type.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public UserDataFormSettingsGetRequest As UserDataFormSettingsGetRequest
    
    ''' <summary>
    ''' Creates the wrapper with a Nothing body field.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the request object with no null check.
    ''' </summary>
    Public Sub New(ByVal UserDataFormSettingsGetRequest As UserDataFormSettingsGetRequest)
        MyBase.New
        ' Me. selects the field over the same-named parameter.
        Me.UserDataFormSettingsGetRequest = UserDataFormSettingsGetRequest
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class UserDataFormSettingsGetResponse
    
    ''' <summary>
    ''' Carried as a header, independent of the form settings reply in the body.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    ''' <summary>
    ''' The only body member, written directly into the SOAP body because the contract is unwrapped.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public UserDataFormSettingsGetReply As UserDataFormSettingsGetReply
    
    ''' <summary>
    ''' Both the header and the reply begin as Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Copies both arguments into the fields in parameter order, without validation.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal UserDataFormSettingsGetReply As UserDataFormSettingsGetReply)
        MyBase.New
        ' Without Me., the header field would remain Nothing after construction.
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.UserDataFormSettingsGetReply = UserDataFormSettingsGetReply
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class UserDataFormSettingsUpdateRequest1
    
    ''' <summary>
    ''' The update request for form settings is the single unwrapped body element at order 0.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public UserDataFormSettingsUpdateRequest As UserDataFormSettingsUpdateRequest
    
    ''' <summary>
    ''' Leaves the update request field Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Wraps the given update request as it is.
    ''' </summary>
    Public Sub New(ByVal UserDataFormSettingsUpdateRequest As UserDataFormSettingsUpdateRequest)
        MyBase.New
        ' Me. is needed because the parameter hides the field of the same name.
        Me.UserDataFormSettingsUpdateRequest = UserDataFormSettingsUpdateRequest
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class UserDataFormSettingsUpdateResponse
    
    ''' <summary>
    ''' A header element separate from the update reply, so the header and the reply are read
    ''' independently.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    ''' <summary>
    ''' Sole body member of the update response, with no wrapper around it.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public UserDataFormSettingsUpdateReply As UserDataFormSettingsUpdateReply
    
    ''' <summary>
    ''' Starts with both fields Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Assigns header then reply from the arguments, with no checks on either.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal UserDataFormSettingsUpdateReply As UserDataFormSettingsUpdateReply)
        MyBase.New
        ' Me. qualifies the field that the parameter name would otherwise hide.
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.UserDataFormSettingsUpdateReply = UserDataFormSettingsUpdateReply
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class UserDataListSettingsGetRequest1
    
    ''' <summary>
    ''' The list settings request is the entire request body, written without a wrapper.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public UserDataListSettingsGetRequest As UserDataListSettingsGetRequest
    
    ''' <summary>
    ''' The body field is Nothing after this constructor runs.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the list settings request as given; Nothing is not rejected.
    ''' </summary>
    Public Sub New(ByVal UserDataListSettingsGetRequest As UserDataListSettingsGetRequest)
        MyBase.New
        ' Without Me., the parameter would be assigned to itself.
        Me.UserDataListSettingsGetRequest = UserDataListSettingsGetRequest
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class UserDataListSettingsGetResponse
    
    ''' <summary>
    ''' SOAP header in the service namespace, handled apart from the list settings reply.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    ''' <summary>
    ''' Only body element, at order 0, with no enclosing wrapper.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public UserDataListSettingsGetReply As UserDataListSettingsGetReply
    
    ''' <summary>
    ''' Leaves both the header and the reply unset.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Header first, reply second, both stored without validation.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal UserDataListSettingsGetReply As UserDataListSettingsGetReply)
        MyBase.New
        ' Me. is required because each parameter shares its field's name.
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.UserDataListSettingsGetReply = UserDataListSettingsGetReply
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class UserFavoritesGetRequest1
    
    ''' <summary>
    ''' The favorites request is the single body member; the suffix 1 keeps this wrapper's name
    ''' separate from that type.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public UserFavoritesGetRequest As UserFavoritesGetRequest
    
    ''' <summary>
    ''' Creates an empty wrapper whose field is Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Copies the favorites request in with no null check.
    ''' </summary>
    Public Sub New(ByVal UserFavoritesGetRequest As UserFavoritesGetRequest)
        MyBase.New
        ' Me. ensures the assignment reaches the field.
        Me.UserFavoritesGetRequest = UserFavoritesGetRequest
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class UserFavoritesGetResponse
    
    ''' <summary>
    ''' Header travelling beside the favorites reply; either part can be Nothing on its own.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    ''' <summary>
    ''' Sole body element, written unwrapped at order 0.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public UserFavoritesGetReply As UserFavoritesGetReply
    
    ''' <summary>
    ''' Both fields remain Nothing until assigned.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores header and reply in parameter order. For example, (h, Nothing) gives a set header and
    ''' an empty reply.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal UserFavoritesGetReply As UserFavoritesGetReply)
        MyBase.New
        ' Without Me., the header parameter would receive its own value.
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.UserFavoritesGetReply = UserFavoritesGetReply
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class UserFavoritesSaveRequest1
    
    ''' <summary>
    ''' The favorites save request forms the whole request body.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public UserFavoritesSaveRequest As UserFavoritesSaveRequest
    
    ''' <summary>
    ''' Leaves the save request field Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Wraps the given save request as it is, without validation.
    ''' </summary>
    Public Sub New(ByVal UserFavoritesSaveRequest As UserFavoritesSaveRequest)
        MyBase.New
        ' Me. picks the field rather than the same-named parameter.
        Me.UserFavoritesSaveRequest = UserFavoritesSaveRequest
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class UserFavoritesSaveResponse
    
    ''' <summary>
    ''' Header element in the service namespace, separate from the favorites save reply.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    ''' <summary>
    ''' The only body member, with no wrapper element around it.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public UserFavoritesSaveReply As UserFavoritesSaveReply
    
    ''' <summary>
    ''' Creates a response with both fields Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Copies the header and the reply in that order, checking neither.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal UserFavoritesSaveReply As UserFavoritesSaveReply)
        MyBase.New
        ' Me. is needed because the parameter hides the field of the same name.
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.UserFavoritesSaveReply = UserFavoritesSaveReply
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class UserHomePageGetRequest1
    
    ''' <summary>
    ''' The home page request is the single unwrapped body element at position 0.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public UserHomePageGetRequest As UserHomePageGetRequest
    
    ''' <summary>
    ''' Leaves the request field Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the given home page request without a null check.
    ''' </summary>
    Public Sub New(ByVal UserHomePageGetRequest As UserHomePageGetRequest)
        MyBase.New
        ' Without Me., this would assign the parameter to itself.
        Me.UserHomePageGetRequest = UserHomePageGetRequest
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Partial Public Class UserHomePageGetResponse
    
    ''' <summary>
    ''' Carried as a SOAP header, read independently of the home page reply in the body.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    ''' <summary>
    ''' Sole body member of the home page response, written directly into the body.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public UserHomePageGetReply As UserHomePageGetReply
    
    ''' <summary>
    ''' Both the header and the reply start as Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Header first, reply second, each stored exactly as passed, including Nothing.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal UserHomePageGetReply As UserHomePageGetReply)
        MyBase.New
        ' Me. directs each value to its field, since the parameters share the fields' names.
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.UserHomePageGetReply = UserHomePageGetReply
    End Sub
End Class

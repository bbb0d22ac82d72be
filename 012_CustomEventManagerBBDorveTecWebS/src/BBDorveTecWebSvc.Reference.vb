' Defines the SOAP message contracts that carry a remote service's requests and replies. Each
' class whose name ends in Request1 wraps one request body object as its only body part. Each
' Response class holds a ResponseErrorHeader in the SOAP header next to one reply body object.
' IsWrapped is false, so each body object is written directly under the SOAP Body with no extra
' wrapper element, and its element name and namespace must match what the service expects. The
' classes only hold references that callers fill before sending or read after a reply arrives.
Option Strict On
Option Explicit On



''' <summary>
''' DebuggerStepThrough makes the debugger step over these trivial constructors. EditorBrowsable
''' Advanced can hide the type from default IntelliSense lists. MessageContract with IsWrapped false
''' puts the reply body element straight under the SOAP Body instead of inside an element named
''' after the operation.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class CodeTableGetDescriptionResponse
    
    ''' <summary>
    ''' The MessageHeader attribute sends this value in the SOAP header, not the body, under the
    ''' service namespace. Code that reads only the reply field will therefore never see it.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    ''' <summary>
    ''' Order 0 sets this body part's position. With one body member nothing follows it, but a
    ''' member added with Order 1 would be written after it.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public CodeTableGetDescriptionReply As CodeTableGetDescriptionReply
    
    ''' <summary>
    ''' An instance made this way has both fields set to Nothing until the caller assigns them.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Both arguments are stored as given, with no null checks. Passing Nothing leaves that part of
    ''' the message empty.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal CodeTableGetDescriptionReply As CodeTableGetDescriptionReply)
        MyBase.New
        ' The Me qualifier is required because the parameter has the same name as the field.
        ' Without it the parameter would be assigned to itself and the field would stay Nothing.
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.CodeTableGetDescriptionReply = CodeTableGetDescriptionReply
    End Sub
End Class

''' <summary>
''' This request wrapper has a body part but no header member. The trailing 1 keeps it apart from
''' the body type CodeTableGetLookupInfoRequest, which already uses the plain name.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class CodeTableGetLookupInfoRequest1
    
    ''' <summary>
    ''' The namespace string must be the same one the service uses. Otherwise the body element will
    ''' not match the operation's expected element.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public CodeTableGetLookupInfoRequest As CodeTableGetLookupInfoRequest
    
    ''' <summary>
    ''' Creating the wrapper empty lets a caller build the inner request object later and assign it
    ''' to the public field.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' This is a convenience form that wraps an already built request body in one step.
    ''' </summary>
    Public Sub New(ByVal CodeTableGetLookupInfoRequest As CodeTableGetLookupInfoRequest)
        MyBase.New
        ' The Me prefix separates the field from the same-named parameter. Dropping it would
        ' silently leave the body unset.
        Me.CodeTableGetLookupInfoRequest = CodeTableGetLookupInfoRequest
    End Sub
End Class

''' <summary>
''' This reply contract has the same two-part layout as the other responses, with a header member in
''' the SOAP header and one body member. Only the body type differs.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class CodeTableGetLookupInfoResponse
    
    ''' <summary>
    ''' This error header travels apart from the reply body, so a reply and a header value can
    ''' arrive in the same message.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    ''' <summary>
    ''' The body part sits at Order 0 and, because the contract is unwrapped, is the top element
    ''' inside the SOAP Body.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public CodeTableGetLookupInfoReply As CodeTableGetLookupInfoReply
    
    ''' <summary>
    ''' Leaves ResponseErrorHeader and CodeTableGetLookupInfoReply as Nothing until they are
    ''' assigned.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' The argument order is header first, then reply, matching the field order. Swapping the
    ''' arguments will not compile, because the types differ and Option Strict is on.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal CodeTableGetLookupInfoReply As CodeTableGetLookupInfoReply)
        MyBase.New
        ' Each assignment is qualified with Me because the parameters shadow the fields.
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.CodeTableGetLookupInfoReply = CodeTableGetLookupInfoReply
    End Sub
End Class

''' <summary>
''' This is an unwrapped request contract whose single body part is a ConditionSettingExistsRequest.
''' It has no header members.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class ConditionSettingExistsRequest1
    
    ''' <summary>
    ''' This is the only body member, so the message body holds exactly this one element, or nothing
    ''' when the field is Nothing.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public ConditionSettingExistsRequest As ConditionSettingExistsRequest
    
    ''' <summary>
    ''' The parameterless form keeps the body empty so that properties can be set first and the
    ''' field assigned afterwards.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' The wrapper keeps the reference it receives, so later changes to that object before sending
    ''' are seen through this field.
    ''' </summary>
    Public Sub New(ByVal ConditionSettingExistsRequest As ConditionSettingExistsRequest)
        MyBase.New
        Me.ConditionSettingExistsRequest = ConditionSettingExistsRequest
    End Sub
End Class

''' <summary>
''' This is the reply contract for the condition-setting check. Its error information is in the
''' header, and the answer is in the body part.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class ConditionSettingExistsResponse
    
    ''' <summary>
    ''' This uses the same header namespace as every other member here. Changing it in one place
    ''' only would break matching for this message.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    ''' <summary>
    ''' This is serialized directly under the SOAP Body because IsWrapped is false on the class.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public ConditionSettingExistsReply As ConditionSettingExistsReply
    
    ''' <summary>
    ''' Both members start as Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' The constructor stores the header and reply references without validating either one.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal ConditionSettingExistsReply As ConditionSettingExistsReply)
        MyBase.New
        ' The Me prefix is needed to write to the field rather than back into the same-named
        ' parameter.
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.ConditionSettingExistsReply = ConditionSettingExistsReply
    End Sub
End Class

''' <summary>
''' This request wrapper for configuration data information has one body part and no header.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class ConfigurationDataInformationRequest1
    
    ''' <summary>
    ''' The body member name and namespace decide the XML element that is sent. Renaming the field
    ''' alone does not change the element only if a Name is given, and none is given here, so the
    ''' field name is used.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public ConfigurationDataInformationRequest As ConfigurationDataInformationRequest
    
    ''' <summary>
    ''' The fields start empty.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the given request object as the message body.
    ''' </summary>
    Public Sub New(ByVal ConfigurationDataInformationRequest As ConfigurationDataInformationRequest)
        MyBase.New
        Me.ConfigurationDataInformationRequest = ConfigurationDataInformationRequest
    End Sub
End Class

''' <summary>
''' This reply contract pairs a ConfigurationDataInformationReply body with the shared error header.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class ConfigurationDataInformationResponse
    
    ''' <summary>
    ''' The value is read from the SOAP header section, independently of the body.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    ''' <summary>
    ''' This is the single body element. Order 0 is its place in the body.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public ConfigurationDataInformationReply As ConfigurationDataInformationReply
    
    ''' <summary>
    ''' Leaves both parts unset.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Fills the header and the body in one call, in field order.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal ConfigurationDataInformationReply As ConfigurationDataInformationReply)
        MyBase.New
        ' The qualified assignment writes to the field. An unqualified name would refer to the
        ' parameter.
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.ConfigurationDataInformationReply = ConfigurationDataInformationReply
    End Sub
End Class

''' <summary>
''' This request wrapper for the configuration data list has a single body part.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class ConfigurationDataListRequest1
    
    ''' <summary>
    ''' With IsWrapped false, this element appears directly in the SOAP Body.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public ConfigurationDataListRequest As ConfigurationDataListRequest
    
    ''' <summary>
    ''' The body stays Nothing until assigned.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Wraps an existing list request.
    ''' </summary>
    Public Sub New(ByVal ConfigurationDataListRequest As ConfigurationDataListRequest)
        MyBase.New
        Me.ConfigurationDataListRequest = ConfigurationDataListRequest
    End Sub
End Class

''' <summary>
''' This reply contract for the configuration data list carries a header part and a body part.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class ConfigurationDataListResponse
    
    ''' <summary>
    ''' The SOAP header member is kept apart from the reply body.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    ''' <summary>
    ''' This is the body member at Order 0, and it is the only one in the contract.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public ConfigurationDataListReply As ConfigurationDataListReply
    
    ''' <summary>
    ''' No fields are set here.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Assigns the header and reply references exactly as they are passed.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal ConfigurationDataListReply As ConfigurationDataListReply)
        MyBase.New
        ' Me is required because the parameter shares the field's name.
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.ConfigurationDataListReply = ConfigurationDataListReply
    End Sub
End Class

''' <summary>
''' This request wrapper for country formats has one unwrapped body part and no header.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class CountryGetFormatsRequest1
    
    ''' <summary>
    ''' The namespace must match the service's or the element will not be recognized.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public CountryGetFormatsRequest As CountryGetFormatsRequest
    
    ''' <summary>
    ''' Creates an empty wrapper so the request body can be assigned later.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the supplied request body.
    ''' </summary>
    Public Sub New(ByVal CountryGetFormatsRequest As CountryGetFormatsRequest)
        MyBase.New
        Me.CountryGetFormatsRequest = CountryGetFormatsRequest
    End Sub
End Class

''' <summary>
''' This reply for country formats has the error header plus a CountryGetFormatsReply body.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class CountryGetFormatsResponse
    
    ''' <summary>
    ''' This member is placed in the SOAP header rather than the body.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    ''' <summary>
    ''' The reply body is written directly under the SOAP Body.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public CountryGetFormatsReply As CountryGetFormatsReply
    
    ''' <summary>
    ''' Both fields stay Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' The header argument comes first and the reply second.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal CountryGetFormatsReply As CountryGetFormatsReply)
        MyBase.New
        ' The Me qualifier avoids self-assignment of the same-named parameter.
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.CountryGetFormatsReply = CountryGetFormatsReply
    End Sub
End Class

''' <summary>
''' This request wrapper for the state ID lookup has a single body member.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class CountryStateGetIDRequest1
    
    ''' <summary>
    ''' This is the only element placed in the SOAP Body for this request.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public CountryStateGetIDRequest As CountryStateGetIDRequest
    
    ''' <summary>
    ''' The parameterless constructor keeps the body unset.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Wraps the given state lookup request.
    ''' </summary>
    Public Sub New(ByVal CountryStateGetIDRequest As CountryStateGetIDRequest)
        MyBase.New
        Me.CountryStateGetIDRequest = CountryStateGetIDRequest
    End Sub
End Class

''' <summary>
''' This reply contract pairs the error header with a CountryStateGetIDReply body.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class CountryStateGetIDResponse
    
    ''' <summary>
    ''' This header part uses the same namespace as the body parts.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    ''' <summary>
    ''' This is the single body element at Order 0.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public CountryStateGetIDReply As CountryStateGetIDReply
    
    ''' <summary>
    ''' Leaves both parts empty.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores both references with no checks for Nothing.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal CountryStateGetIDReply As CountryStateGetIDReply)
        MyBase.New
        ' Me makes the assignment target the field, not the parameter.
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.CountryStateGetIDReply = CountryStateGetIDReply
    End Sub
End Class

''' <summary>
''' This request wrapper carries a CreditCardVaultRequest as its only body part and has no header.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class CreditCardVaultRequest1
    
    ''' <summary>
    ''' The body element is sent unwrapped, directly inside the SOAP Body.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public CreditCardVaultRequest As CreditCardVaultRequest
    
    ''' <summary>
    ''' Starts with no request body.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Keeps a reference to the supplied vault request.
    ''' </summary>
    Public Sub New(ByVal CreditCardVaultRequest As CreditCardVaultRequest)
        MyBase.New
        Me.CreditCardVaultRequest = CreditCardVaultRequest
    End Sub
End Class

''' <summary>
''' Unlike most responses here, this class name ends in 1. Its layout matches the others: an error
''' header plus a CreditCardVaultReply body.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class CreditCardVaultResponse1
    
    ''' <summary>
    ''' This value travels in the SOAP header, separate from the reply body.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    ''' <summary>
    ''' This is the only body member, at Order 0.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public CreditCardVaultReply As CreditCardVaultReply
    
    ''' <summary>
    ''' Both fields start as Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Assigns the header and reply in the order they are declared.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal CreditCardVaultReply As CreditCardVaultReply)
        MyBase.New
        ' The qualified name is needed because the parameter shadows the field.
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.CreditCardVaultReply = CreditCardVaultReply
    End Sub
End Class

''' <summary>
''' This request wrapper for an exchange-rate lookup has one body part.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class CurrencyExchangeRateGetRequest1
    
    ''' <summary>
    ''' The namespace and field name set the XML element that is sent.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public CurrencyExchangeRateGetRequest As CurrencyExchangeRateGetRequest
    
    ''' <summary>
    ''' Leaves the request body unset.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Wraps an already prepared exchange-rate request.
    ''' </summary>
    Public Sub New(ByVal CurrencyExchangeRateGetRequest As CurrencyExchangeRateGetRequest)
        MyBase.New
        Me.CurrencyExchangeRateGetRequest = CurrencyExchangeRateGetRequest
    End Sub
End Class

''' <summary>
''' This reply contract pairs the error header with a CurrencyExchangeRateGetReply body.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class CurrencyExchangeRateGetResponse
    
    ''' <summary>
    ''' This is read from the SOAP header independently of the body.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    ''' <summary>
    ''' Sits directly under the SOAP Body because the contract is unwrapped.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public CurrencyExchangeRateGetReply As CurrencyExchangeRateGetReply
    
    ''' <summary>
    ''' Creates the contract with both parts empty.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores both references as they are passed.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal CurrencyExchangeRateGetReply As CurrencyExchangeRateGetReply)
        MyBase.New
        ' Me separates the field from the same-named parameter.
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.CurrencyExchangeRateGetReply = CurrencyExchangeRateGetReply
    End Sub
End Class

''' <summary>
''' This request wrapper for the latest exchange rate is separate from the plain rate request above,
''' and its body type differs.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class CurrencyExchangeRateGetLatestRequest1
    
    ''' <summary>
    ''' This is the single body element for this request.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public CurrencyExchangeRateGetLatestRequest As CurrencyExchangeRateGetLatestRequest
    
    ''' <summary>
    ''' The body remains Nothing until it is set.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the supplied request.
    ''' </summary>
    Public Sub New(ByVal CurrencyExchangeRateGetLatestRequest As CurrencyExchangeRateGetLatestRequest)
        MyBase.New
        Me.CurrencyExchangeRateGetLatestRequest = CurrencyExchangeRateGetLatestRequest
    End Sub
End Class

''' <summary>
''' This reply contract pairs the error header with a CurrencyExchangeRateGetLatestReply body.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class CurrencyExchangeRateGetLatestResponse
    
    ''' <summary>
    ''' This member is placed in the SOAP header section.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    ''' <summary>
    ''' This is the only body part, at Order 0.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public CurrencyExchangeRateGetLatestReply As CurrencyExchangeRateGetLatestReply
    
    ''' <summary>
    ''' Leaves both members empty.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Accepts the header and then the reply, matching the declaration order.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal CurrencyExchangeRateGetLatestReply As CurrencyExchangeRateGetLatestReply)
        MyBase.New
        ' The qualified assignment prevents the parameter from being assigned to itself.
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.CurrencyExchangeRateGetLatestReply = CurrencyExchangeRateGetLatestReply
    End Sub
End Class

''' <summary>
''' This request wrapper for a currency lookup has a single unwrapped body part.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class CurrencyGetRequest1
    
    ''' <summary>
    ''' The namespace must equal the service's for the element to match.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public CurrencyGetRequest As CurrencyGetRequest
    
    ''' <summary>
    ''' Starts with no body object.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Wraps the given currency request.
    ''' </summary>
    Public Sub New(ByVal CurrencyGetRequest As CurrencyGetRequest)
        MyBase.New
        Me.CurrencyGetRequest = CurrencyGetRequest
    End Sub
End Class

''' <summary>
''' This reply for a currency lookup carries the error header and a CurrencyGetReply body.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class CurrencyGetResponse
    
    ''' <summary>
    ''' This header value is separate from the body.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    ''' <summary>
    ''' This is written directly inside the SOAP Body.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public CurrencyGetReply As CurrencyGetReply
    
    ''' <summary>
    ''' Both fields start as Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the header and reply references unchanged.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal CurrencyGetReply As CurrencyGetReply)
        MyBase.New
        ' Me is needed because of the shared name.
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.CurrencyGetReply = CurrencyGetReply
    End Sub
End Class

''' <summary>
''' This request wrapper for dashboard metadata has a single body member.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class DashboardGetMetaDataRequest1
    
    ''' <summary>
    ''' This is the only element in the SOAP Body for this call.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public DashboardGetMetaDataRequest As DashboardGetMetaDataRequest
    
    ''' <summary>
    ''' Leaves the body unset.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the supplied metadata request.
    ''' </summary>
    Public Sub New(ByVal DashboardGetMetaDataRequest As DashboardGetMetaDataRequest)
        MyBase.New
        Me.DashboardGetMetaDataRequest = DashboardGetMetaDataRequest
    End Sub
End Class

''' <summary>
''' This reply contract pairs the error header with a DashboardGetMetaDataReply body.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class DashboardGetMetaDataResponse
    
    ''' <summary>
    ''' This is carried in the SOAP header.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    ''' <summary>
    ''' This is the body member at Order 0.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public DashboardGetMetaDataReply As DashboardGetMetaDataReply
    
    ''' <summary>
    ''' Both parts remain Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Assigns both parts in declaration order.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal DashboardGetMetaDataReply As DashboardGetMetaDataReply)
        MyBase.New
        ' The qualified name writes to the field, not to the parameter.
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.DashboardGetMetaDataReply = DashboardGetMetaDataReply
    End Sub
End Class

''' <summary>
''' This request wrapper for a drop-down value list has a single body part.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class DataFormGetDropDownValueListRequest1
    
    ''' <summary>
    ''' The element is sent unwrapped under the SOAP Body.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public DataFormGetDropDownValueListRequest As DataFormGetDropDownValueListRequest
    
    ''' <summary>
    ''' The body stays empty until assigned.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Wraps the given drop-down list request.
    ''' </summary>
    Public Sub New(ByVal DataFormGetDropDownValueListRequest As DataFormGetDropDownValueListRequest)
        MyBase.New
        Me.DataFormGetDropDownValueListRequest = DataFormGetDropDownValueListRequest
    End Sub
End Class

''' <summary>
''' This reply contract holds the error header and the drop-down list reply body.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class DataFormGetDropDownValueListResponse
    
    ''' <summary>
    ''' This member is kept in the SOAP header, apart from the body.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    ''' <summary>
    ''' This is the only body element.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public DataFormGetDropDownValueListReply As DataFormGetDropDownValueListReply
    
    ''' <summary>
    ''' Leaves both fields unset.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores both references without validation.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal DataFormGetDropDownValueListReply As DataFormGetDropDownValueListReply)
        MyBase.New
        ' The Me prefix prevents self-assignment.
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.DataFormGetDropDownValueListReply = DataFormGetDropDownValueListReply
    End Sub
End Class

''' <summary>
''' This request wrapper for data form instance metadata has one body part.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class DataFormInstanceGetMetaDataRequest1
    
    ''' <summary>
    ''' The namespace and name set the body element.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public DataFormInstanceGetMetaDataRequest As DataFormInstanceGetMetaDataRequest
    
    ''' <summary>
    ''' Starts with no body object.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the supplied metadata request.
    ''' </summary>
    Public Sub New(ByVal DataFormInstanceGetMetaDataRequest As DataFormInstanceGetMetaDataRequest)
        MyBase.New
        Me.DataFormInstanceGetMetaDataRequest = DataFormInstanceGetMetaDataRequest
    End Sub
End Class

''' <summary>
''' This reply contract pairs the error header with the instance metadata reply body.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class DataFormInstanceGetMetaDataResponse
    
    ''' <summary>
    ''' This is carried in the SOAP header section.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    ''' <summary>
    ''' This sits directly under the SOAP Body.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public DataFormInstanceGetMetaDataReply As DataFormInstanceGetMetaDataReply
    
    ''' <summary>
    ''' Both fields start as Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Takes the header first and the reply second.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal DataFormInstanceGetMetaDataReply As DataFormInstanceGetMetaDataReply)
        MyBase.New
        ' Me targets the field that shares the parameter's name.
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.DataFormInstanceGetMetaDataReply = DataFormInstanceGetMetaDataReply
    End Sub
End Class

''' <summary>
''' This request wrapper for loading a data form has a single body part.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class DataFormLoadRequest1
    
    ''' <summary>
    ''' This is the only element in the SOAP Body.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public DataFormLoadRequest As DataFormLoadRequest
    
    ''' <summary>
    ''' Leaves the body unset.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Wraps the given load request.
    ''' </summary>
    Public Sub New(ByVal DataFormLoadRequest As DataFormLoadRequest)
        MyBase.New
        Me.DataFormLoadRequest = DataFormLoadRequest
    End Sub
End Class

''' <summary>
''' This reply contract for a data form load carries the error header and a DataFormLoadReply body.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class DataFormLoadResponse
    
    ''' <summary>
    ''' This header value is separate from the load reply.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    ''' <summary>
    ''' This is the single body member at Order 0.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public DataFormLoadReply As DataFormLoadReply
    
    ''' <summary>
    ''' Both parts remain empty.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores both references as they are passed.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal DataFormLoadReply As DataFormLoadReply)
        MyBase.New
        ' The qualified assignment writes to the field.
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.DataFormLoadReply = DataFormLoadReply
    End Sub
End Class

''' <summary>
''' This request wrapper for saving a data form has one body part and no header.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class DataFormSaveRequest1
    
    ''' <summary>
    ''' This is sent unwrapped directly under the SOAP Body.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public DataFormSaveRequest As DataFormSaveRequest
    
    ''' <summary>
    ''' Starts with no body object.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the supplied save request.
    ''' </summary>
    Public Sub New(ByVal DataFormSaveRequest As DataFormSaveRequest)
        MyBase.New
        Me.DataFormSaveRequest = DataFormSaveRequest
    End Sub
End Class

''' <summary>
''' This reply contract for a data form save pairs the error header with a DataFormSaveReply body.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class DataFormSaveResponse
    
    ''' <summary>
    ''' This is placed in the SOAP header rather than the body.
    ''' </summary>
    <System.ServiceModel.MessageHeaderAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1")>  _
    Public ResponseErrorHeader As ResponseErrorHeader
    
    ''' <summary>
    ''' This is the only body element.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public DataFormSaveReply As DataFormSaveReply
    
    ''' <summary>
    ''' Leaves both fields as Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Assigns the header and reply in declaration order.
    ''' </summary>
    Public Sub New(ByVal ResponseErrorHeader As ResponseErrorHeader, ByVal DataFormSaveReply As DataFormSaveReply)
        MyBase.New
        ' Me is required because the parameter shadows the field.
        Me.ResponseErrorHeader = ResponseErrorHeader
        Me.DataFormSaveReply = DataFormSaveReply
    End Sub
End Class

''' <summary>
''' This request wrapper for the web UI support check has one body member and no header.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class DataFormSupportsWebUIRequest1
    
    ''' <summary>
    ''' The namespace must match the service's for this element to be recognized.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="Eltelix.DorveTec.WebService.API.1", Order:=0)>  _
    Public DataFormSupportsWebUIRequest As DataFormSupportsWebUIRequest
    
    ''' <summary>
    ''' The body stays Nothing until assigned.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Wraps the given support-check request.
    ''' </summary>
    Public Sub New(ByVal DataFormSupportsWebUIRequest As DataFormSupportsWebUIRequest)
        MyBase.New
        ' Without the Me prefix, the same-named parameter would be assigned to itself and the
        ' field would stay Nothing.
        Me.DataFormSupportsWebUIRequest = DataFormSupportsWebUIRequest
    End Sub
End Class

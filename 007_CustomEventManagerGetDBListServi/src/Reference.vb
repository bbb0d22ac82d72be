
''' <summary>
''' Calls a remote SOAP service over WCF that returns database lists and a password help address.
''' Message contract classes fix the XML wrapper element and namespace of each request and reply.
''' GetDBListServiceSoapClient inherits ClientBase, which creates and owns the channel. Each
''' operation has two forms: one that passes a whole request object to the channel, and an easier
''' overload that builds the request, calls through the interface and returns the single body member
''' of the reply. The interface holds the SOAP action of each operation and the configuration name
''' used to find an endpoint.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ServiceModel.MessageContractAttribute(WrapperName:="GetDBListRequest", WrapperNamespace:="eltelix_dorvetec_ws_getdblist", IsWrapped:=true),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
Public Class GetDBListRequest
    
    ''' <summary>
    ''' With no body members, this request goes out as an empty GetDBListRequest wrapper element, so
    ''' the operation takes no arguments.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
End Class

''' <summary>
''' The wrapper element is named GetDBListReply, not after the class, so the XML name is what has to
''' match the service's reply.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ServiceModel.MessageContractAttribute(WrapperName:="GetDBListReply", WrapperNamespace:="eltelix_dorvetec_ws_getdblist", IsWrapped:=true),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
Public Class GetDBListResponse
    
    ''' <summary>
    ''' The value is read from the Databases element in the wrapper's namespace; if the reply lacks
    ''' that element, the field stays Nothing.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="eltelix_dorvetec_ws_getdblist", Order:=0)>  _
    Public Databases As ArrayOfString
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Databases As ArrayOfString)
        MyBase.New
        Me.Databases = Databases
    End Sub
End Class

''' <summary>
''' Like GetDBListRequest, this sends only an empty wrapper, here GetDBListStringRequest.
''' </summary>
<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ServiceModel.MessageContractAttribute(WrapperName:="GetDBListStringRequest", WrapperNamespace:="eltelix_dorvetec_ws_getdblist", IsWrapped:=true),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
Public Class GetDBListStringRequest
    
    Public Sub New()
        MyBase.New
    End Sub
End Class

<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ServiceModel.MessageContractAttribute(WrapperName:="GetDBListStringReply", WrapperNamespace:="eltelix_dorvetec_ws_getdblist", IsWrapped:=true),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class GetDBListStringResponse
    
    ''' <summary>
    ''' The list comes back as one string in the dblist element rather than as an ArrayOfString;
    ''' this code does not split or parse it.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="eltelix_dorvetec_ws_getdblist", Order:=0)>  _
    Public dblist As String
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal dblist As String)
        MyBase.New
        Me.dblist = dblist
    End Sub
End Class

<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ServiceModel.MessageContractAttribute(WrapperName:="GetDBListForSiteRequest", WrapperNamespace:="eltelix_dorvetec_ws_getdblist", IsWrapped:=true),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
Public Class GetDBListForSiteRequest
    
    ''' <summary>
    ''' Guid is a value type, so a request built with the parameterless constructor sends Guid.Empty
    ''' unless SiteInfoID is set before the call.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="eltelix_dorvetec_ws_getdblist", Order:=0)>  _
    Public SiteInfoID As System.Guid
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal SiteInfoID As System.Guid)
        MyBase.New
        Me.SiteInfoID = SiteInfoID
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ServiceModel.MessageContractAttribute(WrapperName:="GetDBListForSiteReply", WrapperNamespace:="eltelix_dorvetec_ws_getdblist", IsWrapped:=true),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class GetDBListForSiteResponse
    
    ''' <summary>
    ''' Filled from the SiteDatabases element of the GetDBListForSiteReply wrapper; it is Nothing if
    ''' that element is missing.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="eltelix_dorvetec_ws_getdblist", Order:=0)>  _
    Public SiteDatabases As ArrayOfString
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal SiteDatabases As ArrayOfString)
        MyBase.New
        Me.SiteDatabases = SiteDatabases
    End Sub
End Class

''' <summary>
''' ClientBase opens the channel on first use and owns it, so each instance should be closed or
''' aborted when the caller is done with it.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
Public Class GetDBListServiceSoapClient
    Inherits System.ServiceModel.ClientBase(Of CustomEventManager.GetDBListService.GetDBListServiceSoap)
    Implements CustomEventManager.GetDBListService.GetDBListServiceSoap
    
    ''' <summary>
    ''' Takes the endpoint from configuration by the contract's configuration name,
    ''' GetDBListService.GetDBListServiceSoap.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Chooses a named endpoint from configuration when more than one is set up for this contract.
    ''' </summary>
    Public Sub New(ByVal endpointConfigurationName As String)
        MyBase.New(endpointConfigurationName)
    End Sub
    
    ''' <summary>
    ''' Keeps the configured binding but sends to the given address in place of the configured one.
    ''' </summary>
    Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
        MyBase.New(endpointConfigurationName, remoteAddress)
    End Sub
    
    Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
        MyBase.New(endpointConfigurationName, remoteAddress)
    End Sub
    
    ''' <summary>
    ''' Needs no configuration at all, because the caller supplies both the binding and the address.
    ''' </summary>
    Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
        MyBase.New(binding, remoteAddress)
    End Sub
    
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function GetDBList(ByVal request As CustomEventManager.GetDBListService.GetDBListRequest) As CustomEventManager.GetDBListService.GetDBListResponse Implements CustomEventManager.GetDBListService.GetDBListServiceSoap.GetDBList
        ' Passes the call straight to the channel, so faults and communication errors come back as
        ' exceptions from here.
        Return MyBase.Channel.GetDBList(request)
    End Function
    
    ''' <summary>
    ''' Builds an empty request, calls through the interface so the request-typed overload above
    ''' handles the call, then unwraps Databases.
    ''' </summary>
    Public Function GetDBList() As CustomEventManager.GetDBListService.ArrayOfString
        Dim inValue As CustomEventManager.GetDBListService.GetDBListRequest = New CustomEventManager.GetDBListService.GetDBListRequest()
        Dim retVal As CustomEventManager.GetDBListService.GetDBListResponse = CType(Me,CustomEventManager.GetDBListService.GetDBListServiceSoap).GetDBList(inValue)
        Return retVal.Databases
    End Function
    
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function GetDBListString(ByVal request As CustomEventManager.GetDBListService.GetDBListStringRequest) As CustomEventManager.GetDBListService.GetDBListStringResponse Implements CustomEventManager.GetDBListService.GetDBListServiceSoap.GetDBListString
        Return MyBase.Channel.GetDBListString(request)
    End Function
    
    ''' <summary>
    ''' Same pattern as GetDBList(), but returns the reply's dblist string.
    ''' </summary>
    Public Function GetDBListString() As String
        Dim inValue As CustomEventManager.GetDBListService.GetDBListStringRequest = New CustomEventManager.GetDBListService.GetDBListStringRequest()
        Dim retVal As CustomEventManager.GetDBListService.GetDBListStringResponse = CType(Me,CustomEventManager.GetDBListService.GetDBListServiceSoap).GetDBListString(inValue)
        Return retVal.dblist
    End Function
    
    ''' <summary>
    ''' Under its public name this method is GetDBListService_GetDBListServiceSoap_GetDBListForSite.
    ''' It is still GetDBListForSite when called through the interface, which is how the Guid
    ''' overload below reaches it.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function GetDBListService_GetDBListServiceSoap_GetDBListForSite(ByVal request As CustomEventManager.GetDBListService.GetDBListForSiteRequest) As CustomEventManager.GetDBListService.GetDBListForSiteResponse Implements CustomEventManager.GetDBListService.GetDBListServiceSoap.GetDBListForSite
        Return MyBase.Channel.GetDBListForSite(request)
    End Function
    
    ''' <summary>
    ''' For example, GetDBListForSite(id) puts id into SiteInfoID, sends it in a
    ''' GetDBListForSiteRequest wrapper and returns the SiteDatabases member of the reply.
    ''' </summary>
    Public Function GetDBListForSite(ByVal SiteInfoID As System.Guid) As CustomEventManager.GetDBListService.ArrayOfString
        Dim inValue As CustomEventManager.GetDBListService.GetDBListForSiteRequest = New CustomEventManager.GetDBListService.GetDBListForSiteRequest()
        inValue.SiteInfoID = SiteInfoID
        Dim retVal As CustomEventManager.GetDBListService.GetDBListForSiteResponse = CType(Me,CustomEventManager.GetDBListService.GetDBListServiceSoap).GetDBListForSite(inValue)
        Return retVal.SiteDatabases
    End Function
    
    ''' <summary>
    ''' Uses the same pass-through pattern as the other operations, for the password help address.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function GetPwdHelpUrl(ByVal request As CustomEventManager.GetDBListService.GetPwdHelpUrlRequest) As CustomEventManager.GetDBListService.GetPwdHelpUrlResponse Implements CustomEventManager.GetDBListService.GetDBListServiceSoap.GetPwdHelpUrl
        Return MyBase.Channel.GetPwdHelpUrl(request)
    End Function
    
    ''' <summary>
    ''' Returns the pwdhelpurl member of the reply as it arrives; this code does not check it as an
    ''' address.
    ''' </summary>
    Public Function GetPwdHelpUrl() As String
        Dim inValue As CustomEventManager.GetDBListService.GetPwdHelpUrlRequest = New CustomEventManager.GetDBListService.GetPwdHelpUrlRequest()
        Dim retVal As CustomEventManager.GetDBListService.GetPwdHelpUrlResponse = CType(Me,CustomEventManager.GetDBListService.GetDBListServiceSoap).GetPwdHelpUrl(inValue)
        Return retVal.pwdhelpurl
    End Function
End Class

''' <summary>
''' ConfigurationName must match the contract attribute of an endpoint in configuration, or the
''' constructors that read configuration cannot find an endpoint.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ServiceModel.ServiceContractAttribute(Namespace:="eltelix_dorvetec_ws_getdblist", ConfigurationName:="GetDBListService.GetDBListServiceSoap")>  _
Public Interface GetDBListServiceSoap
    
    ''' <summary>
    ''' Action is sent as the SOAP action header that the service uses to pick the operation.
    ''' ReplyAction "*" accepts a reply whatever action it carries.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="eltelix_dorvetec_ws_getdblist/GetDBList", ReplyAction:="*")>  _
    Function GetDBList(ByVal request As CustomEventManager.GetDBListService.GetDBListRequest) As CustomEventManager.GetDBListService.GetDBListResponse
    
    <System.ServiceModel.OperationContractAttribute(Action:="eltelix_dorvetec_ws_getdblist/GetDBListString", ReplyAction:="*")>  _
    Function GetDBListString(ByVal request As CustomEventManager.GetDBListService.GetDBListStringRequest) As CustomEventManager.GetDBListService.GetDBListStringResponse
    
    ''' <summary>
    ''' Its Action keeps the GetDBListForSite name even though the client implements this under a
    ''' longer method name, because the wire name comes from this attribute.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="eltelix_dorvetec_ws_getdblist/GetDBListForSite", ReplyAction:="*")>  _
    Function GetDBListForSite(ByVal request As CustomEventManager.GetDBListService.GetDBListForSiteRequest) As CustomEventManager.GetDBListService.GetDBListForSiteResponse
    
    <System.ServiceModel.OperationContractAttribute(Action:="eltelix_dorvetec_ws_getdblist/GetPwdHelpUrl", ReplyAction:="*")>  _
    Function GetPwdHelpUrl(ByVal request As CustomEventManager.GetDBListService.GetPwdHelpUrlRequest) As CustomEventManager.GetDBListService.GetPwdHelpUrlResponse
End Interface

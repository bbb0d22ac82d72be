
''' <summary>
''' The string lists of GetDBList and GetDBListForSite: each name is a "string" element in the
''' service's namespace.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.CollectionDataContractAttribute(Name:="ArrayOfString", [Namespace]:="eltelix_dorvetec_ws_getdblist", ItemName:="string")>  _
Public Class ArrayOfString
    Inherits System.Collections.Generic.List(Of String)
End Class

''' <summary>
''' A wrapped request with no body members, so the message is an empty GetPwdHelpUrlRequest element
''' in the service namespace.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ServiceModel.MessageContractAttribute(WrapperName:="GetPwdHelpUrlRequest", WrapperNamespace:="eltelix_dorvetec_ws_getdblist", IsWrapped:=true),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
Public Class GetPwdHelpUrlRequest
    
    Public Sub New()
        MyBase.New
    End Sub
End Class

''' <summary>
''' The class name differs from the wire wrapper, GetPwdHelpUrlReply, which is the name the reply
''' must carry to bind.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ServiceModel.MessageContractAttribute(WrapperName:="GetPwdHelpUrlReply", WrapperNamespace:="eltelix_dorvetec_ws_getdblist", IsWrapped:=true),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
Public Class GetPwdHelpUrlResponse
    
    ''' <summary>
    ''' The only body member, so Order 0 is its sole position; its namespace must match the reply's
    ''' for the value to be read.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="eltelix_dorvetec_ws_getdblist", Order:=0)>  _
    Public pwdhelpurl As String
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Builds a reply with the URL already set.
    ''' </summary>
    Public Sub New(ByVal pwdhelpurl As String)
        MyBase.New
        Me.pwdhelpurl = pwdhelpurl
    End Sub
End Class

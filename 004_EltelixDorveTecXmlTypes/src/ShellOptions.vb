' Holds the client shell settings read from and written to XML: the service address, connection
' behaviour, login options, branding images and support links. CreateFromXML deserializes through
' Common. When asked to validate, it runs only the Validate rule, which rejects a login prompt
' suppression combined with basic-only authentication. ToString and ToXml both serialize through
' Common.ObjectToXML, and Clone gives a field-by-field copy.
Imports System.Xml.Serialization
Imports System.CodeDom.Compiler
Imports System.Diagnostics
Imports System.ComponentModel

'''<remarks/>
<GeneratedCodeAttribute("xsd", "2.0.50727.3038"),  _
 SerializableAttribute(),  _
 DebuggerStepThroughAttribute(),  _
 XmlRootAttribute(Namespace:="bb_dorvetec_shelloptions", IsNullable:=False),  _
 XmlTypeAttribute(Namespace:="bb_dorvetec_shelloptions"),  _
 DesignerCategoryAttribute("code")>  _
Public NotInheritable Class ShellOptions
    Public ServiceURL As String
    ''' <summary>
    ''' Boolean fields marked DefaultValue False are left out of the written XML while False. The
    ''' constructor sets them to False explicitly.
    ''' </summary>
    <System.ComponentModel.DefaultValueAttribute(False)>  _
    Public NoKeepAlive As Boolean
    <System.ComponentModel.DefaultValueAttribute(False)>  _
    Public NoThemes As Boolean
    <System.ComponentModel.DefaultValueAttribute(False)>  _
    Public NoAutoRetryRequests As Boolean
    Public ClientHeaderApplicationName As String
    Public DatabaseToUse As String
    <System.ComponentModel.DefaultValueAttribute(False)>  _
    Public NoLoginPrompt As Boolean
    Public ApplicationTitle As String
    Public ApplicationIcon As String
    Public LoginBackgroundImage As String
    Public LoginOKButton As String
    Public LoginOKButtonDim As String
    Public LoginCancelButton As String
    Public LoginCancelButtonDim As String
    Public AboutBackgroundImage As String
    <System.ComponentModel.DefaultValueAttribute(False)>  _
    Public BasicAuthenticationOnly As Boolean
    <System.ComponentModel.DefaultValueAttribute(False)>  _
    Public NoSOAPCompression As Boolean
    Public WebShellBannerImage As String
    Public WebShellAboutBackgroundImage As String
    ''' <summary>
    ''' Left out of the written XML when it equals the declared default. The constructor starts it
    ''' at UseSessionSetting.
    ''' </summary>
    <System.ComponentModel.DefaultValueAttribute(0)>  _
    Public AutoGetDeferredResultOverride As AutoGetDeferredResultBehavior
    Public DefaultPervasiveSearchTaskID As System.Guid
    ''' <summary>
    ''' Follows the XmlSerializer Specified pattern. The GUID element is written only when this is
    ''' True, and reading sets it when the element is present.
    ''' </summary>
    <XmlIgnore()> _
    Public DefaultPervasiveSearchTaskIDSpecified As Boolean
    Public HomePageURL As String
    Public OnlineSupportCaption As String
    Public OnlineSupportImage As String
    Public OnlineSupportURL As String
    Public WebShellPluginAssembly As String
    Public ProductConfigFile As String
    Public HelpURL As String
    <System.ComponentModel.DefaultValueAttribute(False)>
    Public Expect100Continue As Boolean
    <System.ComponentModel.DefaultValueAttribute(False)>
    Public UseNagleAlgorithm As Boolean

    ''' <summary>
    ''' Dumps the class contents into its xml representation.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function ToString() As String
        ' Makes ToString produce the same XML as ToXml.
        Return Me.ToXml
    End Function

    ''' <summary>
    ''' Dumps the class contents into its xml representation.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ToXml() As String
        Return Common.ObjectToXML(Me)
    End Function

    Public Shared Function CreateFromXML(ByVal xml As String, _
                                         ByVal validateXml As Boolean) As ShellOptions
        If Not validateXml Then
            Return Common.CreateFromXML(Of ShellOptions)(xml)
        Else
            ' The validating path passes no schema set. It only adds the Validate rule after
            ' deserialization.
            Dim options As ShellOptions = Common.CreateFromXML(Of ShellOptions)(xml)
            Validate(options)
            Return options
        End If
    End Function

    Public Shared Sub Validate(ByVal options As ShellOptions)
        ' Suppressing the login prompt cannot be combined with basic-only authentication. Either
        ' flag set alone passes.
        If options.NoLoginPrompt AndAlso options.BasicAuthenticationOnly Then
            Throw New Exception("ShellOptions.NoLoginPrompt and BasicAuthenticationOnly are mutually exclusive")
        End If
    End Sub

    Public Function Clone() As ShellOptions
        ' A shallow copy. Every field is a string, Boolean, enum or Guid, so changing a field on
        ' the copy does not affect the original.
        Return CType(Me.MemberwiseClone(), ShellOptions)
    End Function

    Public Sub New()
        Me.NoKeepAlive = False
        Me.NoThemes = False
        Me.NoAutoRetryRequests = False
        Me.NoLoginPrompt = False
        Me.BasicAuthenticationOnly = False
        Me.NoSOAPCompression = False
        Me.AutoGetDeferredResultOverride = AutoGetDeferredResultBehavior.UseSessionSetting
        Me.Expect100Continue = False
        Me.UseNagleAlgorithm = False
    End Sub
End Class

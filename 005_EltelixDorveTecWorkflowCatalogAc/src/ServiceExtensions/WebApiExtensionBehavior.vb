Imports System.ServiceModel
Imports System.ServiceModel.Description
Imports System.ServiceModel.Activities
Imports Eltelix.DorveTec.WebAPI
Imports System.Configuration
Imports System.ServiceModel.Channels
Imports System.Web.Services.Protocols
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes


Namespace ServiceExtensions
''' <summary>
''' Exception raised by the Web API service extension.
''' </summary>
<System.Serializable()> _
Public Class ServiceExtensionException
    Inherits Exception

    ''' <summary>
    ''' Raised for bad connection configuration in WebApiExtensionElement and for a failed
    ''' validation ping.
    ''' </summary>
    Sub New(ByVal message As String)
        MyBase.New(message)
    End Sub

    Sub New(ByVal message As String, ByVal inner As Exception)
        MyBase.New(message, inner)
    End Sub

    ' A constructor is needed for serialization when an
    ' exception propagates from a remoting server to the client.  
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub
End Class

''' <summary>
''' Service behavior configuration for Web API service extension.
''' </summary>
''' <remarks>This behavior extension is applied to the instance of the DorveTecServiceHost by the windows service.
''' This behavior has the purpose of setting up environment for information to flow into the dorvetec service host and workflow information.</remarks>
Public Class WebApiExtensionBehavior
    Implements IServiceBehavior

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Set once by WebApiExtensionElement.CreateBehavior. Every provider created later copies this
    ''' value.
    ''' </summary>
    Private _WebApiConnectionString As String
    Public Property WebApiConnectionString As String
        Get
            Return _WebApiConnectionString
        End Get
        Set(value As String)
            _WebApiConnectionString = value
        End Set
    End Property

    ''' <summary>
    ''' No binding parameters are needed. The method exists only to satisfy IServiceBehavior.
    ''' </summary>
    Private Sub IServiceBehavior_AddBindingParameters(serviceDescription As ServiceDescription, serviceHostBase As ServiceHostBase, endpoints As Collections.ObjectModel.Collection(Of ServiceEndpoint), bindingParameters As BindingParameterCollection) Implements IServiceBehavior.AddBindingParameters
    End Sub

    Private Sub IServiceBehavior_ApplyDispatchBehavior(serviceDescription As ServiceDescription, serviceHostBase As ServiceHostBase) Implements IServiceBehavior.ApplyDispatchBehavior
        ' Only workflow service hosts receive the provider extension. Any other host type is
        ' passed over without error.
        Dim dorvetecHost As WorkflowServiceHost = TryCast(serviceHostBase, WorkflowServiceHost)
        If dorvetecHost IsNot Nothing Then

            ' A factory is registered rather than one instance, so the workflow runtime builds a
            ' separate provider for each workflow instance.
            dorvetecHost.WorkflowExtensions.Add(Of DorveTecWebServiceProvider)(AddressOf CreateProvider)


        End If
    End Sub

    ''' <summary>
    ''' WCF calls Validate while the host opens and before ApplyDispatchBehavior. A failed ping
    ''' therefore keeps the host from opening.
    ''' </summary>
    Private Sub IServiceBehavior_Validate(serviceDescription As ServiceDescription, serviceHostBase As ServiceHostBase) Implements IServiceBehavior.Validate
        Dim p As DorveTecWebServiceProvider = CreateProvider()
        ValidateWebApiProvider(p)

    End Sub

    ''' <summary>
    ''' ConnectToDatabase makes the ping check the database as well as the web service. Only
    ''' SoapException is wrapped here; any other exception propagates unchanged.
    ''' </summary>
    Public Shared Sub ValidateWebApiProvider(ByVal p As DorveTecWebServiceProvider)
        Dim r As PingRequest = p.CreateRequest(Of PingRequest)()
        r.ConnectToDatabase = True
        r.MessageToEcho = "WebApiExtensionBehavior.Validate"
        Dim svc As DorveTecWebService = p.CreateDorveTecWebService()
        Try
            ' The reply is not inspected. Success means the call did not throw.
            Dim rr As PingReply = svc.Ping(r)
        Catch ex As SoapException
            ' The error header from the failed response carries the server's error detail into the
            ' wrapped exception.
            Dim soapEx As DorveTecWebServiceException = New DorveTecWebServiceException(svc.ResponseErrorHeaderValue, ex)

            ' Url and Database are included so a misconfigured connection string can be traced
            ' from the message alone.
            Dim newEx As ServiceExtensionException = New ServiceExtensionException(
                            String.Format("An error occured in the WebApiExtensionBehavior.Validate method when executing the DorveTecWebService Ping request to server '{0}' for database '{1}'.  The error was '{2}'.",
                                          p.Url,
                                          p.Database,
                                          soapEx.Message),
                            soapEx)
            Throw newEx
        End Try
    End Sub

    Private Function CreateProvider() As _
            DorveTecWebServiceProvider
        ' A new provider is created on every call, so validation and each workflow instance never
        ' share one.
        Dim p As DorveTecWebServiceProvider = New DorveTecWebServiceProvider()

        p.ConnectionString = WebApiConnectionString

        Return p
    End Function

End Class

''' <summary>
''' Service behavior configuration for Web API service extension.
''' </summary>
''' <remarks>This behavior extension is applied to the instance of the DorveTecServiceHost by the windows service.
''' This behavior has the purpose of setting up environment for information to flow into the dorvetec service host and workflow information.</remarks>
Public Class WebApiExtensionElement
    Inherits System.ServiceModel.Configuration.BehaviorExtensionElement


    ''' <summary>
    ''' Connection string of the Web API.
    ''' </summary>
    <ConfigurationProperty("connectionString", IsRequired:=False)>
    <StringValidator(MinLength:=0)>
    Public Property ConnectionString As String
        Get
            Return CStr(Me("connectionString"))
        End Get
        Set(value As String)
            Me("connectionString") = value
        End Set
    End Property

    ''' <summary>
    ''' Name of the connection string defined in the service's configuration file.
    ''' </summary>
    <ConfigurationProperty("connectionStringName", IsRequired:=False)>
    <StringValidator(MinLength:=0)>
    Public Property ConnectionStringName As String
        Get
            Return CStr(Me("connectionStringName"))
        End Get
        Set(value As String)
            Me("connectionStringName") = value
        End Set
    End Property


    Public Sub New()
    End Sub

    Public Overrides ReadOnly Property BehaviorType As Type
        Get
            ' Tells WCF configuration which behavior type this element produces.
            Return GetType(WebApiExtensionBehavior)
        End Get
    End Property

    ''' <summary>
    ''' Rules: setting both attributes is an error. Setting one uses it. Setting neither falls back
    ''' to the connectionStrings entry "DefaultDorveTecWebApiConnectionString". An empty attribute
    ''' counts as not set.
    ''' </summary>
    Protected Overrides Function CreateBehavior() As Object

        'Get the connection string either from the specified connectionString
        'or from a connection string definition on the host (useful to avoid spreading connection strings to non-dba's)

        Dim useDefaultConnectionString As Boolean

        If String.IsNullOrEmpty(ConnectionString) AndAlso
           String.IsNullOrEmpty(ConnectionStringName) Then
            useDefaultConnectionString = True
        End If

        ' This check runs after the default flag is computed, but it can only fire when both
        ' attributes are non-empty.
        If Not String.IsNullOrEmpty(ConnectionString) AndAlso
           Not String.IsNullOrEmpty(ConnectionStringName) Then
            'Both are filled in, throw exception
            Throw New ServiceExtensionException("ConnectionString and ConnectionStringName cannot both be specified on the WebApiExtensionBehavior")
        End If

        Dim actualConnectionString As String
        ' For example, connectionStringName="Main" reads the connectionStrings entry "Main", and a
        ' missing entry throws "No connection string found with name Main".
        If Not String.IsNullOrEmpty(ConnectionStringName) OrElse
           useDefaultConnectionString Then

            'Find the actual connection string
            Dim connName As String =
                If(useDefaultConnectionString, "DefaultDorveTecWebApiConnectionString", ConnectionStringName)


            Dim bestConnectionString As ConnectionStringSettings =
                ConfigurationManager.ConnectionStrings(connName)
            If bestConnectionString Is Nothing Then
                ' With neither attribute set, a missing default entry is reported as a missing
                ' attribute rather than a missing name.
                If useDefaultConnectionString Then
                    Throw New ServiceExtensionException(
                    "ConnectionString or ConnectionStringName must be specified on the WebApiExtensionBehavior element")
                Else
                    Throw New ServiceExtensionException(
                    String.Format("No connection string found with name {0}", connName))
                End If

            End If
            actualConnectionString = bestConnectionString.ConnectionString
        Else
            ' A literal connectionString is passed on exactly as written.
            actualConnectionString = ConnectionString
        End If

        Dim behavior As WebApiExtensionBehavior = New WebApiExtensionBehavior
        behavior.WebApiConnectionString = actualConnectionString
        Return behavior
    End Function

End Class

End Namespace

Imports System
Imports System.Globalization
Imports System.Threading

''' <summary>
''' Holds connection settings and builds the SOAP proxy on first use. Changing the URL, database,
''' application name or credentials drops the cached proxy, so the next Service access builds a
''' new one.
''' </summary>
Public Class DorveTecWebServiceProvider
  Private _service As ServiceProxy.DorveTecWebService
  Private _credentials As System.Net.ICredentials
  Private _url As String = String.Empty
  Private _applicationName As String = String.Empty
  Private _database As String = String.Empty
  Private _sessionKey As String
  Private _connectionString As String
  Private _autoDisableNagleAlgorithm As Boolean = True
  Private _autoDisableExpect100Continue As Boolean = True
  Private _minServicePointConnections As Integer = 5


  Public Sub New()
    MyBase.New()
  End Sub

  Public Sub New(ByVal Url As String, ByVal Database As String)
    ' Supplies a default application name.
    Me.New(Url, Database, "Eltelix.DorveTec.WebAPI")
  End Sub

  Public Sub New(ByVal Url As String, ByVal Database As String, ByVal ApplicationName As String)
    MyBase.New()
    Me._url = Url
    Me._database = Database
    Me._applicationName = ApplicationName
  End Sub
  Public Sub New(ByVal connectionString As String)
    MyBase.New()
    ' first parse the connection string
    ParseConnectionString(connectionString)
    ' Stored after parsing, because the property setters called during parsing clear the cached
    ' connection string.
    Me._connectionString = connectionString
  End Sub

  Private Sub ParseConnectionString(ByVal connectionString As String)
    If Not String.IsNullOrEmpty(connectionString) Then
      Dim builder As New ServiceConnectionStringBuilder(connectionString)
      Me.Url = builder.Url
      Me.Database = builder.DatabaseName
      Me.ApplicationName = builder.ApplicationName
      ' Credentials are set only when the string names a user. Otherwise the current ones stay.
      If Not String.IsNullOrEmpty(builder.UserName) Then
        Me.Credentials = GetCredentialsFromConnectionString(builder)
      End If
    End If

  End Sub

  Public Property ConnectionString() As String
    Get
      ' Built on demand from the URL, database and application name only, so credentials never
      ' appear in it. The setters of those three clear it so it is rebuilt.
      If String.IsNullOrEmpty(Me._connectionString) Then
        Dim builder As New ServiceConnectionStringBuilder()
        builder.Url = Me.Url
        builder.DatabaseName = Me.Database
        builder.ApplicationName = Me.ApplicationName
        Me._connectionString = builder.ConnectionString
      End If
      Return Me._connectionString
    End Get
    Set(ByVal value As String)
      ParseConnectionString(value)
      ' Same order as the constructor: parse first, then store, or the setters would leave it
      ' Nothing.
      Me._connectionString = value
    End Set
  End Property

  Public Property Url() As String
    Get
      Return Me._url
    End Get
    Set(ByVal value As String)
      ' Whenever the URL changes reset our service because the URL can't be
      ' changed on an existing service
      Me._url = value
      Me._service = Nothing
      Me._connectionString = Nothing
    End Set
  End Property
  Public Property Database() As String
    Get
      Return Me._database
    End Get
    Set(ByVal value As String)
      Me._database = value
      Me._service = Nothing
      Me._connectionString = Nothing
    End Set
  End Property

  Public Property ApplicationName() As String
    Get
      Return Me._applicationName
    End Get
    Set(ByVal value As String)
      Me._applicationName = value
      Me._service = Nothing
      Me._connectionString = Nothing
    End Set
  End Property

  Public Property Credentials() As System.Net.ICredentials
    Get
      ' Falls back to the process's default credentials when none were set.
      If Me._credentials Is Nothing Then
        ' Return system default credetials
        Return System.Net.CredentialCache.DefaultCredentials
      Else
        Return Me._credentials
      End If
    End Get
    Set(ByVal value As System.Net.ICredentials)
      ' Whenever the credentials change reset our service because the service proxy
      ' is already initialized with credentials.
      Me._credentials = value
      Me._service = Nothing
    End Set
  End Property

  Public ReadOnly Property Service() As ServiceProxy.DorveTecWebService
    Get
      ' Created once and reused until a setting change clears it.
      If (Me._service Is Nothing) Then
        Me._service = CreateDorveTecWebService()
      End If
      Return Me._service
    End Get
  End Property

  Public Overridable Function CreateDorveTecWebService() As ServiceProxy.DorveTecWebService
    ' Service point settings are applied before the proxy exists, so they are in place for its
    ' first request.
    ConfigureServicePointIfNeeded()
    Dim service As New ServiceProxy.DorveTecWebService()
    service.Url = Url
    service.Credentials = Me.Credentials
    Return service
  End Function

  ''' <summary>
  ''' Creates a new instance of the ClientAppInfoHeader class and initializes the client app info.
  ''' </summary>
  ''' <returns>A new instance of ClientAppInfoHeader.</returns>
  ''' <remarks></remarks>
  Public Overridable Function CreateClientAppInfoRequestHeader() As ServiceProxy.ClientAppInfoHeader
    Dim header As New ServiceProxy.ClientAppInfoHeader()
    header.ClientAppName = Me.ApplicationName
    header.REDatabaseToUse = Me.Database
    ' The session key is copied at this moment, so a request built before StartSession keeps the
    ' old key.
    header.SessionKey = Me.SessionKey

    ' Cultures come from the calling thread, so each request carries the culture of the thread
    ' that built it.
    Dim currentThread As System.Threading.Thread = Thread.CurrentThread
    Dim uiCulture As System.Globalization.CultureInfo = currentThread.CurrentUICulture
    If Not (uiCulture Is Nothing) Then
      header.ClientUICulture = uiCulture.Name
    End If

    ' Add current culture to header
    Dim culture As System.Globalization.CultureInfo = currentThread.CurrentCulture
    If Not (culture Is Nothing) Then
      header.ClientCulture = culture.Name
    End If

    Return header
  End Function

  ''' <summary>
  ''' Starts a new session.
  ''' </summary>
  ''' <remarks>A new session is started against the database specified by the Database property. If
  ''' a session is currently in effect, it is ended without preserving settings then a new one is
  ''' started.
  ''' </remarks>
  Public Sub StartSession()
    Dim service As ServiceProxy.DorveTecWebService = Me.Service
    Dim startRequest As New ServiceProxy.SessionStartRequest()

    startRequest.ClientAppInfo = Me.CreateClientAppInfoRequestHeader()
    ' SOAP faults from SessionStart are not wrapped here and reach the caller as the proxy
    ' throws them.
    Dim startReply As ServiceProxy.SessionStartReply = service.SessionStart(startRequest)
    Me.SessionKey = startReply.SessionKey
  End Sub


  ''' <summary>
  ''' Ends the session.
  ''' </summary>
  ''' <remarks>This is an optional call to end a session that is opened during this provider instance.
  ''' </remarks>
  Public Sub EndSession()
    Dim service As ServiceProxy.DorveTecWebService = Me.Service
    Dim endRequest As New ServiceProxy.SessionEndRequest()
    endRequest.ClientAppInfo = Me.CreateClientAppInfoRequestHeader()
    ' SessionKey stays set after the session ends.
    endRequest.SaveSettings = False
    service.SessionEnd(endRequest)
  End Sub

  Public Property SessionKey() As String
    Get
      Return Me._sessionKey
    End Get
    Set(ByVal value As String)
      Me._sessionKey = value
    End Set
  End Property

  ''' <summary>
  ''' Creates a request object, and initializes the client app info header. Use this to
  ''' make sure that you have all required fields initialized in your request object.
  ''' </summary>
  ''' <typeparam name="requestType"></typeparam>
  ''' <returns></returns>
  ''' <remarks>
  ''' For the request type to be used here, it must have a parameterless constructor and be
  ''' derived from ServiceRequest.
  ''' </remarks>
  Public Function CreateRequest(Of requestType As {ServiceProxy.ServiceRequest, New})() As requestType
    Dim request As New requestType()
    request.ClientAppInfo = Me.CreateClientAppInfoRequestHeader()
    Return request
  End Function

  Private Shared Function GetCredentialsFromConnectionString(ByVal builder As ServiceConnectionStringBuilder) As System.Net.ICredentials
    Dim uid As String = builder.UserName
    Dim pwd As String = builder.Password
    ' A user name without a password also yields the default credentials.
    If String.IsNullOrEmpty(uid) OrElse String.IsNullOrEmpty(pwd) Then
      Return System.Net.CredentialCache.DefaultCredentials
    Else
      Dim domain As String = Nothing
      If uid.Contains("\") Then
        Dim splits() As String = Split(uid, "\")
        If splits.Length = 2 Then
          domain = splits(0)
          uid = splits(1)
        End If
      End If

      If Not String.IsNullOrEmpty(domain) Then
        Return New System.Net.NetworkCredential(uid, pwd, domain)
      Else
        Return New System.Net.NetworkCredential(uid, pwd)
      End If
    End If
  End Function

  Public Property AutoDisableNagleAlgorithm() As Boolean
    Get
      Return Me._autoDisableNagleAlgorithm
    End Get
    Set(ByVal value As Boolean)
      Me._autoDisableNagleAlgorithm = value
    End Set
  End Property

  Protected Overridable Function ConfigureServicePoint() As Boolean

    Dim serviceUrl As String = Me.Url
    If String.IsNullOrEmpty(serviceUrl) Then
      Return False
    End If

    ' An empty or non-absolute URL leaves the service point untouched, and the function then
    ' returns False.
    If Uri.IsWellFormedUriString(serviceUrl, UriKind.Absolute) Then
      ' The service point is shared by every request in the process to the same host, so these
      ' settings reach beyond this provider.
      Dim servicePoint As System.Net.ServicePoint = System.Net.ServicePointManager.FindServicePoint(serviceUrl, Nothing)
      If servicePoint IsNot Nothing Then
        If (Me._autoDisableNagleAlgorithm) Then
          servicePoint.UseNagleAlgorithm = False
        End If
        If (Me._autoDisableExpect100Continue) Then
          servicePoint.Expect100Continue = False
        End If
        ' The connection limit is only ever raised to the minimum, never lowered.
        If (Me._minServicePointConnections > servicePoint.ConnectionLimit) Then
          servicePoint.ConnectionLimit = Me._minServicePointConnections
        End If
        Return True
      End If

    End If

  End Function

  Private Sub ConfigureServicePointIfNeeded()
    ' The service point lookup is skipped only when both flags are off and the minimum is 2 or
    ' less.
    If (Me.AutoDisableExpect100Continue) OrElse (Me.AutoDisableNagleAlgorithm) OrElse (Me.MinServicePointConnections > 2) Then
      Me.ConfigureServicePoint()
    End If

  End Sub

  Public Property MinServicePointConnections() As Integer
    Get
      Return Me._minServicePointConnections
    End Get
    Set(ByVal value As Integer)
      Me._minServicePointConnections = value
    End Set
  End Property

  Public Property AutoDisableExpect100Continue() As Boolean
    Get
      Return Me._autoDisableExpect100Continue
    End Get
    Set(ByVal value As Boolean)
      Me._autoDisableExpect100Continue = value
    End Set
  End Property

End Class

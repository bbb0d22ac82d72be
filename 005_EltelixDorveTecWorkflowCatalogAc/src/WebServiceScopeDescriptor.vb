' Holds either a connection string or the name of a configuration connection string, and turns it
' lazily into a DorveTecWebServiceProvider that is cached until either setting changes. The class
' is serializable so it can persist with the workflow; the cached provider is excluded and is
' rebuilt on the first read after loading. A thread-static Current slot, set and restored by
' WebServiceScopeProperty, lets code on a workflow thread reach the descriptor of the enclosing
' scope.
Imports System
Imports System.Activities
Imports System.Activities.Tracking
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports System.ComponentModel
Imports System.Drawing.Design
Imports System.Windows.Markup
Imports Eltelix.DorveTec.WebAPI

<Serializable()> _
<DataContract()> _
Public NotInheritable Class WebServiceScopeDescriptor

  ''' <summary>
  ''' EmitDefaultValue False leaves a Nothing value out of the serialized data.
  ''' </summary>
  <DataMember(EmitDefaultValue:=False)> _
  Public Property WebApiConnectionString() As String
    Get
      Return _webApiConnectionString
    End Get
    Set(ByVal value As String)
      _webApiConnectionString = value
      ' Dropping the cached provider makes the next Provider read build one from the new value.
      _provider = Nothing
    End Set
  End Property

  <DataMember(EmitDefaultValue:=False)> _
  Public Property WebApiConnectionStringName() As String
    Get
      Return _webApiConnectionStringName
    End Get
    Set(ByVal value As String)
      _webApiConnectionStringName = value
      _provider = Nothing
    End Set
  End Property

  ''' <summary>
  ''' Returns Nothing when the resolved connection string is empty, for example a configuration
  ''' entry with an empty string. GetConnectionString throws when neither setting is present. The
  ''' field is read once into a local, and a successful result is cached.
  ''' </summary>
  <XmlIgnore()> _
  Public ReadOnly Property Provider() As DorveTecWebServiceProvider
    Get
      Dim currentProvider As DorveTecWebServiceProvider = _provider
      If (currentProvider Is Nothing) Then
        Dim connStr As String = GetConnectionString()
        If (Not String.IsNullOrEmpty(connStr)) Then
          currentProvider = New DorveTecWebServiceProvider(connStr)
          _provider = currentProvider
        End If
      End If

      Return currentProvider
    End Get
  End Property

  ''' <summary>
  ''' Not a DataMember, so data-contract serialization skips it too; after loading it is Nothing
  ''' until Provider is read.
  ''' </summary>
  <NonSerialized()> Private _provider As DorveTecWebServiceProvider

  ''' <summary>
  ''' A direct string wins over a name. A name missing from the configuration's ConnectionStrings
  ''' section throws InvalidOperationException rather than returning Nothing.
  ''' </summary>
  Private Function GetConnectionString() As String
    Dim connStr As String = WebApiConnectionString
    If (Not String.IsNullOrEmpty(connStr)) Then
      Return connStr
    End If

    Dim connStrName As String = WebApiConnectionStringName
    If (String.IsNullOrEmpty(connStrName)) Then
      Throw New InvalidOperationException("WebApiConnectionString or WebApiConnectionStringName must be specified on the WebServiceScope activity")
    End If

    Dim connStrSettings As System.Configuration.ConnectionStringSettings = _
           System.Configuration.ConfigurationManager.ConnectionStrings(connStrName)
    If (connStrSettings Is Nothing) Then
      Throw New InvalidOperationException(String.Format("No connection string found with name {0}", connStrName))
    End If
    connStr = connStrSettings.ConnectionString

    Return connStr

  End Function

  Private _webApiConnectionString As String
  Private _webApiConnectionStringName As String

  ''' <summary>
  ''' Each thread has its own slot, so scopes running on different threads do not see each other's
  ''' descriptor.
  ''' </summary>
  <ThreadStatic()> Private Shared _current As WebServiceScopeDescriptor

  Friend Shared Property Current() As WebServiceScopeDescriptor
    Get
      Return _current
    End Get
    Set(ByVal value As WebServiceScopeDescriptor)
      _current = value
    End Set
  End Property

End Class

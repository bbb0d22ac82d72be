' A native activity that turns one of three argument groups into a connection descriptor and makes
' it visible to its child activities. Execute registers a WebServiceScopeProperty holding the
' descriptor on the context. Through IExecutionProperty, that property puts the descriptor into
' WebServiceScopeDescriptor.Current while this scope's children run. Completion callbacks then
' run, in strict sequence, an enter-tracking activity, the optional child, and an exit-tracking
' activity. The tracking activities read Current, so their records show which connection the scope
' used.
Imports System
Imports System.Activities
Imports System.Activities.Tracking
Imports System.ComponentModel
Imports System.Windows.Markup
Imports System.Xml.Serialization

Imports System.ServiceModel.Activities
Imports System.Activities.Presentation
Imports System.Activities.Presentation.View

Imports System.Data.Common

Imports Eltelix.DorveTec.Workflow.ConnectionSupport
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

''' <summary>
''' An activity that sets the web service connection for web service activities contained within the scope.
''' </summary>
<ActivityToolboxInfo("Eltelix Web Service Activities", GetType(WebServiceScope), "Eltelix.DorveTec.Workflow.CatalogActivities.webToolbox.png")> _
<Designer(GetType(WebServiceScopeDesigner))> _
<ContentProperty("Activity")> _
<Description("Allows definining the connection string for DorveTec Web Service activities that are children of this activity.")> _
Public NotInheritable Class WebServiceScope
  Inherits NativeActivity

  ''' <summary>
  ''' The child set through the ContentProperty; it may be Nothing, in which case only the two
  ''' tracking steps run.
  ''' </summary>
  Private _activity As Activity

  ''' <summary>
  ''' Private implementation children, rebuilt in every CacheMetadata pass and scheduled around the
  ''' child.
  ''' </summary>
  Private _trackEnter As WebServiceScopeDescriptorTrack
  Private _trackExit As WebServiceScopeDescriptorTrack

  ''' <summary>
  ''' The three overload groups are alternatives: a direct string, a named configuration entry, or
  ''' separate properties, and workflow validation checks the required arguments of the group in
  ''' use.
  ''' </summary>
  <OverloadGroup("ConnectionString")> _
  <RequiredArgument()> _
  Public Property ConnectionString As InArgument(Of String)

  <OverloadGroup("ConnectionStringName")> _
  <RequiredArgument()> _
  Public Property ConnectionStringName As InArgument(Of String)

  <OverloadGroup("ConnectionProperties")> _
  <RequiredArgument()> _
  Public Property Url As InArgument(Of String)

  <OverloadGroup("ConnectionProperties")> _
  <RequiredArgument()> _
  Public Property DatabaseKey As InArgument(Of String)

  ''' <summary>
  ''' Optional; a fixed default application name is used when it is empty.
  ''' </summary>
  <OverloadGroup("ConnectionProperties")> _
  Public Property ApplicationName As InArgument(Of String)

  <OverloadGroup("ConnectionProperties")> _
  Public Property Password As InArgument(Of String)

  <OverloadGroup("ConnectionProperties")> _
  Public Property UserName As InArgument(Of String)

  ''' <summary>
  ''' Record names given to the enter and exit CustomTrackingRecords, so tracking participants can
  ''' pick out scope entry and exit.
  ''' </summary>
  Public Shared ReadOnly Property WebApiScopeEnterTrackingRecordName As String
    Get
      Return "BBDorveTecWebApiScopeEnter"
    End Get
  End Property

  Public Shared ReadOnly Property WebApiScopeExitTrackingRecordName As String
    Get
      Return "BBDorveTecWebApiScopeExit"
    End Get
  End Property

  ''' <summary>
  ''' Hidden from the property grid; the child is set as XAML content or through the designer.
  ''' </summary>
  <Browsable(False)> _
  Public Property Activity() As Activity
    Get
      Return _activity
    End Get
    Set(ByVal value As Activity)
      _activity = value
    End Set
  End Property

  ''' <summary>
  ''' The base call registers the public arguments and the Activity child. The tracking activities
  ''' must be added as implementation children, or ScheduleActivity would reject them. Their display
  ''' names derive from this activity's, for example "Scope1 Track Enter".
  ''' </summary>
  Protected Overrides Sub CacheMetadata(metadata As NativeActivityMetadata)
    MyBase.CacheMetadata(metadata)

    _trackEnter = New WebServiceScopeDescriptorTrack()
    _trackEnter.DisplayName = Me.DisplayName + " Track Enter"
    _trackEnter.TrackingRecordName = WebApiScopeEnterTrackingRecordName
    _trackExit = New WebServiceScopeDescriptorTrack()
    _trackExit.DisplayName = Me.DisplayName + " Track Exit"
    _trackExit.TrackingRecordName = WebApiScopeExitTrackingRecordName

    metadata.AddImplementationChild(_trackEnter)
    metadata.AddImplementationChild(_trackExit)

  End Sub

  Protected Overrides Sub Execute(context As System.Activities.NativeActivityContext)
    Dim connStr As String = ConnectionString.Get(context)
    Dim connStrName As String = ConnectionStringName.Get(context)

    ' Properties are used only when both the string and the name are empty. If a string is given,
    ' the descriptor ignores the name when it resolves the connection.
    If (String.IsNullOrEmpty(connStr) AndAlso String.IsNullOrEmpty(connStrName)) Then
      connStr = GetConnectionStringFromProperties(context)
    End If

    ' The descriptor only stores both values; it turns them into a provider later, when Provider
    ' is first read.
    Dim descriptor As New WebServiceScopeDescriptor()
    descriptor.WebApiConnectionString = connStr
    descriptor.WebApiConnectionStringName = connStrName

    Dim myProperty As New WebServiceScopeProperty(descriptor)

    ' Adding the property here, before anything is scheduled, puts the enter-tracking step, the
    ' child and the exit-tracking step all under it. An inner scope adds its own property under
    ' the same key, so its descendants see the inner descriptor.
    context.Properties.Add(PARENT_WEBSERVICESCOPE_PROPERTYKEY, myProperty)

    Dim handler As CompletionCallback

    ' The sequence is enter tracking, then the child, then exit tracking, and each step is started
    ' from the previous step's completion callback.
    handler = New CompletionCallback(AddressOf trackEnterActivityCompletedCallback)
    context.ScheduleActivity(_trackEnter, handler)
  End Sub

  Private Sub trackEnterActivityCompletedCallback(ByVal executionContext As NativeActivityContext, ByVal completedInstance As System.Activities.ActivityInstance)
    If (Me._activity IsNot Nothing) Then
      Dim handler = New CompletionCallback(AddressOf childActivityCompletedCallback)
      executionContext.ScheduleActivity(Activity, handler)
    Else
      ' With no child, control goes straight to the exit-tracking step; the Nothing instance is
      ' never read.
      childActivityCompletedCallback(executionContext, Nothing)
    End If
  End Sub

  ''' <summary>
  ''' Nothing is left to schedule, so the scope completes once exit tracking finishes.
  ''' </summary>
  Private Sub trackExitActivityCompletedCallback(ByVal executionContext As NativeActivityContext, ByVal completedInstance As System.Activities.ActivityInstance)

  End Sub

  Private Sub childActivityCompletedCallback(ByVal executionContext As NativeActivityContext, ByVal completedInstance As System.Activities.ActivityInstance)
    Dim handler = New CompletionCallback(AddressOf trackExitActivityCompletedCallback)
    executionContext.ScheduleActivity(_trackExit, handler)
  End Sub

  ''' <summary>
  ''' Url is always set, even when empty. DatabaseKey goes into DatabaseName, and the password and
  ''' user name are set only when they are non-empty, so empty values leave the builder's defaults
  ''' in place.
  ''' </summary>
  Private Function GetConnectionStringFromProperties(context As NativeActivityContext) As String
    Dim b As New ServiceConnectionStringBuilder()
    b.Url = Me.Url.Get(context)
    Dim appName As String = context.GetValue(Me.ApplicationName)
    If (String.IsNullOrEmpty(appName)) Then
      appName = "Eltelix WebServiceScope Activity"
    End If
    b.ApplicationName = appName
    Dim databaseKeyValue As String = context.GetValue(Me.DatabaseKey)
    If (Not String.IsNullOrEmpty(databaseKeyValue)) Then
      b.DatabaseName = databaseKeyValue
    End If

    Dim passwordValue As String = context.GetValue(Me.Password)
    If (Not String.IsNullOrEmpty(passwordValue)) Then
      b.Password = passwordValue
    End If

    Dim userNameValue As String = context.GetValue(Me.UserName)
    If (Not String.IsNullOrEmpty(userNameValue)) Then
      b.UserName = userNameValue
    End If

    Return b.ConnectionString
  End Function

  ''' <summary>
  ''' The key under which the scope's execution property is registered.
  ''' </summary>
  Private Const PARENT_WEBSERVICESCOPE_PROPERTYKEY As String = "Eltelix.DorveTec.Workflow.CatalogActivities.WebServiceScope#ParentWebApiScopeProperty"

End Class

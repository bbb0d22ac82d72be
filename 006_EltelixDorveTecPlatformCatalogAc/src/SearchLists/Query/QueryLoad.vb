' Runs an ad-hoc query search as a workflow load activity and returns the matching IDs.
' GetSearchListRows creates a QueryFilterData, fills it through AssignValuesToFilterData from the
' NAME and QUERYCATEGORYCODEID arguments, and passes it to Query.GetIDs with the provider. Only
' arguments bound to an expression overwrite a filter field. Unbound arguments leave the filter's
' defaults in place.
Namespace SearchLists.Query
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
 Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.searchlistspecToolbox.png", "Query (Load)"),  _
 System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.SearchListLoadDesigner))>  _
Public NotInheritable Class QueryLoad
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.SearchListLoad
    
    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Query"
        End Get
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "Used to search for ad-hoc queries."
        End Get
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
        Get
            Return ""
        End Get
    End Property
    
    Public Property NAME() As Global.System.Activities.InArgument(Of String)
    
    ''' <summary>
    ''' This is a nullable Guid, so a bound expression that yields Nothing clears the category field
    ''' in the filter instead of leaving it untouched.
    ''' </summary>
    Public Property QUERYCATEGORYCODEID() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))
    
    ''' <summary>
    ''' Get rows for the search list
    ''' </summary>
    ''' <param name="provider">An instance of <see cref="DorveTecWebServiceProvider"/> to use when making calls to the Web API end point.</param>
    ''' <param name="activityContext">The activity context of the activity.</param>
    ''' <returns>
    ''' An array of IDs to be used when loading the activity.
    ''' </returns>
    Protected Overrides Function GetSearchListRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal activityContext As Global.System.Activities.CodeActivityContext) As String()
        Dim fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.SearchLists.Query.QueryFilterData = New Eltelix.DorveTec.Platform.Catalog.WebApiClient.SearchLists.Query.QueryFilterData()
        ' This has to run before Query.GetIDs reads the filter. A new filter per call means
        ' earlier runs leave nothing behind.
        AssignValuesToFilterData(activityContext, fd)
        ' The result is the array returned by GetIDs, passed straight back to the base class
        ' caller.
        Dim rows As String() = Eltelix.DorveTec.Platform.Catalog.WebApiClient.SearchLists.Query.Query.GetIDs(provider, fd)
        Return rows
    End Function
    
    Private Sub AssignValuesToFilterData(ByVal context As Global.System.Activities.CodeActivityContext, ByVal fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.SearchLists.Query.QueryFilterData)
        ' An unbound NAME is skipped, so fd.NAME keeps its default. For example, with NAME bound
        ' to an expression that yields the text Sales and QUERYCATEGORYCODEID unbound, only
        ' fd.NAME is changed.
        If (Not (Me.NAME.Expression) Is Nothing) Then
            fd.NAME = Me.NAME.Get(context)
        End If
        If (Not (Me.QUERYCATEGORYCODEID.Expression) Is Nothing) Then
            ' The value is read from the activity context when the activity runs, not when the
            ' workflow is designed.
            fd.QUERYCATEGORYCODEID = Me.QUERYCATEGORYCODEID.Get(context)
        End If
    End Sub
End Class
End Namespace

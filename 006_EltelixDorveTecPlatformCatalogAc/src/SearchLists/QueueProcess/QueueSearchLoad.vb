' Runs a queue process search as a workflow load activity and returns the matching IDs.
' GetSearchListRows creates a QueueSearchFilterData and lets AssignValuesToFilterData copy the
' single NAME argument into it when an expression is bound. It then passes the filter with the
' provider to QueueSearch.GetIDs. With NAME unbound, the filter goes out exactly as its
' constructor left it.
Namespace SearchLists.QueueProcess
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
 Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.searchlistspecToolbox.png", "QueueSearch (Load)"),  _
 System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.SearchListLoadDesigner))>  _
Public NotInheritable Class QueueSearchLoad
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.SearchListLoad
    
    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Queue Search"
        End Get
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "Search for a Queue Process"
        End Get
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
        Get
            Return ""
        End Get
    End Property
    
    ''' <summary>
    ''' NAME is this activity's only filter input, so it is the only value the activity can send to
    ''' the search.
    ''' </summary>
    Public Property NAME() As Global.System.Activities.InArgument(Of String)
    
    ''' <summary>
    ''' Get rows for the search list
    ''' </summary>
    ''' <param name="provider">An instance of <see cref="DorveTecWebServiceProvider"/> to use when making calls to the Web API end point.</param>
    ''' <param name="activityContext">The activity context of the activity.</param>
    ''' <returns>
    ''' An array of IDs to be used when loading the activity.
    ''' </returns>
    Protected Overrides Function GetSearchListRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal activityContext As Global.System.Activities.CodeActivityContext) As String()
        Dim fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.SearchLists.QueueProcess.QueueSearchFilterData = New Eltelix.DorveTec.Platform.Catalog.WebApiClient.SearchLists.QueueProcess.QueueSearchFilterData()
        ' This call must come before GetIDs, which reads the filter when it runs. A new filter
        ' each call keeps executions independent.
        AssignValuesToFilterData(activityContext, fd)
        ' The string array from GetIDs is the method's result, with no further processing.
        Dim rows As String() = Eltelix.DorveTec.Platform.Catalog.WebApiClient.SearchLists.QueueProcess.QueueSearch.GetIDs(provider, fd)
        Return rows
    End Function
    
    Private Sub AssignValuesToFilterData(ByVal context As Global.System.Activities.CodeActivityContext, ByVal fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.SearchLists.QueueProcess.QueueSearchFilterData)
        ' An unbound NAME is not written, so fd.NAME keeps its default. A NAME bound to an
        ' expression yielding Nothing writes Nothing.
        If (Not (Me.NAME.Expression) Is Nothing) Then
            fd.NAME = Me.NAME.Get(context)
        End If
    End Sub
End Class
End Namespace

' Runs a KPI search as a workflow load activity and returns the IDs of matching records.
' GetSearchListRows creates a new KPISearchFilterData and has AssignValuesToFilterData fill it
' from the two input arguments. It then passes the filter and the caller's provider to
' KPISearch.GetIDs. Only arguments bound to an expression are copied into the filter. Any argument
' left unbound keeps whatever value the filter's constructor gave it.
Namespace SearchLists.KPI
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
 System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.SearchListLoadDesigner)),  _
 Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.searchlistspecToolbox.png", "KPISearch (Load)") >  _
Public NotInheritable Class KPISearchLoad
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.SearchListLoad
    
    ''' <summary>
    ''' The catalog name and description are fixed strings that identify this search spec to the
    ''' catalog activity base class.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "KPI Search"
        End Get
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "Search for a KPI."
        End Get
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
        Get
            Return ""
        End Get
    End Property
    
    Public Property NAME() As Global.System.Activities.InArgument(Of String)
    
    ''' <summary>
    ''' This is a nullable Guid, so a bound expression can still yield Nothing, and that Nothing is
    ''' copied into the filter.
    ''' </summary>
    Public Property CONTEXTRECORDTYPEID() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))
    
    ''' <summary>
    ''' Get rows for the search list
    ''' </summary>
    ''' <param name="provider">An instance of <see cref="DorveTecWebServiceProvider"/> to use when making calls to the Web API end point.</param>
    ''' <param name="activityContext">The activity context of the activity.</param>
    ''' <returns>
    ''' An array of IDs to be used when loading the activity.
    ''' </returns>
    Protected Overrides Function GetSearchListRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal activityContext As Global.System.Activities.CodeActivityContext) As String()
        Dim fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.SearchLists.KPI.KPISearchFilterData = New Eltelix.DorveTec.Platform.Catalog.WebApiClient.SearchLists.KPI.KPISearchFilterData()
        ' This must run before GetIDs, because GetIDs reads the filter. A new filter is built on
        ' each call, so values from one execution cannot carry into the next.
        AssignValuesToFilterData(activityContext, fd)
        ' The array from GetIDs is returned as is, with no filtering or copying here.
        Dim rows As String() = Eltelix.DorveTec.Platform.Catalog.WebApiClient.SearchLists.KPI.KPISearch.GetIDs(provider, fd)
        Return rows
    End Function
    
    Private Sub AssignValuesToFilterData(ByVal context As Global.System.Activities.CodeActivityContext, ByVal fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.SearchLists.KPI.KPISearchFilterData)
        ' The check looks at whether an expression is bound, not at its value. With NAME unbound,
        ' fd.NAME keeps its default. With NAME bound to an expression that yields Nothing, fd.NAME
        ' is overwritten with Nothing.
        If (Not (Me.NAME.Expression) Is Nothing) Then
            fd.NAME = Me.NAME.Get(context)
        End If
        If (Not (Me.CONTEXTRECORDTYPEID.Expression) Is Nothing) Then
            fd.CONTEXTRECORDTYPEID = Me.CONTEXTRECORDTYPEID.Get(context)
        End If
    End Sub
End Class
End Namespace

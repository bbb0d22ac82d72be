' Runs a query view search as a workflow load activity and returns the IDs it finds.
' GetSearchListRows builds a QueryViewSearchFilterData and has AssignValuesToFilterData copy in
' the NAME and RECORDTYPEID arguments. The filter and the provider are then passed to
' QueryViewSearch.GetIDs. An argument only reaches the filter when an expression is bound to it.
' Otherwise the filter field keeps its constructor value.
Namespace SearchLists.QueryView
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
 Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.searchlistspecToolbox.png", "QueryViewSearch (Load)"),  _
 System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.SearchListLoadDesigner))>  _
Public NotInheritable Class QueryViewSearchLoad
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.SearchListLoad
    
    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Query View Search"
        End Get
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "Search for a query view."
        End Get
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
        Get
            Return ""
        End Get
    End Property
    
    Public Property NAME() As Global.System.Activities.InArgument(Of String)
    
    ''' <summary>
    ''' This is a nullable Guid, so a bound expression may yield Nothing, and that Nothing is stored
    ''' in fd.RECORDTYPEID as is.
    ''' </summary>
    Public Property RECORDTYPEID() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))
    
    ''' <summary>
    ''' Get rows for the search list
    ''' </summary>
    ''' <param name="provider">An instance of <see cref="DorveTecWebServiceProvider"/> to use when making calls to the Web API end point.</param>
    ''' <param name="activityContext">The activity context of the activity.</param>
    ''' <returns>
    ''' An array of IDs to be used when loading the activity.
    ''' </returns>
    Protected Overrides Function GetSearchListRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal activityContext As Global.System.Activities.CodeActivityContext) As String()
        Dim fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.SearchLists.QueryView.QueryViewSearchFilterData = New Eltelix.DorveTec.Platform.Catalog.WebApiClient.SearchLists.QueryView.QueryViewSearchFilterData()
        ' The filter must be complete before GetIDs is called, because GetIDs sends its current
        ' contents.
        AssignValuesToFilterData(activityContext, fd)
        ' The IDs come back as strings and are returned unchanged.
        Dim rows As String() = Eltelix.DorveTec.Platform.Catalog.WebApiClient.SearchLists.QueryView.QueryViewSearch.GetIDs(provider, fd)
        Return rows
    End Function
    
    Private Sub AssignValuesToFilterData(ByVal context As Global.System.Activities.CodeActivityContext, ByVal fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.SearchLists.QueryView.QueryViewSearchFilterData)
        ' Checking Expression separates unbound from bound. For example, with NAME unbound and
        ' RECORDTYPEID bound to an expression yielding a Guid, only fd.RECORDTYPEID is set, and
        ' fd.NAME keeps its default.
        If (Not (Me.NAME.Expression) Is Nothing) Then
            fd.NAME = Me.NAME.Get(context)
        End If
        If (Not (Me.RECORDTYPEID.Expression) Is Nothing) Then
            ' Get evaluates the bound expression in this execution's context, so each run can use
            ' a different record type.
            fd.RECORDTYPEID = Me.RECORDTYPEID.Get(context)
        End If
    End Sub
End Class
End Namespace

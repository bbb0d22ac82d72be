' Runs a page search as a workflow load activity and returns the matching IDs. GetSearchListRows
' creates a PageSearchFilterData and lets AssignValuesToFilterData copy four optional arguments
' into it. Those arguments are a name, a record type ID and two nullable Boolean flags. The filled
' filter goes with the provider to PageSearch.GetIDs, and the resulting string array is returned
' unchanged. Arguments with no bound expression are not written, so those filter fields keep their
' defaults.
Namespace SearchLists.Page
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
 Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.searchlistspecToolbox.png", "PageSearch (Load)"),  _
 System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.SearchListLoadDesigner))>  _
Public NotInheritable Class PageSearchLoad
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.SearchListLoad
    
    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Page Search"
        End Get
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "Search screen for finding pages."
        End Get
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
        Get
            Return ""
        End Get
    End Property
    
    Public Property NAME() As Global.System.Activities.InArgument(Of String)
    
    ''' <summary>
    ''' This is a nullable Guid. A bound expression that evaluates to Nothing still reaches the
    ''' filter as Nothing.
    ''' </summary>
    Public Property RECORDTYPE() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))
    
    ''' <summary>
    ''' This is a nullable Boolean with three states: True, False or Nothing. Each state is passed
    ''' through to the filter as read.
    ''' </summary>
    Public Property ONLYLOADED() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))
    
    Public Property ONLYCUSTOMIZABLE() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))
    
    ''' <summary>
    ''' Get rows for the search list
    ''' </summary>
    ''' <param name="provider">An instance of <see cref="DorveTecWebServiceProvider"/> to use when making calls to the Web API end point.</param>
    ''' <param name="activityContext">The activity context of the activity.</param>
    ''' <returns>
    ''' An array of IDs to be used when loading the activity.
    ''' </returns>
    Protected Overrides Function GetSearchListRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal activityContext As Global.System.Activities.CodeActivityContext) As String()
        Dim fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.SearchLists.Page.PageSearchFilterData = New Eltelix.DorveTec.Platform.Catalog.WebApiClient.SearchLists.Page.PageSearchFilterData()
        ' Filling the filter has to come first, because GetIDs uses the filter's contents to build
        ' the search.
        AssignValuesToFilterData(activityContext, fd)
        Dim rows As String() = Eltelix.DorveTec.Platform.Catalog.WebApiClient.SearchLists.Page.PageSearch.GetIDs(provider, fd)
        Return rows
    End Function
    
    Private Sub AssignValuesToFilterData(ByVal context As Global.System.Activities.CodeActivityContext, ByVal fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.SearchLists.Page.PageSearchFilterData)
        ' Each block checks the binding rather than the value, so the unbound case and the
        ' bound-to-Nothing case differ. For example, with ONLYLOADED bound to True and
        ' ONLYCUSTOMIZABLE left unbound, fd.ONLYLOADED becomes True and fd.ONLYCUSTOMIZABLE stays
        ' at its constructor value.
        If (Not (Me.NAME.Expression) Is Nothing) Then
            fd.NAME = Me.NAME.Get(context)
        End If
        If (Not (Me.RECORDTYPE.Expression) Is Nothing) Then
            fd.RECORDTYPE = Me.RECORDTYPE.Get(context)
        End If
        If (Not (Me.ONLYLOADED.Expression) Is Nothing) Then
            fd.ONLYLOADED = Me.ONLYLOADED.Get(context)
        End If
        ' The order of the four blocks does not matter, because each one writes a different filter
        ' field.
        If (Not (Me.ONLYCUSTOMIZABLE.Expression) Is Nothing) Then
            fd.ONLYCUSTOMIZABLE = Me.ONLYCUSTOMIZABLE.Get(context)
        End If
    End Sub
End Class
End Namespace

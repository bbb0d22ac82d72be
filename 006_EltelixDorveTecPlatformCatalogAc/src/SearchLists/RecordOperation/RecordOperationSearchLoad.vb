' Runs a record operation search as a workflow load activity and returns the matching IDs.
' GetSearchListRows creates a RecordOperationSearchFilterData and hands it to
' AssignValuesToFilterData. That method copies NAME, RECORDTYPE and ONLYLOADED from the workflow
' context, but only those bound to an expression. The filter and the provider then go to
' RecordOperationSearch.GetIDs, and the IDs it returns are passed back unchanged.
Namespace SearchLists.RecordOperation
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
 Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.searchlistspecToolbox.png", "RecordOperationSearch (Load)"),  _
 System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.SearchListLoadDesigner))>  _
Public NotInheritable Class RecordOperationSearchLoad
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.SearchListLoad
    
    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Record Operation Search"
        End Get
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "Search screen for finding record operations."
        End Get
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
        Get
            Return ""
        End Get
    End Property
    
    Public Property NAME() As Global.System.Activities.InArgument(Of String)
    
    ''' <summary>
    ''' This is a nullable Guid. A bound expression that evaluates to Nothing still overwrites the
    ''' filter field, with Nothing.
    ''' </summary>
    Public Property RECORDTYPE() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))
    
    ''' <summary>
    ''' This is a nullable Boolean, so the filter can receive True, False or Nothing whenever the
    ''' argument is bound.
    ''' </summary>
    Public Property ONLYLOADED() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))
    
    ''' <summary>
    ''' Get rows for the search list
    ''' </summary>
    ''' <param name="provider">An instance of <see cref="DorveTecWebServiceProvider"/> to use when making calls to the Web API end point.</param>
    ''' <param name="activityContext">The activity context of the activity.</param>
    ''' <returns>
    ''' An array of IDs to be used when loading the activity.
    ''' </returns>
    Protected Overrides Function GetSearchListRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal activityContext As Global.System.Activities.CodeActivityContext) As String()
        Dim fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.SearchLists.RecordOperation.RecordOperationSearchFilterData = New Eltelix.DorveTec.Platform.Catalog.WebApiClient.SearchLists.RecordOperation.RecordOperationSearchFilterData()
        ' Populating the filter must happen before GetIDs, because GetIDs builds its request from
        ' the filter's current values.
        AssignValuesToFilterData(activityContext, fd)
        Dim rows As String() = Eltelix.DorveTec.Platform.Catalog.WebApiClient.SearchLists.RecordOperation.RecordOperationSearch.GetIDs(provider, fd)
        Return rows
    End Function
    
    Private Sub AssignValuesToFilterData(ByVal context As Global.System.Activities.CodeActivityContext, ByVal fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.SearchLists.RecordOperation.RecordOperationSearchFilterData)
        ' Each field is written only when its argument has an expression. For example, with
        ' RECORDTYPE bound to a Guid and ONLYLOADED bound to False, both fields are set and
        ' fd.NAME keeps its default.
        If (Not (Me.NAME.Expression) Is Nothing) Then
            fd.NAME = Me.NAME.Get(context)
        End If
        If (Not (Me.RECORDTYPE.Expression) Is Nothing) Then
            fd.RECORDTYPE = Me.RECORDTYPE.Get(context)
        End If
        If (Not (Me.ONLYLOADED.Expression) Is Nothing) Then
            ' Get reads the value from this execution's context, so one activity definition can
            ' run with different flags.
            fd.ONLYLOADED = Me.ONLYLOADED.Get(context)
        End If
    End Sub
End Class
End Namespace

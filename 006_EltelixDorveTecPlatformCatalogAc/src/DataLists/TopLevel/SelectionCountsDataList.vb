' Pairs two workflow activities around SelectionCountsDataListFilterData. The filter-assign
' activity copies SELECTIONID1 and SELECTIONID2 from workflow inputs into a filter object, writing
' only the inputs that have an expression bound. The load activity reads a filter object from its
' FilterData argument and passes it, with the service provider, to
' SelectionCountsDataList.GetRows. It returns the resulting row array. Because both activities use
' the same filter type, a workflow can fill a filter with the first and feed it to the second.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace DataLists.TopLevel
<Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "SelectionCountsDataList (Load)"), _
 System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoadDesigner)), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class SelectionCountsDataListLoad
    Inherits DataListLoad(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.SelectionCountsDataListRow)

    ''' <summary>
    ''' The load sets no fields on this filter itself, so GetRows receives exactly the object the
    ''' workflow supplied.
    ''' </summary>
    Public Property FilterData() As System.Activities.InArgument(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.SelectionCountsDataListFilterData)


    Protected Overrides Function GetDataListRows(ByVal provider As DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.SelectionCountsDataListRow()
        Dim fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.SelectionCountsDataListFilterData
        Dim results As Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.SelectionCountsDataListRow()

        ' The filter is resolved from the current activity context, so each execution can work
        ' with a different filter object.
        fd = Me.FilterData.Get(activityContext)
        results = Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.SelectionCountsDataList.GetRows(provider, fd)
        Return results
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Selection Counts Data List"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Retrieves the selection and intersection counts of the specified selections."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            Return ""
        End Get
    End Property

End Class

<Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "SelectionCountsDataList (Filter Assign Values)"), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class SelectionCountsDataListFilterAssignValues
    Inherits DataListFilterAssignValues(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.SelectionCountsDataListFilterData)

    Public Property SELECTIONID1() As InArgument(Of System.Nullable(Of Guid))

    Public Property SELECTIONID2() As InArgument(Of System.Nullable(Of Guid))


    ''' <summary>
    ''' Each input is checked on its own. An unbound argument leaves its field alone, while a bound
    ''' one overwrites the field, even when it evaluates to Nothing. For example, with only
    ''' SELECTIONID1 bound to a Guid, fd.SELECTIONID1 takes that Guid and fd.SELECTIONID2 keeps
    ''' whatever value it already had.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFilterData(ByVal context As CodeActivityContext, ByVal fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.SelectionCountsDataListFilterData)
        If (Not (Me.SELECTIONID1.Expression Is Nothing)) Then
            fd.SELECTIONID1 = Me.SELECTIONID1.Get(context)
        End If
        If (Not (Me.SELECTIONID2.Expression Is Nothing)) Then
            fd.SELECTIONID2 = Me.SELECTIONID2.Get(context)
        End If
    End Sub
End Class
End Namespace

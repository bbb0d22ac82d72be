' Workflow activity that fetches the committed batches list rows through the web service client.
' GetDataListRows overrides the inherited load step: it reads the FilterData argument and hands
' it, together with the provider, to CommittedBatchesList.GetRows. The read-only properties give
' the list's name and description to the catalog.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel


Namespace DataLists.TopLevel

    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "CommittedBatchesList (Load)")> _
    <System.ComponentModel.Designer(GetType(DataListLoadDesigner))> _
    Public NotInheritable Class CommittedBatchesListLoad
        Inherits DataListLoad(Of CommittedBatchesListRow)

        ''' <summary>
        ''' This argument has the same filter type that CommittedBatchesListFilterAssignValues
        ''' fills, so that activity's filter object can be bound here.
        ''' </summary>
        Public Property FilterData As System.Activities.InArgument(Of CommittedBatchesListFilterData)

        Protected Overrides Function GetDataListRows(provider As DorveTecWebServiceProvider, activityContext As System.Activities.CodeActivityContext) As CommittedBatchesListRow()

            ' The filter is fetched from the activity context on each execution and passed to
            ' GetRows unchanged. The returned array is handed back as it is, with no check for
            ' Nothing or zero rows.
            Dim fd As CommittedBatchesListFilterData = Me.FilterData.Get(activityContext)
            Dim t As CommittedBatchesListRow() = CommittedBatchesList.GetRows(provider, fd)

            Return t

        End Function

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Committed Batches List"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Returns a list of all committed batches."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return ""
            End Get
        End Property

    End Class


End Namespace

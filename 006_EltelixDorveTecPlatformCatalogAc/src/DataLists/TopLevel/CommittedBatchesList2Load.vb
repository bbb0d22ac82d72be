Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel


Namespace DataLists.TopLevel

    ''' <summary>
    ''' Has the same shape as the status list load above, with CommittedBatchesList2Row as the row
    ''' type and CommittedBatchesList2FilterData as the filter input.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "CommittedBatchesList2 (Load)")> _
    <System.ComponentModel.Designer(GetType(DataListLoadDesigner))> _
    Public NotInheritable Class CommittedBatchesList2Load
        Inherits DataListLoad(Of CommittedBatchesList2Row)

        ''' <summary>
        ''' Read once per execution in GetDataListRows, so the filter used is whatever is bound for
        ''' the current workflow run.
        ''' </summary>
        Public Property FilterData As System.Activities.InArgument(Of CommittedBatchesList2FilterData)

        Protected Overrides Function GetDataListRows(provider As DorveTecWebServiceProvider, activityContext As System.Activities.CodeActivityContext) As CommittedBatchesList2Row()

            ' Passed to GetRows as obtained, with no null check or defaulting here.
            Dim fd As CommittedBatchesList2FilterData = Me.FilterData.Get(activityContext)
            ' The rows come back as the array GetRows returns; this method neither sorts nor
            ' filters them, and it passes on any error unhandled.
            Dim t As CommittedBatchesList2Row() = CommittedBatchesList2.GetRows(provider, fd)

            Return t

        End Function

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Committed Batches List 2"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Returns a list of all committed batches."
            End Get
        End Property

        ''' <summary>
        ''' Returns an empty string, as every load in this folder does, and nothing here derives it
        ''' from the filter or the rows.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return ""
            End Get
        End Property

    End Class


End Namespace

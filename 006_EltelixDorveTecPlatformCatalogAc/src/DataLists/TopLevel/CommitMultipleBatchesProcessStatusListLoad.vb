Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace DataLists.TopLevel

    ''' <summary>
    ''' Marks the class as tool-generated and attaches a toolbox label and a designer; being sealed,
    ''' it only fixes DataListLoad's row type to CommitMultipleBatchesProcessStatusListRow.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "CommitMultipleBatchesProcessStatusList (Load)")> _
    <System.ComponentModel.Designer(GetType(DataListLoadDesigner))> _
    Public NotInheritable Class CommitMultipleBatchesProcessStatusListLoad
        Inherits DataListLoad(Of CommitMultipleBatchesProcessStatusListRow)

        ''' <summary>
        ''' A workflow input argument whose value lives only within an execution; it is read through
        ''' the activity context in GetDataListRows, so each run can carry its own filter.
        ''' </summary>
        Public Property FilterData As System.Activities.InArgument(Of CommitMultipleBatchesProcessStatusListFilterData)

        Protected Overrides Function GetDataListRows(provider As DorveTecWebServiceProvider, activityContext As System.Activities.CodeActivityContext) As CommitMultipleBatchesProcessStatusListRow()

            ' Passed to GetRows as obtained, with no null check and no defaulting of unset fields
            ' here.
            Dim fd As CommitMultipleBatchesProcessStatusListFilterData = Me.FilterData.Get(activityContext)
            ' The provider is forwarded as received, and there is no Try here, so any exception
            ' GetRows raises reaches the caller of this override.
            Dim t As CommitMultipleBatchesProcessStatusListRow() = CommitMultipleBatchesProcessStatusList.GetRows(provider, fd)

            Return t

        End Function

        ''' <summary>
        ''' The name, description and context record type below are fixed literals, so they are the
        ''' same for every instance and every run, whatever FilterData holds.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Commit Multiple Batches Process Status List"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Returns a status list for the commit multiple batches business process."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return ""
            End Get
        End Property

    End Class


End Namespace

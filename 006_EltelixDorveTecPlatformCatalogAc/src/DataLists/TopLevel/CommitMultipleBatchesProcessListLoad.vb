Option Strict On
Option Explicit On
Option Infer On

Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace DataLists.TopLevel
    ''' <summary>Activity added to a sequence to load a datalist.</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
     ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
      "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", _
      "CommitMultipleBatchesProcessList (Load)"), _
    System.ComponentModel.Designer(GetType(DataListLoadDesigner))> _
    Public NotInheritable Class CommitMultipleBatchesProcessListLoad
        Inherits DataListLoad(Of WebApiClient.DataLists.TopLevel.CommitMultipleBatchesProcessListRow)

        ''' <summary>Gets rows of data from a datalist, using the data service provider, filter data, and activity context as inputs.</summary>
        Protected Overrides Function GetDataListRows(ByVal provider As Eltelix.DorveTec.WebApi.DorveTecWebServiceProvider, ByVal activityContext As System.Activities.CodeActivityContext) As WebApiClient.DataLists.TopLevel.CommitMultipleBatchesProcessListRow()
            ' FilterData is read at execution time, so values written into it earlier in the
            ' workflow are the ones sent.
            Dim filter As WebApiClient.DataLists.TopLevel.CommitMultipleBatchesProcessListFilterData = Me.FilterData.Get(activityContext)
            ' The service call takes only the provider and the filter. No context record is
            ' passed.
            Dim rows As WebApiClient.DataLists.TopLevel.CommitMultipleBatchesProcessListRow() = WebApiClient.DataLists.TopLevel.CommitMultipleBatchesProcessList.GetRows(provider, filter)
            ' Returned exactly as received, with no filtering, sorting or copying here.
            Return rows
        End Function

        Public Property FilterData As System.Activities.InArgument(Of WebApiClient.DataLists.TopLevel.CommitMultipleBatchesProcessListFilterData)

        ''' <summary>Gets the catalog spec name for the activity that is logged with workflow instance tracking data when the activity is executing.</summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Commit Multiple Batches Process List"
            End Get
        End Property

        ''' <summary>Gets the catalog spec description for the activity that is logged with workflow instance tracking data when the activity is executing.</summary>
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                ' This text, not the class name, is what tracking logs as the description, so
                ' edits here show up in tracking data.
                Return "This datalist returns a list of acknowledgment and receipt processes."
            End Get
        End Property

        ''' <summary>Gets the catalog spec context record type for the activity that is logged with workflow instance tracking data when the activity is executing.</summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                ' Empty, consistent with the record-free GetRows call above.
                Return ""
            End Get
        End Property

    End Class

End Namespace

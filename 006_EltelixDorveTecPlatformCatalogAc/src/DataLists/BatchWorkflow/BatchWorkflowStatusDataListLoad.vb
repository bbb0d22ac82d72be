' Loads Batch Workflow Status rows for a batch workflow as a workflow activity. The DataListLoad
' base passes a provider and the current activity context into GetDataListRows. The argument value
' is read there and forwarded with the provider to the client's GetRows. The returned array is
' passed back without filtering or reordering, so the row order is whatever the client supplies.
Imports System.Activities
Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.BatchWorkflow

Namespace DataLists.BatchWorkflow

<ComponentModel.Designer(GetType(DataListLoadDesigner)), _
ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
"Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "BatchWorkflowStatusDataList (Load)"), GeneratedCode("BBMetalWeb", "2010.7.1.0")> Public NotInheritable Class BatchWorkflowStatusDataListLoad
  Inherits DataListLoad(Of BatchWorkflowStatusDataListRow)

  ''' <summary>
  ''' Holds the batch workflow id; an empty value is not rejected here but is forwarded to GetRows.
  ''' </summary>
  Public Property ContextRecordId As InArgument(Of String)

  Protected Overrides Function GetDataListRows( _
              ByVal provider As DorveTecWebServiceProvider, _
              ByVal activityContext As CodeActivityContext _
            ) As BatchWorkflowStatusDataListRow()

    Dim _ContextRecordId As String = ContextRecordId.Get(activityContext)

    Dim result As BatchWorkflowStatusDataListRow() = _
      BatchWorkflowStatusDataList.GetRows(provider, _ContextRecordId)

    Return result

  End Function

  Public Overrides ReadOnly Property CatalogSpecName() As String
    Get
      Return "Batch Workflow Status Data List"
    End Get
  End Property

  Public Overrides ReadOnly Property CatalogSpecDescription() As String
    Get
      Return "Returns all Batch Workflow Status records for a given Batch Workflow."
    End Get
  End Property

  Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
    Get
      Return "Batch Workflow"
    End Get
  End Property

End Class

End Namespace

' Activity for the batch workflow task list, which its description says has been replaced by the
' steps data list. Execution goes through GetDataListRows, which DataListLoad invokes. The context
' record id is read from the activity context and sent with the provider to
' BatchWorkflowTaskList.GetRows, and that array is returned untouched.
Imports System.Activities
Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.BatchWorkflow

Namespace DataLists.BatchWorkflow

<ComponentModel.Designer(GetType(DataListLoadDesigner)), _
ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
"Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "BatchWorkflowTaskList (Load)"), GeneratedCode("BBMetalWeb", "2010.7.1.0")> Public NotInheritable Class BatchWorkflowTaskListLoad
  Inherits DataListLoad(Of BatchWorkflowTaskListRow)

  ''' <summary>
  ''' Batch workflow id; the context record type property states which kind of record this id should
  ''' name.
  ''' </summary>
  Public Property ContextRecordId As InArgument(Of String)

  Protected Overrides Function GetDataListRows( _
              ByVal provider As DorveTecWebServiceProvider, _
              ByVal activityContext As CodeActivityContext _
            ) As BatchWorkflowTaskListRow()

    Dim _ContextRecordId As String = ContextRecordId.Get(activityContext)

    ' A Nothing or empty array from the client is returned as is.
    Dim result As BatchWorkflowTaskListRow() = _
      BatchWorkflowTaskList.GetRows(provider, _ContextRecordId)

    Return result

  End Function

  Public Overrides ReadOnly Property CatalogSpecName() As String
    Get
      Return "Batch Workflow Task List"
    End Get
  End Property

  Public Overrides ReadOnly Property CatalogSpecDescription() As String
    Get
      Return "Returns a list of all batch workflow tasks for a given batch workflow. Replaced by Batch Workflow Steps Data List."
    End Get
  End Property

  Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
    Get
      Return "Batch Workflow"
    End Get
  End Property

End Class

End Namespace

' Activity that fetches the batch workflow state rows for one batch workflow. When DataListLoad
' invokes GetDataListRows, the context record id is resolved from the activity context. It is then
' handed, together with the provider, to BatchWorkflowStateList.GetRows, and that array becomes
' the result. The description marks this list as replaced by the status data list, but the code
' still loads it the same way as the other loaders in this namespace.
Imports System.Activities
Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.BatchWorkflow

Namespace DataLists.BatchWorkflow

<ComponentModel.Designer(GetType(DataListLoadDesigner)), _
ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
"Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "BatchWorkflowStateList (Load)"), GeneratedCode("BBMetalWeb", "2010.7.1.0")> Public NotInheritable Class BatchWorkflowStateListLoad
  Inherits DataListLoad(Of BatchWorkflowStateListRow)

  Public Property ContextRecordId As InArgument(Of String)

  Protected Overrides Function GetDataListRows( _
              ByVal provider As DorveTecWebServiceProvider, _
              ByVal activityContext As CodeActivityContext _
            ) As BatchWorkflowStateListRow()

    ' Resolved against the current context, so the value belongs to this execution only.
    Dim _ContextRecordId As String = ContextRecordId.Get(activityContext)

    Dim result As BatchWorkflowStateListRow() = _
      BatchWorkflowStateList.GetRows(provider, _ContextRecordId)

    Return result

  End Function

  Public Overrides ReadOnly Property CatalogSpecName() As String
    Get
      Return "Batch Workflow State List"
    End Get
  End Property

  Public Overrides ReadOnly Property CatalogSpecDescription() As String
    Get
      Return "Returns a list of all batch workflow states for a given batch workflow. Replaced by Batch Workflow Status Data List."
    End Get
  End Property

  Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
    Get
      Return "Batch Workflow"
    End Get
  End Property

End Class

End Namespace

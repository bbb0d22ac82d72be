' Workflow activity that returns the step rows of one batch workflow. GetDataListRows, called by
' the DataListLoad base, is the only runtime path: it reads ContextRecordId from the given
' context, calls BatchWorkflowStepsDataList.GetRows with the provider and that id, and returns the
' rows directly. The other overrides are constants that describe the list to the catalog.
Imports System.Activities
Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.BatchWorkflow

Namespace DataLists.BatchWorkflow

<ComponentModel.Designer(GetType(DataListLoadDesigner)), _
ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
"Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "BatchWorkflowStepsDataList (Load)"), GeneratedCode("BBMetalWeb", "2010.7.1.0")> Public NotInheritable Class BatchWorkflowStepsDataListLoad
  Inherits DataListLoad(Of BatchWorkflowStepsDataListRow)

  Public Property ContextRecordId As InArgument(Of String)

  Protected Overrides Function GetDataListRows( _
              ByVal provider As DorveTecWebServiceProvider, _
              ByVal activityContext As CodeActivityContext _
            ) As BatchWorkflowStepsDataListRow()

    Dim _ContextRecordId As String = ContextRecordId.Get(activityContext)

    ' Any exception from the client call is not caught here, so it propagates to the base class.
    Dim result As BatchWorkflowStepsDataListRow() = _
      BatchWorkflowStepsDataList.GetRows(provider, _ContextRecordId)

    Return result

  End Function

  Public Overrides ReadOnly Property CatalogSpecName() As String
    Get
      Return "Batch Workflow Steps Data List"
    End Get
  End Property

  Public Overrides ReadOnly Property CatalogSpecDescription() As String
    Get
      Return "Returns a list of all batch workflow steps for a given batch workflow."
    End Get
  End Property

  Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
    Get
      Return "Batch Workflow"
    End Get
  End Property

End Class

End Namespace

' Wraps the web API client's BatchMakeInactive operation as a workflow activity. Execution reads
' RecordId from the workflow context and hands it with the provider to ExecuteOperation. The
' catalog properties return constant text, and RecordOperationId returns a Shared field.
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace RecordOperations.BatchDesign
  ''' <summary>
  ''' Drawn by RecordOperationDesigner and shown in the toolbox as this operation's Execute entry.
  ''' </summary>
  <Designer(GetType(RecordOperationDesigner))>
  <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "BatchMakeInactive (Execute)")>
  Public NotInheritable Class BatchMakeInactiveOperation
    Inherits RecordOperation

    ''' <summary>
    ''' Shared across all instances and returned by RecordOperationId.
    ''' </summary>
    Private Shared _recordOperationId As Guid

    ''' <summary>
    ''' Passes the id straight to the client call; this method makes no state check before it.
    ''' </summary>
    Protected Overrides Sub ExecuteRecordOperation(context As CodeActivityContext, provider As DorveTecWebServiceProvider)
      Dim operationRecordId As String = RecordId.Get(context)

      Eltelix.DorveTec.Platform.Catalog.WebApiClient.RecordOperations.BatchDesign.BatchMakeInactive.ExecuteOperation(provider, operationRecordId)
    End Sub

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Batch: Make inactive"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "Marks a batch design as inactive."
      End Get
    End Property

    Public Overrides ReadOnly Property RecordOperationId As System.Guid
      Get
        Return _recordOperationId
      End Get
    End Property
  End Class
End Namespace

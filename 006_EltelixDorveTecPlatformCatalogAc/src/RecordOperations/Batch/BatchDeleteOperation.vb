' Wraps the web API client's BatchDelete record operation as a workflow activity. On execution it
' reads RecordId from the workflow context and passes it with the provider to
' BatchDelete.ExecuteOperation. Apart from its catalog text, its only difference from
' BatchDeleteDefaultOperation is this client class.
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace RecordOperations.Batch

  ''' <summary>
  ''' Drawn by RecordOperationDesigner and listed in the toolbox as this operation's Execute entry.
  ''' </summary>
  <Designer(GetType(RecordOperationDesigner))>
  <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "BatchDelete (Execute)")>
  Public NotInheritable Class BatchDeleteOperation
    Inherits RecordOperation

    ''' <summary>
    ''' Shared across instances; RecordOperationId returns it.
    ''' </summary>
    Private Shared _recordOperationId As Guid

    ''' <summary>
    ''' The id passes to the client unchanged; what happens to the batch's records is decided by the
    ''' client operation, not here.
    ''' </summary>
    Protected Overrides Sub ExecuteRecordOperation(context As CodeActivityContext, provider As DorveTecWebServiceProvider)
      Dim operationRecordId As String = RecordId.Get(context)

      Eltelix.DorveTec.Platform.Catalog.WebApiClient.RecordOperations.Batch.BatchDelete.ExecuteOperation(provider, operationRecordId)
    End Sub

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Batch: Delete"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "Marks a batch as deleted and potentially deletes the records in the batch from the system."
      End Get
    End Property

    Public Overrides ReadOnly Property RecordOperationId As System.Guid
      Get
        Return _recordOperationId
      End Get
    End Property

  End Class

End Namespace

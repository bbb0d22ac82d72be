' Exposes the web API client's BatchDeleteDefault record operation as a workflow activity. Each
' execution reads the RecordId argument from the context and passes it with the web service
' provider to that class's ExecuteOperation. It differs from BatchDeleteOperation only in the
' client class called and in its catalog text.
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace RecordOperations.Batch
  ''' <summary>
  ''' Uses RecordOperationDesigner; the toolbox attribute names it as the Execute entry.
  ''' </summary>
  <Designer(GetType(RecordOperationDesigner))>
  <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "BatchDeleteDefault (Execute)")>
  Public NotInheritable Class BatchDeleteDefaultOperation
    Inherits RecordOperation

    ''' <summary>
    ''' Shared field, so all instances return the same value from RecordOperationId.
    ''' </summary>
    Private Shared _recordOperationId As Guid

    ''' <summary>
    ''' Forwards the id as read from the context, without validation, to the default delete
    ''' operation.
    ''' </summary>
    Protected Overrides Sub ExecuteRecordOperation(context As CodeActivityContext, provider As DorveTecWebServiceProvider)
      Dim operationRecordId As String = RecordId.Get(context)

      Eltelix.DorveTec.Platform.Catalog.WebApiClient.RecordOperations.Batch.BatchDeleteDefault.ExecuteOperation(provider, operationRecordId)
    End Sub

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Batch: Delete (default)"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "This record operation handles the deletion rules for deleting a batch."
      End Get
    End Property

    Public Overrides ReadOnly Property RecordOperationId As System.Guid
      Get
        Return _recordOperationId
      End Get
    End Property
  End Class
End Namespace

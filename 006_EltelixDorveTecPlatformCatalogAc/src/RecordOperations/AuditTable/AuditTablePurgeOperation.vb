' Wraps the web API client's audit table purge operation as a workflow activity. Executing it
' reads RecordId from the workflow context and passes it with the provider to ExecuteOperation,
' with no confirmation step in this class. The catalog properties give fixed text, and
' RecordOperationId returns a Shared field.
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace RecordOperations.AuditTable
  ''' <summary>
  ''' Drawn by RecordOperationDesigner and shown in the toolbox as the purge operation's Execute
  ''' entry.
  ''' </summary>
  <Designer(GetType(RecordOperationDesigner))>
  <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "AuditTablePurge (Execute)")>
  Public NotInheritable Class AuditTablePurgeOperation
    Inherits RecordOperation

    ''' <summary>
    ''' Shared by every instance and returned from RecordOperationId.
    ''' </summary>
    Private Shared _recordoperationid As Guid

    ''' <summary>
    ''' Calls the purge directly for whatever id the workflow supplies; nothing in this method
    ''' guards the call.
    ''' </summary>
    Protected Overrides Sub ExecuteRecordOperation(context As CodeActivityContext, provider As DorveTecWebServiceProvider)
      Dim operationRecordId As String = RecordId.Get(context)

      Eltelix.DorveTec.Platform.Catalog.WebApiClient.RecordOperations.AuditTable.AuditTablePurge.ExecuteOperation(provider, operationRecordId)
    End Sub

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Audit Table: Purge"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "Removes all rows from the audit table, clearing the audit history for that table."
      End Get
    End Property

    Public Overrides ReadOnly Property RecordOperationId As System.Guid
      Get
        Return _recordoperationid
      End Get
    End Property
  End Class
End Namespace

' Wraps the web API client's audit table disable operation as a workflow activity. Running it
' reads the RecordId argument from the workflow context and passes it, with the provider, to
' ExecuteOperation. The catalog properties return constant text, and RecordOperationId returns a
' Shared field.
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace RecordOperations.AuditTable
  ''' <summary>
  ''' RecordOperationDesigner gives the design surface; the toolbox entry is this operation's
  ''' Execute item.
  ''' </summary>
  <Designer(GetType(RecordOperationDesigner))>
  <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "AuditTableDisable (Execute)")>
  Public NotInheritable Class AuditTableDisableOperation
    Inherits RecordOperation

    ''' <summary>
    ''' One value for all instances, returned by RecordOperationId.
    ''' </summary>
    Private Shared _recordoperationid As Guid

    ''' <summary>
    ''' Forwards the record id unchanged; this method makes no check that the id names a table.
    ''' </summary>
    Protected Overrides Sub ExecuteRecordOperation(context As CodeActivityContext, provider As DorveTecWebServiceProvider)
      Dim operationRecordId As String = RecordId.Get(context)

      Eltelix.DorveTec.Platform.Catalog.WebApiClient.RecordOperations.AuditTable.AuditTableDisable.ExecuteOperation(provider, operationRecordId)
    End Sub

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Audit Table: Disable"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "Disables the audit table trigger for the given table"
      End Get
    End Property

    Public Overrides ReadOnly Property RecordOperationId As System.Guid
      Get
        Return _recordoperationid
      End Get
    End Property
  End Class
End Namespace

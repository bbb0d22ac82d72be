' Exposes the web API client's audit table enable operation as a workflow activity. On each run
' the RecordId argument is read from the context and passed with the web service provider to
' ExecuteOperation. The other members return fixed catalog text and a Shared operation id.
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace RecordOperations.AuditTable
  ''' <summary>
  ''' Uses RecordOperationDesigner and is listed in the toolbox as this operation's Execute entry.
  ''' </summary>
  <Designer(GetType(RecordOperationDesigner))>
  <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "AuditTableEnable (Execute)")>
  Public NotInheritable Class AuditTableEnableOperation
    Inherits RecordOperation

    ''' <summary>
    ''' Shared field read by RecordOperationId, so all instances report the same id.
    ''' </summary>
    Private Shared _recordoperationid As Guid

    ''' <summary>
    ''' The id from the workflow context reaches the client call without checks or changes here.
    ''' </summary>
    Protected Overrides Sub ExecuteRecordOperation(context As CodeActivityContext, provider As DorveTecWebServiceProvider)
      Dim operationRecordId As String = RecordId.Get(context)

      Eltelix.DorveTec.Platform.Catalog.WebApiClient.RecordOperations.AuditTable.AuditTableEnable.ExecuteOperation(provider, operationRecordId)
    End Sub

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Audit Table: Enable"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "Enables the audit table trigger for the given table"
      End Get
    End Property

    Public Overrides ReadOnly Property RecordOperationId As System.Guid
      Get
        Return _recordoperationid
      End Get
    End Property
  End Class
End Namespace

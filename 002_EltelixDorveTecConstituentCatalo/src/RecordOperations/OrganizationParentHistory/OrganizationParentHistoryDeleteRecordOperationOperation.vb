' Exposes the organization parent history delete call as a sealed workflow activity. Executing it
' reads RecordId from the activity context and hands it, with the web service provider, to
' OrganizationParentHistoryDeleteRecordOperation.ExecuteOperation. The catalog text is constant,
' and the operation id is a Shared field.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.RecordOperations.OrganizationParentHistory
Imports System.Activities

Namespace RecordOperations.OrganizationParentHistory

  <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
  <Designer(GetType(RecordOperationDesigner))>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "OrganizationParentHistoryDeleteRecordOperation (Execute)")>
  Public NotInheritable Class OrganizationParentHistoryDeleteRecordOperationOperation
    Inherits RecordOperation


    ''' <summary>
    ''' Shared field returned by RecordOperationId; one value serves every instance.
    ''' </summary>
    Private Shared _recordOperationId As Guid

    Protected Overrides Sub ExecuteRecordOperation(context As CodeActivityContext, provider As DorveTecWebServiceProvider)
      Dim RecId As String = RecordId.Get(context)
      ' The client name resolves through the OrganizationParentHistory client namespace import.
      ' The id passes through without checks, and any exception propagates.
      OrganizationParentHistoryDeleteRecordOperation.ExecuteOperation(provider, RecId)
    End Sub

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Organization Parent History Delete Record Operation"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "Record operation to delete an organization parent history record."
      End Get
    End Property

    Public Overrides ReadOnly Property RecordOperationId() As Guid
      Get
        Return _recordOperationId
      End Get
    End Property
  End Class

End Namespace

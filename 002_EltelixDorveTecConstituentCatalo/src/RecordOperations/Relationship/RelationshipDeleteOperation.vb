' Wraps the relationship delete call as a sealed workflow activity. It reads RecordId from the
' activity context and passes it, with the web service provider, to
' RelationshipDelete.ExecuteOperation. The catalog name and description are literals, and the
' operation id comes from a Shared field.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.RecordOperations.Relationship
Imports System.Activities

Namespace RecordOperations.Relationship

  <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
  <Designer(GetType(RecordOperationDesigner))>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "RelationshipDelete (Execute)")>
  Public NotInheritable Class RelationshipDeleteOperation
    Inherits RecordOperation


    ''' <summary>
    ''' One value per class, shared by all instances and returned as it is by RecordOperationId.
    ''' </summary>
    Private Shared _recordOperationId As Guid

    Protected Overrides Sub ExecuteRecordOperation(context As CodeActivityContext, provider As DorveTecWebServiceProvider)
      Dim RecId As String = RecordId.Get(context)
      ' The id is sent unchanged. No Try block wraps the call, so its exceptions propagate.
      RelationshipDelete.ExecuteOperation(provider, RecId)
    End Sub

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Relationship: Delete"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "This handles the deletion of a relationship."
      End Get
    End Property

    Public Overrides ReadOnly Property RecordOperationId() As Guid
      Get
        Return _recordOperationId
      End Get
    End Property
  End Class

End Namespace

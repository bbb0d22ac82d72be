' Makes the interaction note delete call available as a sealed workflow activity. One record id
' flows from the activity context to InteractionNoteDelete.ExecuteOperation, together with the web
' service provider. Name, description and operation id are fixed values with no logic behind them.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.RecordOperations.InteractionNote
Imports System.Activities

Namespace RecordOperations.InteractionNote
  ''' <summary>Record operation for deleting interaction notes.</summary>
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
  <Designer(GetType(RecordOperationDesigner))>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "InteractionNoteDelete (Execute)")>
  Public NotInheritable Class InteractionNoteDeleteOperation
    Inherits RecordOperation

    Private Shared _recordOperationId As Guid

    ''' <summary>
    ''' Runs in two steps: fetch RecordId from the context, then hand it and the provider to
    ''' InteractionNoteDelete. Nothing here catches a failure from that call, so it propagates out
    ''' of the activity.
    ''' </summary>
    Protected Overrides Sub ExecuteRecordOperation(context As CodeActivityContext, provider As DorveTecWebServiceProvider)
      Dim RecId As String = RecordId.Get(context)
      InteractionNoteDelete.ExecuteOperation(provider, RecId)
    End Sub

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Interaction Note: Delete"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "This delete method handles the basic deletion rules for an interaction note."
      End Get
    End Property

    Public Overrides ReadOnly Property RecordOperationId() As Guid
      Get
        Return _recordOperationId
      End Get
    End Property
  End Class

End Namespace

' Wraps the interaction delete call as a sealed workflow activity. It forwards one record id,
' along with the web service provider, to InteractionDelete.ExecuteOperation. The catalog name and
' description are constant strings. The operation id comes from a Shared field, so every instance
' of the class reports the same value.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.RecordOperations.Interaction
Imports System.Activities

Namespace RecordOperations.Interaction

  <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
  <Designer(GetType(RecordOperationDesigner))>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "InteractionDelete (Execute)")>
  Public NotInheritable Class InteractionDeleteOperation
    Inherits RecordOperation

    ''' <summary>
    ''' Shared, so one value serves all instances of this class. In this code it is read only
    ''' through RecordOperationId.
    ''' </summary>
    Private Shared _recordOperationId As Guid

    Protected Overrides Sub ExecuteRecordOperation(context As CodeActivityContext, provider As DorveTecWebServiceProvider)
      Dim RecId As String = RecordId.Get(context)
      ' The unqualified name InteractionDelete resolves through the import of the Interaction
      ' client namespace. Removing that import stops this line from compiling.
      InteractionDelete.ExecuteOperation(provider, RecId)
    End Sub

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Interaction: Delete"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "This delete method handles the basic deletion rules for an interaction."
      End Get
    End Property

    Public Overrides ReadOnly Property RecordOperationId() As Guid
      Get
        Return _recordOperationId
      End Get
    End Property

  End Class

End Namespace

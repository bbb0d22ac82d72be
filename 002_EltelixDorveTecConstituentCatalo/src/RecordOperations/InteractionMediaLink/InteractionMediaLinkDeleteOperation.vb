' Turns the interaction media link delete call into a sealed workflow activity. Its execution
' reads RecordId from the context and forwards it, with the provider, to
' InteractionMediaLinkDelete.ExecuteOperation. The remaining overrides only supply fixed catalog
' metadata and the shared operation id.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.RecordOperations.InteractionMediaLink
Imports System.Activities

Namespace RecordOperations.InteractionMediaLink
  ''' <summary>Record operation for deleting interaction media links.</summary>
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
  <Designer(GetType(RecordOperationDesigner))>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "InteractionMediaLinkDelete (Execute)")>
  Public NotInheritable Class InteractionMediaLinkDeleteOperation
    Inherits RecordOperation

    Private Shared _recordOperationId As Guid

    Protected Overrides Sub ExecuteRecordOperation(context As CodeActivityContext, provider As DorveTecWebServiceProvider)
      ' RecId is the value bound to RecordId for the current run. It is sent on as it is, with no
      ' check for empty or Nothing.
      Dim RecId As String = RecordId.Get(context)
      InteractionMediaLinkDelete.ExecuteOperation(provider, RecId)
    End Sub

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Interaction Media Link: Delete"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        ' Returns a literal only. This class applies none of the rules the text mentions; its
        ' execution just forwards the id.
        Return "This deletion handles only the basic deletion rules for a interaction media link (currently none)."
      End Get
    End Property

    Public Overrides ReadOnly Property RecordOperationId() As Guid
      Get
        Return _recordOperationId
      End Get
    End Property
  End Class

End Namespace

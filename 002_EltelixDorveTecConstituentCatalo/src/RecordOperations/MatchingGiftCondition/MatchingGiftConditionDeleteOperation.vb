' Wraps the matching gift condition delete call as a sealed workflow activity. The record id is
' read from the activity context and sent, with the web service provider, to
' MatchingGiftConditionDelete.ExecuteOperation. The catalog properties return constant text, and
' the operation id comes from a Shared field.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.RecordOperations.MatchingGiftCondition
Imports System.Activities

Namespace RecordOperations.MatchingGiftCondition

  ''' <summary>
  ''' These attributes are listed in a different order from the sibling classes; the order does not
  ''' change their effect.
  ''' </summary>
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "MatchingGiftConditionDelete (Execute)")>
  <Designer(GetType(RecordOperationDesigner))>
  Public NotInheritable Class MatchingGiftConditionDeleteOperation
    Inherits RecordOperation


    Private Shared _recordOperationId As Guid

    Protected Overrides Sub ExecuteRecordOperation(context As CodeActivityContext, provider As DorveTecWebServiceProvider)
      Dim RecId As String = RecordId.Get(context)
      ' No Try block wraps this call, so its exceptions propagate to whatever runs the activity.
      ' The id is passed without validation.
      MatchingGiftConditionDelete.ExecuteOperation(provider, RecId)
    End Sub

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Matching Gift Condition: Delete"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "This delete handles only the basic deletion rules for a matching gift condition."
      End Get
    End Property

    Public Overrides ReadOnly Property RecordOperationId() As Guid
      Get
        Return _recordOperationId
      End Get
    End Property
  End Class
End Namespace

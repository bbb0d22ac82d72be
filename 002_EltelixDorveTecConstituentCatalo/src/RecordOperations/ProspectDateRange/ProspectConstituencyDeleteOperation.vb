' Exposes the prospect constituency delete call as a sealed workflow activity. The class lives in
' the ProspectDateRange namespace and imports the client namespace of the same name, which is
' where ProspectConstituencyDelete is resolved from. Execution forwards the RecordId value and the
' provider to that call. The catalog metadata is constant.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.RecordOperations.ProspectDateRange
Imports System.Activities

Namespace RecordOperations.ProspectDateRange

  <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
  <Designer(GetType(RecordOperationDesigner))>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "ProspectConstituencyDelete (Execute)")>
  Public NotInheritable Class ProspectConstituencyDeleteOperation
    Inherits RecordOperation

    ''' <summary>
    ''' Shared, so every instance reports the same operation id.
    ''' </summary>
    Private Shared _recordOperationId As Guid

    Protected Overrides Sub ExecuteRecordOperation(context As CodeActivityContext, provider As DorveTecWebServiceProvider)
      Dim RecId As String = RecordId.Get(context)
      ' The id is forwarded with no empty or Nothing check, and failures are not caught here.
      ProspectConstituencyDelete.ExecuteOperation(provider, RecId)
    End Sub

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Prospect Constituency: Delete"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "This record operation is used to handle the rules of deleting a prospect constituency."
      End Get
    End Property

    Public Overrides ReadOnly Property RecordOperationId() As Guid
      Get
        Return _recordOperationId
      End Get
    End Property
  End Class

End Namespace

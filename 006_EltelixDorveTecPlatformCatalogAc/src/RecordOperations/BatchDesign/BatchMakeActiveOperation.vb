' Exposes the web API client's BatchMakeActive operation as a workflow activity. When run, it gets
' the RecordId argument from the context and passes it with the web service provider to
' ExecuteOperation. The other members return fixed catalog text and a Shared operation id.
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace RecordOperations.BatchDesign
  ''' <summary>
  ''' Uses RecordOperationDesigner and appears in the toolbox as this operation's Execute item.
  ''' </summary>
  <Designer(GetType(RecordOperationDesigner))>
  <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "BatchMakeActive (Execute)")>
  Public NotInheritable Class BatchMakeActiveOperation
    Inherits RecordOperation

    ''' <summary>
    ''' Shared field, so every instance returns one value from RecordOperationId.
    ''' </summary>
    Private Shared _recordOperationId As Guid

    ''' <summary>
    ''' Forwards the context's record id unchanged; this method does not check the design's current
    ''' state.
    ''' </summary>
    Protected Overrides Sub ExecuteRecordOperation(context As CodeActivityContext, provider As DorveTecWebServiceProvider)
      Dim operationRecordId As String = RecordId.Get(context)

      Eltelix.DorveTec.Platform.Catalog.WebApiClient.RecordOperations.BatchDesign.BatchMakeActive.ExecuteOperation(provider, operationRecordId)
    End Sub

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Batch: Make active"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "Marks a batch design as active."
      End Get
    End Property

    Public Overrides ReadOnly Property RecordOperationId As System.Guid
      Get
        Return _recordOperationId
      End Get
    End Property
  End Class
End Namespace

' Exposes the web API client's ad-hoc query toggle-mobilize record operation as a workflow
' activity. On each run it reads the RecordId argument from the workflow context and hands that
' string, with the web service provider, to the client's ExecuteOperation. The remaining members
' only report fixed catalog text and an operation id.
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace RecordOperations.AdHocQuery
  ''' <summary>
  ''' Drawn in the designer by RecordOperationDesigner and listed in the toolbox as the Execute
  ''' entry for this operation.
  ''' </summary>
  <Designer(GetType(RecordOperationDesigner))>
  <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "AdHocQueryToggleMobilize (Execute)")>
  Public NotInheritable Class AdHocQueryToggleMobilizeOperation
    Inherits RecordOperation

    ''' <summary>
    ''' Shared, so all instances of this activity report one value through RecordOperationId.
    ''' </summary>
    Private Shared _recordOperationId As Guid

    ''' <summary>
    ''' The id is read from the context on each execution and forwarded unchanged, with no checks in
    ''' this method, to the client call.
    ''' </summary>
    Protected Overrides Sub ExecuteRecordOperation(context As CodeActivityContext, provider As DorveTecWebServiceProvider)
      Dim operationRecordId As String = RecordId.Get(context)

      Eltelix.DorveTec.Platform.Catalog.WebApiClient.RecordOperations.AdHocQuery.AdHocQueryToggleMobilize.ExecuteOperation(provider, operationRecordId)
    End Sub

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Ad-hoc Query: Toggle Mobilize"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "Toggles the flag that indicates whether an ad-hoc query can be viewed on mobile devices."
      End Get
    End Property

    Public Overrides ReadOnly Property RecordOperationId As System.Guid
      Get
        Return _recordOperationId
      End Get
    End Property
  End Class
End Namespace

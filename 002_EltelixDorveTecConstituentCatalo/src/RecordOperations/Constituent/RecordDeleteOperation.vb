' Exposes the record delete call as a sealed workflow activity. At run time it reads the RecordId
' value from the activity context and passes it, together with the web service provider, to
' RecordDelete.ExecuteOperation. The other overrides return fixed catalog text and an operation id
' held in a Shared field.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.RecordOperations.Constituent
Imports System.Activities

Namespace RecordOperations.Constituent

  <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
  <Designer(GetType(RecordOperationDesigner))>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "RecordDelete (Execute)")>
  Public NotInheritable Class RecordDeleteOperation
    Inherits RecordOperation


    Private Shared _recordOperationId As Guid

    ''' <summary>
    ''' Passes the id through untouched. No check for Nothing or an empty string is made here, so
    ''' any such value reaches RecordDelete as it is. No Try block wraps the call, so its exceptions
    ''' leave the activity unhandled.
    ''' </summary>
    Protected Overrides Sub ExecuteRecordOperation(context As CodeActivityContext, provider As DorveTecWebServiceProvider)
      Dim RecId As String = RecordId.Get(context)
      RecordDelete.ExecuteOperation(provider, RecId)
    End Sub

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Record: Delete"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "This deletion handles deletion rules for a record."
      End Get
    End Property

    Public Overrides ReadOnly Property RecordOperationId() As Guid
      Get
        Return _recordOperationId
      End Get
    End Property
  End Class

End Namespace

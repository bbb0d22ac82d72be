' Wraps the phone delete call as a sealed workflow activity. The RecordId value for the current
' run is taken from the activity context and passed, with the web service provider, to
' PhoneDelete.ExecuteOperation. The name, description and operation id are fixed values.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.RecordOperations.Phone
Imports System.Activities

Namespace RecordOperations.Phone

  <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
  <Designer(GetType(RecordOperationDesigner))>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "PhoneDelete (Execute)")>
  Public NotInheritable Class PhoneDeleteOperation
    Inherits RecordOperation


    Private Shared _recordOperationId As Guid

    Protected Overrides Sub ExecuteRecordOperation(context As CodeActivityContext, provider As DorveTecWebServiceProvider)
      Dim RecId As String = RecordId.Get(context)
      ' Passes the id unchanged. Errors raised by PhoneDelete are not caught here.
      PhoneDelete.ExecuteOperation(provider, RecId)
    End Sub

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Phone: Delete"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        ' A literal string only; nothing in this class acts on its content.
        Return "This deletion handles only the basic deletion rules for a phone (currently none)."
      End Get
    End Property

    Public Overrides ReadOnly Property RecordOperationId() As Guid
      Get
        Return _recordOperationId
      End Get
    End Property
  End Class

End Namespace

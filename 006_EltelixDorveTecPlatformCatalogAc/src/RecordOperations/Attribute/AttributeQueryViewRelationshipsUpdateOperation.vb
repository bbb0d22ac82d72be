' Runs the web API client's attribute query view relationships update as a workflow activity.
' Execution takes the RecordId argument's value from the workflow context and passes it, with the
' provider, to the client's ExecuteOperation. The catalog properties return fixed text, and
' RecordOperationId returns a Shared field.
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace RecordOperations.Attribute
  ''' <summary>
  ''' RecordOperationDesigner supplies the design surface; the toolbox attribute sets the icon and
  ''' the Execute display name.
  ''' </summary>
  <Designer(GetType(RecordOperationDesigner))>
  <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "AttributeQueryViewRelationshipsUpdate (Execute)")>
  Public NotInheritable Class AttributeQueryViewRelationshipsUpdateOperation
    Inherits RecordOperation

    ''' <summary>
    ''' Shared field, so every instance returns the same value from RecordOperationId.
    ''' </summary>
    Private Shared _recordoperationid As Guid

    ''' <summary>
    ''' Reads the record id once from the context and passes it on as a string; no empty or null
    ''' check is done before the client call.
    ''' </summary>
    Protected Overrides Sub ExecuteRecordOperation(context As CodeActivityContext, provider As DorveTecWebServiceProvider)
      Dim operationRecordId As String = RecordId.Get(context)

      Eltelix.DorveTec.Platform.Catalog.WebApiClient.RecordOperations.Attribute.AttributeQueryViewRelationshipsUpdate.ExecuteOperation(provider, operationRecordId)
    End Sub

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Attribute Query View Relationships: Update"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "Updates attribute query view relationships."
      End Get
    End Property

    Public Overrides ReadOnly Property RecordOperationId As System.Guid
      Get
        Return _recordoperationid
      End Get
    End Property
  End Class
End Namespace

' Makes the web API client's attribute form extension delete operation usable as a workflow
' activity. Each run gets the RecordId argument from the workflow context and gives it, with the
' provider, to the client's ExecuteOperation. The catalog properties return constant text, and
' RecordOperationId returns a Shared field.
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace RecordOperations.AttributeFormExtension
  ''' <summary>
  ''' Uses RecordOperationDesigner and appears in the toolbox under this operation's Execute name.
  ''' </summary>
  <Designer(GetType(RecordOperationDesigner))>
  <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "AttributeFormExtensionDelete (Execute)")>
  Public NotInheritable Class AttributeFormExtensionDeleteOperation
    Inherits RecordOperation

    ''' <summary>
    ''' Shared field, so every instance of this activity returns one value from RecordOperationId.
    ''' </summary>
    Private Shared _recordOperationId As Guid

    ''' <summary>
    ''' The id taken from the context goes straight to the client call; this method does not inspect
    ''' or alter it.
    ''' </summary>
    Protected Overrides Sub ExecuteRecordOperation(context As CodeActivityContext, provider As DorveTecWebServiceProvider)
      Dim operationRecordId As String = RecordId.Get(context)

      Eltelix.DorveTec.Platform.Catalog.WebApiClient.RecordOperations.AttributeFormExtension.AttributeFormExtensionDelete.ExecuteOperation(provider, operationRecordId)
    End Sub

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Attribute Form Extension: Delete"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "Deletes an attribute form extension."
      End Get
    End Property

    Public Overrides ReadOnly Property RecordOperationId As System.Guid
      Get
        Return _recordOperationId
      End Get
    End Property
  End Class
End Namespace

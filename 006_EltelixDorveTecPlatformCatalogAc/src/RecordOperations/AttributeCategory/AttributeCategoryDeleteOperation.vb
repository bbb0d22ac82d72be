' Wraps the web API client's attribute category delete operation in a workflow activity. When run,
' it takes the RecordId argument from the context and passes that id and the web service provider
' to ExecuteOperation. The other members return fixed catalog text and the value of a Shared
' operation id field.
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace RecordOperations.AttributeCategory
  ''' <summary>
  ''' Listed in the toolbox as the Execute entry for this operation and drawn by
  ''' RecordOperationDesigner.
  ''' </summary>
  <Designer(GetType(RecordOperationDesigner))>
  <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "AttributeCategoryDelete (Execute)")>
  Public NotInheritable Class AttributeCategoryDeleteOperation
    Inherits RecordOperation

    ''' <summary>
    ''' Shared by all instances of this activity; RecordOperationId returns it.
    ''' </summary>
    Private Shared _recordOperationId As Guid

    ''' <summary>
    ''' Passes the record id through exactly as the workflow supplies it; this method does not
    ''' validate it.
    ''' </summary>
    Protected Overrides Sub ExecuteRecordOperation(context As CodeActivityContext, provider As DorveTecWebServiceProvider)
      Dim operationRecordId As String = RecordId.Get(context)

      Eltelix.DorveTec.Platform.Catalog.WebApiClient.RecordOperations.AttributeCategory.AttributeCategoryDelete.ExecuteOperation(provider, operationRecordId)
    End Sub

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Attribute Category: Delete"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "Deletes the specified attribute category"
      End Get
    End Property

    Public Overrides ReadOnly Property RecordOperationId As System.Guid
      Get
        Return _recordOperationId
      End Get
    End Property

  End Class

End Namespace

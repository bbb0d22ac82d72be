' Exposes the name format field delete call as a sealed workflow activity. On execution, the
' RecordId bound in the activity context goes straight to NameFormatFieldDelete.ExecuteOperation
' along with the web service provider. The catalog name, description and operation id are fixed
' values.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.RecordOperations.NameFormatField
Imports System.Activities

Namespace RecordOperations.NameFormatField
  ''' <summary>
  ''' Record operation for deleting name format fields
  ''' </summary>
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
  <Designer(GetType(RecordOperationDesigner))>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "NameFormatFieldDelete (Execute)")>
  Public NotInheritable Class NameFormatFieldDeleteOperation
    Inherits RecordOperation

    ''' <summary>
    ''' Shared across all instances. RecordOperationId returns it directly, with no computation.
    ''' </summary>
    Private Shared _recordOperationId As Guid

    Protected Overrides Sub ExecuteRecordOperation(context As CodeActivityContext, provider As DorveTecWebServiceProvider)
      ' RecId is passed on unchecked to NameFormatFieldDelete; an empty or Nothing id is not
      ' caught here.
      Dim RecId As String = RecordId.Get(context)
      NameFormatFieldDelete.ExecuteOperation(provider, RecId)
    End Sub

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Name Format Field Delete"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "Used to delete the given Name Format Field"
      End Get
    End Property

    Public Overrides ReadOnly Property RecordOperationId() As Guid
      Get
        Return _recordOperationId
      End Get
    End Property
  End Class

End Namespace

' Load-only activity for a commit multiple batches process parameter set. It hands the service
' provider and record id to the web API client's CommitMultipleBatchesEditForm.LoadData and
' returns that result as typed form data. Its catalog strings match the save activity's, with
' "Commit Multiple Batches Process" as the record type.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.CommitMultipleBatchesProcess
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.CommitMultipleBatchesProcess
  <GeneratedCode("BBMetalWeb", "2010.4.02.0")> <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "CommitMultipleBatchesEditForm (Load)")> <Designer(GetType(EditFormLoadDesigner))> Public NotInheritable Class CommitMultipleBatchesEditFormLoad
    Inherits EditFormLoad(Of CommitMultipleBatchesEditFormData)

    Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As CommitMultipleBatchesEditFormData
      ' The full Global path names the client type whatever else in this namespace shares its
      ' simple name; context is passed in but unused.
      Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.CommitMultipleBatchesProcess.CommitMultipleBatchesEditForm.LoadData(provider, recordId)
    End Function
    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Commit Multiple Batches Edit Form"
      End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "This form is for editing a commit multiple batches process parameter set."
      End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        Return "Commit Multiple Batches Process"
      End Get
    End Property
  End Class
End Namespace

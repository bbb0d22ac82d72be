' Declares the save activity for a commit multiple batches process parameter set. It adds only
' catalog metadata: the form name, its description and the record type, which are the same three
' strings the load activity returns.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.CommitMultipleBatchesProcess
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.CommitMultipleBatchesProcess
  ''' <summary>
  ''' The Designer attribute picks EditFormSaveDesigner, distinct from the load activity's
  ''' EditFormLoadDesigner.
  ''' </summary>
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")> <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "CommitMultipleBatchesEditForm (Save)")> <Designer(GetType(EditFormSaveDesigner))> Public NotInheritable Class CommitMultipleBatchesEditFormSave
    Inherits EditFormSave(Of CommitMultipleBatchesEditFormData)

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

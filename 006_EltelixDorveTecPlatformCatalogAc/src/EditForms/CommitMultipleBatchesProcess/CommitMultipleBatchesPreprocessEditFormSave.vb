' Save activity for the preprocess variant of the commit-multiple-batches edit form, bound to
' CommitMultipleBatchesPreprocessEditFormData. It supplies only catalog spec text and leaves all
' other behaviour to EditFormSave. It does not import System.Activities because it declares no
' arguments and no method that takes an activity context.
Imports System
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.CommitMultipleBatchesProcess

Namespace EditForms.CommitMultipleBatchesProcess

  <GeneratedCodeAttribute("SyneTro", "2010.7.1.0"), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "CommitMultipleBatchesPreprocessEditForm (Save)"),
    Designer(GetType(EditFormSaveDesigner))>
  Public NotInheritable Class CommitMultipleBatchesPreprocessEditFormSave
    Inherits EditFormSave(Of CommitMultipleBatchesPreprocessEditFormData)

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Commit Multiple Batches Preprocess Edit Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        ' Unlike the other forms' descriptions, this one says the parameter set is edited just
        ' before the process starts. The record type below still matches theirs.
        Return "This form is for editing a commit multiple batches process parameter set immediately before the process is started."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        Return "Commit Multiple Batches Process"
      End Get
    End Property

  End Class

End Namespace

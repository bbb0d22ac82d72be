' Save activity for CommitMultipleBatchesEditForm2Data that adds nothing but the catalog spec
' name, description and record type. Any saving behaviour comes from the EditFormSave base class.
Imports System
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.CommitMultipleBatchesProcess

Namespace EditForms.CommitMultipleBatchesProcess

  ''' <summary>
  ''' The generic argument ties this activity to the second form's data type, the same type used by
  ''' CommitMultipleBatchesEditForm2Load and CommitMultipleBatchesEditForm2AssignValues.
  ''' </summary>
  <GeneratedCodeAttribute("SyneTro", "2010.7.1.0"),
    ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "CommitMultipleBatchesEditForm2 (Save)"),
    Designer(GetType(EditFormSaveDesigner))>
  Public NotInheritable Class CommitMultipleBatchesEditForm2Save
    Inherits EditFormSave(Of CommitMultipleBatchesEditForm2Data)

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Commit Multiple Batches Edit Form 2"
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

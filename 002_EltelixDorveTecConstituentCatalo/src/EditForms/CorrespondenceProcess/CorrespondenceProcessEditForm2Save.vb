' Workflow activity that saves CorrespondenceProcessEditForm2Data. It adds nothing to its
' EditFormSave base except designer and toolbox attributes and three fixed catalog strings.
Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.CorrespondenceProcess
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.CorrespondenceProcess

  ''' <summary>
  ''' Uses the save designer instead of the edit form designer, and its toolbox caption marks it as
  ''' the Save step.
  ''' </summary>
  <System.ComponentModel.Designer(GetType(EditFormSaveDesigner)),
  System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),
  ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "CorrespondenceProcessEditForm2 (Save)")>
  Public NotInheritable Class CorrespondenceProcessEditForm2Save
     Inherits EditFormSave(Of CorrespondenceProcessEditForm2Data)

    ''' <summary>
    ''' The name ends in 2, which sets this form apart from CorrespondenceProcessEditForm, whose
    ''' description and record type are the same strings.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Correspondence Process Edit Form 2"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "Form for editing a new correspondence parameter set."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        Return "Correspondence Process"
      End Get
    End Property

  End Class
End Namespace

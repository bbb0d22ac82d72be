' Workflow activity for saving a constituent note edit form, built on EditFormSave over
' ConstituentNoteEditFormData with EditFormSaveDesigner as its designer. It adds no behavior of
' its own beyond three fixed catalog spec strings.
Imports System
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentNote
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.ConstituentNote
   
   <GeneratedCode("BBMetalWeb", "2010.7.1.0"), 
    Designer(GetType(EditFormSaveDesigner)), 
    ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), 
    "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentNoteEditForm (Save)")>
   Public NotInheritable Class ConstituentNoteEditFormSave
      Inherits EditFormSave(Of ConstituentNoteEditFormData)
      
      ''' <summary>
      ''' The name, description and record type here match the note load activity's values word for
      ''' word, so both activities describe the same form.
      ''' </summary>
      Public Overrides ReadOnly Property CatalogSpecName As String
         Get
            Return "Constituent Note Edit Form"
         End Get
      End Property
      
      Public Overrides ReadOnly Property CatalogSpecDescription As String
         Get
            Return "This form is for editing a given constituent's note."
         End Get
      End Property
      
      Public Overrides ReadOnly Property CatalogSpecRecordType As String
         Get
            Return "Constituent Note"
         End Get
      End Property
   End Class
End Namespace

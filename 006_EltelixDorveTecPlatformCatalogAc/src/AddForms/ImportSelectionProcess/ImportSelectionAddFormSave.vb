' Workflow activity for saving the Import Selection Add Form: its behavior comes from
' AddFormSave(Of ImportSelectionAddFormData), and the class only supplies catalog metadata.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.ImportSelectionProcess

Namespace AddForms.ImportSelectionProcess
  ''' <summary>
  ''' Adds a new import selection process.
  ''' </summary>
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ImportSelectionAddForm (Save)")> _
  <Designer(GetType(AddFormSaveDesigner))> _
  Public NotInheritable Class ImportSelectionAddFormSave
  Inherits AddFormSave(Of ImportSelectionAddFormData)

    ''' <summary>
    ''' These four values match those on ImportSelectionAddFormLoad, including the empty context
    ''' record type, so repeat any change here in that class to keep both describing the same form.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Import Selection Add Form"
      End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "Adds a new import selection process."
      End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        Return "Import Selection Process"
      End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
      Get
        Return ""
      End Get
    End Property
  End Class
End Namespace

Imports Eltelix.DorveTec.Workflow.CatalogActivities.Design
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.CorrespondenceProcess

Namespace AddForms.CorrespondenceProcess

  <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
   Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "CorrespondenceProcessAddForm (Save)")> _
  <Global.System.ComponentModel.Designer(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.AddFormSaveDesigner))> _
  Public NotInheritable Class CorrespondenceProcessAddFormSave
    Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.AddFormSave(Of CorrespondenceProcessAddFormData)

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Correspondence Process Add Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "Form for adding a new correspondence parameter set."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
        Return "Correspondence Process"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
      Get
        Return ""
      End Get
    End Property

  End Class

End Namespace

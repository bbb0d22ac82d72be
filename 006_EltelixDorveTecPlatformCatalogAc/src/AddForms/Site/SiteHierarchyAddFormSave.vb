' Defines the save activity for the site hierarchy add form over SiteHierarchyAddFormData. It
' overrides only the four catalog spec values, copied from the form and load classes, and leaves
' everything else to AddFormSave. No activity context or argument code appears here.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.Site
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.Site


   <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
   <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "SiteHierarchyAddForm (Save)")> _
   <Designer(GetType(AddFormSaveDesigner))> _
   Public NotInheritable Class SiteHierarchyAddFormSave
      Inherits Workflow.CatalogActivities.AddFormSave(Of SiteHierarchyAddFormData)

      Public Overrides ReadOnly Property CatalogSpecName() As String
         Get
            Return "Site Hierarchy Add Form"
         End Get
      End Property

      Public Overrides ReadOnly Property CatalogSpecDescription() As String
         Get
            Return "Adds a new site to the site hierarchy."
         End Get
      End Property

      Public Overrides ReadOnly Property CatalogSpecRecordType() As String
         Get
            Return "Site"
         End Get
      End Property

      ''' <summary>
      ''' Matches the "Site" context type of the form and load classes, since all three describe the
      ''' same form.
      ''' </summary>
      Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
         Get
            Return "Site"
         End Get
      End Property
   End Class

End Namespace

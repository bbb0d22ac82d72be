' Defines the load-only activity for the site hierarchy add form. It gets SiteHierarchyAddFormData
' through the web service provider for the given context record and has no input arguments. Its
' catalog spec values repeat those of SiteHierarchyAddForm and SiteHierarchyAddFormSave.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.Site
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.Site


   <Designer(GetType(AddFormLoadDesigner))> _
   <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "SiteHierarchyAddForm (Load)")> _
   <GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
   Public NotInheritable Class SiteHierarchyAddFormLoad
      Inherits Workflow.CatalogActivities.AddFormLoad(Of SiteHierarchyAddFormData)


      ''' <summary>
      ''' Makes the same call as SiteHierarchyAddForm. contextRecordId is forwarded as the Site
      ''' context record named below, and the activity context goes unused.
      ''' </summary>
      Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As SiteHierarchyAddFormData
         Return Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.Site.SiteHierarchyAddForm.LoadData(provider, contextRecordId)
      End Function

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
      ''' "Site" here matches the context type in the form and save classes for this form.
      ''' </summary>
      Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
         Get
            Return "Site"
         End Get
      End Property

   End Class

End Namespace

' Defines the load-only activity for the smart field add form, which creates a smart field
' instance. It gets SmartFieldAddFormData through the web service provider for the context record
' and has no input arguments. Types are written in full because the client namespace is not
' imported. Its catalog spec values repeat those of SmartFieldAddFormSave.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.SmartFieldInstance

   <Designer(GetType(AddFormLoadDesigner))> _
   <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "SmartFieldAddForm (Load)")> _
   <GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
   Public NotInheritable Class SmartFieldAddFormLoad
      Inherits Workflow.CatalogActivities.AddFormLoad(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.SmartFieldInstance.SmartFieldAddFormData)


      ''' <summary>
      ''' contextRecordId goes to LoadData unchanged, and the activity context is unused.
      ''' </summary>
      Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.SmartFieldInstance.SmartFieldAddFormData
         Return Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.SmartFieldInstance.SmartFieldAddForm.LoadData(provider, contextRecordId)
      End Function

      Public Overrides ReadOnly Property CatalogSpecName() As String
         Get
            Return "Smart Field Add Form"
         End Get
      End Property

      Public Overrides ReadOnly Property CatalogSpecDescription() As String
         Get
            Return "Data form for adding a new smart field instance."
         End Get
      End Property

      Public Overrides ReadOnly Property CatalogSpecRecordType() As String
         Get
            Return "Smart Field Instance"
         End Get
      End Property

      ''' <summary>
      ''' The context type is "Smart Field" while the record type above is "Smart Field Instance":
      ''' the new instance is added in the context of a smart field record.
      ''' </summary>
      Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
         Get
            Return "Smart Field"
         End Get
      End Property

   End Class


End Namespace

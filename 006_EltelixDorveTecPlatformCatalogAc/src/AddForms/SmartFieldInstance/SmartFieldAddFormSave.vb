' Defines the save activity for the smart field add form over SmartFieldAddFormData, named by its
' full namespace because that namespace is not imported. Only the four catalog spec values are
' overridden, matching SmartFieldAddFormLoad, and the save behaviour comes from AddFormSave.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.SmartFieldInstance

   <Designer(GetType(AddFormSaveDesigner))> _
   <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "SmartFieldAddForm (Save)")> _
   <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
   Public NotInheritable Class SmartFieldAddFormSave
      Inherits Workflow.CatalogActivities.AddFormSave(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.SmartFieldInstance.SmartFieldAddFormData)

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
      ''' Must stay equal to SmartFieldAddFormLoad's value. Record type and context type differ
      ''' because an instance is created under a smart field record.
      ''' </summary>
      Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
         Get
            Return "Smart Field"
         End Get
      End Property

   End Class


End Namespace

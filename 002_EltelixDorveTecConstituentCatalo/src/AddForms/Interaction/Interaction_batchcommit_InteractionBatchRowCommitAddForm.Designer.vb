Option Strict On
Option Explicit On

Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Interaction

Namespace AddForms.Interaction

	
	<System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormSaveDesigner)), _
	 System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
	 Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "InteractionBatchRowCommitAddForm (Save)")> _
	Public NotInheritable Class InteractionBatchRowCommitAddFormSave
		Inherits Eltelix.DorveTec.Workflow.CatalogActivities.AddFormSave(Of InteractionBatchRowCommitAddFormData)

		Public Overrides ReadOnly Property CatalogSpecName As String 
			Get
				Return "Interaction Batch Row Commit Add Form"
			End Get
		End Property 
		
		Public Overrides ReadOnly Property CatalogSpecDescription As String 
			Get
				Return "Adds a interaction record to the system from a given batch."
			End Get
		End Property 
		
		Public Overrides ReadOnly Property CatalogSpecRecordType As String 
			Get
				Return "Interaction"
			End Get
		End Property 
		
		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String 
			Get
				Return ""
			End Get
		End Property 

	End Class
	
	<System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormLoadDesigner)), _
     Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "InteractionBatchRowCommitAddForm (Load)"), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
	Public NotInheritable Class InteractionBatchRowCommitAddFormLoad
		Inherits Eltelix.DorveTec.Workflow.CatalogActivities.AddFormLoad(Of InteractionBatchRowCommitAddFormData)

		Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As InteractionBatchRowCommitAddFormData
			Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Interaction.InteractionBatchRowCommitAddForm.LoadData(provider)
		End Function
		
		
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Interaction Batch Row Commit Add Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Adds a interaction record to the system from a given batch."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Interaction"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return ""
			End Get
		End Property

	End Class
	
End Namespace

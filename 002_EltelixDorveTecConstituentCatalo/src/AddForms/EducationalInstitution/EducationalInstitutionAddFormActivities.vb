' Splits the educational institution add form into two workflow activities: one loads
' EducationalInstitutionAddFormData through the web API client, and the other saves it. Both carry
' the same catalog description. Neither declares input arguments or assignment logic; the loading
' and saving behaviour comes from the AddFormLoad and AddFormSave base classes.
Imports System.Activities

Namespace AddForms.EducationalInstitution

	''' <summary>
	''' The load half of the form. The AddFormLoadDesigner and the "(Load)" toolbox label set it
	''' apart from the Save activity below.
	''' </summary>
	<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0"), _
	 System.ComponentModel.Designer(GetType(Workflow.CatalogActivities.AddFormLoadDesigner)), _
	 Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "EducationalInstitutionAddForm (Load)")> _
	Public NotInheritable Class EducationalInstitutionAddFormLoad
		Inherits Workflow.CatalogActivities.AddFormLoad(Of WebApiClient.AddForms.EducationalInstitution.EducationalInstitutionAddFormData)

		''' <summary>
		''' Only the provider is passed to LoadData; contextRecordId is received but not forwarded,
		''' so the result does not depend on any context record.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As WebAPI.DorveTecWebServiceProvider, contextRecordId As String) As WebApiClient.AddForms.EducationalInstitution.EducationalInstitutionAddFormData
			Return WebApiClient.AddForms.EducationalInstitution.EducationalInstitutionAddForm.LoadData(provider)
		End Function

		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Educational Institution Add Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "This dataform template is used to add an educational institution."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Educational Institution"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return ""
			End Get
		End Property
	End Class

	''' <summary>
	''' The save half of the form. It overrides only the catalog properties, and their strings match
	''' those of EducationalInstitutionAddFormLoad exactly. Keep the two sets equal so that both
	''' activities describe the same form.
	''' </summary>
	<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
	System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormSaveDesigner)), _
	Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "EducationalInstitutionAddForm (Save)")> _
	Public NotInheritable Class EducationalInstitutionAddFormSave
		Inherits Eltelix.DorveTec.Workflow.CatalogActivities.AddFormSave(Of WebApiClient.AddForms.EducationalInstitution.EducationalInstitutionAddFormData)

		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Educational Institution Add Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "This dataform template is used to add an educational institution."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Educational Institution"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return ""
			End Get
		End Property
	End Class

End Namespace

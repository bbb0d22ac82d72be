' Workflow activity that only loads the response category add form data and carries none of the
' per-field arguments of the full add form activity. Its load override makes the same web API
' client call with the provider alone. Its catalog strings match the full activity's, so both
' describe the same catalog form.
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ResponseCategory
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Server
Imports Eltelix.DorveTec.WebAPI
Imports System.Activities

Namespace AddForms.ResponseCategory

	<Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "ResponseCategoryAddForm (Load)")> <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> <System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormLoadDesigner))> Public NotInheritable Class ResponseCategoryAddFormLoad
		Inherits Eltelix.DorveTec.Workflow.CatalogActivities.AddFormLoad(Of ResponseCategoryAddFormData)

		Protected Overrides Function ExecuteDataFormLoad(ByVal context as System.Activities.CodeActivityContext, ByVal provider as DorveTecWebServiceProvider, ByVal contextRecordId as String) as ResponseCategoryAddFormData
			' Global is required because this namespace also holds a ResponseCategoryAddForm
			' activity, and the bare name would resolve to it instead of the client class. The
			' context record ID is ignored here.
			Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ResponseCategory.ResponseCategoryAddForm.LoadData(provider)
		End Function

		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Response Category Add Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "This form is used to add response categories."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Response Category"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return ""
			End Get
		End Property
	End Class
End Namespace

' Load-step workflow activity for the constituent attribute add form. It fetches the form's
' initial data from the web API client and describes the form through four fixed catalog strings.
' Assigning values and saving live in the separate AssignValues and Save activities.
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentAttribute
Imports Eltelix.DorveTec.WebAPI
Imports System.ComponentModel

Namespace AddForms.ConstituentAttribute

	<GeneratedCode("BBMetalWeb", "2010.4.02.0"), Designer(GetType(AddFormLoadDesigner)), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "ConstituentAttributeAddForm (Load)")> _
	Public NotInheritable Class ConstituentAttributeAddFormLoad
		Inherits AddFormLoad(Of ConstituentAttributeAddFormData)


		Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As ConstituentAttributeAddFormData
			' The Global prefix makes the name resolve from the root namespace. That way it
			' reaches the client's ConstituentAttributeAddForm rather than a type under this
			' project's AddForms.ConstituentAttribute namespace.
			Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentAttribute.ConstituentAttributeAddForm.LoadData(provider, contextRecordId)
		End Function

		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Constituent Attribute Add Form"
			End Get
		End Property
	
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Adds an attribute to a constituent record."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Constituent Attribute"
			End Get
		End Property
	
		Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
			Get
				Return "Constituent"
			End Get
		End Property
	End Class
End Namespace

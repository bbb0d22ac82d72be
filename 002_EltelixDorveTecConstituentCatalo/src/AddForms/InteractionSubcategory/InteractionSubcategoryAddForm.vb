' Provides the save and load workflow activities for the interaction subcategory add form, both
' typed to InteractionSubcategoryAddFormData. The load activity fetches initial form data for a
' context record through the web API client's LoadData. The save activity supplies only catalog
' metadata and leaves the save itself to AddFormSave. Both report identical catalog name,
' description and record types.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.InteractionSubcategory

Namespace AddForms.InteractionSubcategory
''' <summary>
''' Save activity with no override besides the catalog properties, so its behaviour is whatever
''' AddFormSave defines for this form data type.
''' </summary>
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "InteractionSubcategoryAddForm (Save)")> _
<DesignerAttribute(GetType(AddFormSaveDesigner))> _
Public NotInheritable Class InteractionSubcategoryAddFormSave
	Inherits AddFormSave(Of InteractionSubcategoryAddFormData)

	Public Overrides ReadOnly Property CatalogSpecName() As String
		Get
			Return "Interaction Subcategory Add Form"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecDescription() As String
		Get
			Return "This form is used to add interaction subcategory."
		End Get
	End Property


	Public Overrides ReadOnly Property CatalogSpecRecordType() As String
		Get
			Return "Interaction subcategory"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
		Get
			' The form is opened in the context of an interaction category record.
			Return "Interaction Category"
		End Get
	End Property

End Class

End Namespace

Namespace AddForms.InteractionSubcategory
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "InteractionSubcategoryAddForm (Load)")> _
<DesignerAttribute(GetType(AddFormLoadDesigner))> _
<GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
Public NotInheritable Class InteractionSubcategoryAddFormLoad
	Inherits AddFormLoad(Of InteractionSubcategoryAddFormData)

	''' <summary>
	''' Returns the form data that LoadData produces for contextRecordId via the provider. The
	''' Global-qualified name reaches the web API client class rather than any same-named type in
	''' this namespace.
	''' </summary>
	Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As InteractionSubcategoryAddFormData

		Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.InteractionSubcategory.InteractionSubcategoryAddForm.LoadData(provider, contextRecordId)

	End Function

	''' <summary>
	''' These strings match those of the save activity above, so both activities describe one
	''' catalog spec.
	''' </summary>
	Public Overrides ReadOnly Property CatalogSpecName() As String
		Get
			Return "Interaction Subcategory Add Form"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecDescription() As String
		Get
			Return "This form is used to add interaction subcategory."
		End Get
	End Property


	Public Overrides ReadOnly Property CatalogSpecRecordType() As String
		Get
			Return "Interaction subcategory"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
		Get
			Return "Interaction Category"
		End Get
	End Property
End Class

End Namespace

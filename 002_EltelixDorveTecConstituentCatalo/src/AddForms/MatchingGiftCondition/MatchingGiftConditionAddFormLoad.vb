Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient
Imports Eltelix.DorveTec.Server
Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.MatchingGiftCondition
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities


Namespace AddForms.MatchingGiftCondition
	''' <summary>
	''' Initializes variables from an instance of the matching gift condition data form.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0"), _
		ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
		"Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "MatchingGiftConditionAddForm (Load)"), _
		Designer(GetType(AddFormLoadDesigner))> _
	Public NotInheritable Class MatchingGiftConditionAddFormLoad
		Inherits AddFormLoad(Of MatchingGiftConditionAddFormData)


		''' <summary>
		''' Loads the add form data for the Constituent given by contextRecordId. The web API
		''' client's LoadData does the work.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As MatchingGiftConditionAddFormData
			Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.MatchingGiftCondition.MatchingGiftConditionAddForm.LoadData(provider, contextRecordId)
		End Function

		''' <summary>
		''' Returns the name of the spec.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				' Keep this identical to the Save and AddForm activities for this form. Add Form 2
				' uses a different name but shares the description.
				Return "Matching Gift Condition Add Form"
			End Get
		End Property

		''' <summary>
		'''  Returns the description of this spec.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "This dataform template is used to add matching gift conditions."
			End Get
		End Property

		''' <summary>
		''' Returns the record type that this spec references.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Matching Gift Condition"
			End Get
		End Property


		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				' The context record is a Constituent, while the record being added is a Matching
				' Gift Condition.
				Return "Constituent"
			End Get
		End Property

	End Class
End Namespace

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
		"Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "MatchingGiftConditionAddForm2 (Load)"), _
		Designer(GetType(AddFormLoadDesigner))> _
	Public NotInheritable Class MatchingGiftConditionAddForm2Load
		Inherits AddFormLoad(Of MatchingGiftConditionAddForm2Data)


		''' <summary>
		''' Calls MatchingGiftConditionAddForm2.LoadData rather than the first form's version. The
		''' MatchingGiftConditionAddForm2Data it returns does not fit the first form's Save step.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As MatchingGiftConditionAddForm2Data
			Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.MatchingGiftCondition.MatchingGiftConditionAddForm2.LoadData(provider, contextRecordId)
		End Function

		''' <summary>
		''' Returns the name of the spec.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				' Must stay equal to the name in MatchingGiftConditionAddForm2Save.
				Return "Matching Gift Condition Add Form 2"
			End Get
		End Property

		''' <summary>
		'''  Returns the description of this spec.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				' This is the same description as the first form, so only the name tells the two
				' forms apart.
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
				' The context record is a Constituent, as it is for the first matching gift
				' condition form.
				Return "Constituent"
			End Get
		End Property

	End Class
End Namespace

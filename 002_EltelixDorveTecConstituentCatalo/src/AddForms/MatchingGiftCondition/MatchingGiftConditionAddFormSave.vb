' Save activity for MatchingGiftConditionAddFormData. The save behaviour is inherited from
' AddFormSave, and this class only names the catalog spec, its description, the Matching Gift
' Condition record type and the Constituent context. These strings equal those returned by
' MatchingGiftConditionAddForm, so the add and save steps report the same spec.
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.MatchingGiftCondition
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.MatchingGiftCondition
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
		ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
			"Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "MatchingGiftConditionAddForm (Save)"), _
		Designer(GetType(AddFormSaveDesigner))>
	Public NotInheritable Class MatchingGiftConditionAddFormSave
		Inherits AddFormSave(Of MatchingGiftConditionAddFormData)

		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Matching Gift Condition Add Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "This dataform template is used to add matching gift conditions."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Matching Gift Condition"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return "Constituent"
			End Get
		End Property

	End Class
End Namespace

' Save activity for the second matching gift condition add form, typed on
' MatchingGiftConditionAddForm2Data. The saving itself comes from the AddFormSave base, and this
' class only supplies catalog metadata. Its description, record type and context record type equal
' those of the first form; only the spec name differs, ending in "2".
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.MatchingGiftCondition
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.MatchingGiftCondition
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
		ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
			"Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "MatchingGiftConditionAddForm2 (Save)"), _
		Designer(GetType(AddFormSaveDesigner))>
	Public NotInheritable Class MatchingGiftConditionAddForm2Save
		Inherits AddFormSave(Of MatchingGiftConditionAddForm2Data)

		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Matching Gift Condition Add Form 2"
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

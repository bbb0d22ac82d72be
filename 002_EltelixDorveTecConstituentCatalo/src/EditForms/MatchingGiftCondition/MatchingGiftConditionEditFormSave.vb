' Save step for MatchingGiftConditionEditFormData. The saving itself is inherited from
' EditFormSave; this class supplies only its toolbox icon and label, its designer and the catalog
' text.
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.MatchingGiftCondition
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Activities
Imports System.Activities.Validation
Imports System.ComponentModel

Namespace EditForms.MatchingGiftCondition

	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	<Designer(GetType(EditFormSaveDesigner))> _
	<ActivityToolboxInfoAttribute(
		GetType(ActivityToolboxInfoAttribute), 
		"Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png",
		"MatchingGiftConditionEditForm (Save)")>
	Public NotInheritable Class MatchingGiftConditionEditFormSave
	    Inherits EditFormSave(Of MatchingGiftConditionEditFormData)

		''' <summary>
		''' Keep these three strings equal to those in MatchingGiftConditionEditFormLoad and
		''' MatchingGiftConditionEditForm, which describe the same spec.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Matching Gift Condition Edit Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As System.String
			Get
				Return "This dataform template is used to edit matching gift conditions."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Matching Gift Condition"
			End Get
		End Property
	End Class
End Namespace

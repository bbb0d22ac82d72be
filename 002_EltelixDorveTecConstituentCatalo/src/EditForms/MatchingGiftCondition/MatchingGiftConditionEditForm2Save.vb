' Save step for MatchingGiftConditionEditForm2Data. All saving behaviour comes from the
' EditFormSave base class; this type adds only its toolbox entry, its designer and its catalog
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
		"MatchingGiftConditionEditForm2 (Save)")>
	Public NotInheritable Class MatchingGiftConditionEditForm2Save
	    Inherits EditFormSave(Of MatchingGiftConditionEditForm2Data)

		''' <summary>
		''' Keep these values in step with MatchingGiftConditionEditForm2Load, which returns the
		''' same name, description and record type for this spec.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Matching Gift Condition Edit Form 2"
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

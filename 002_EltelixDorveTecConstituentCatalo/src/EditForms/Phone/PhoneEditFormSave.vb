' Workflow activity for the save step of the phone edit form. It supplies only catalog text, and
' the EditFormSave base over PhoneEditFormData does the saving.
Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Phone
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.Phone

	<System.ComponentModel.Designer(GetType(EditFormSaveDesigner))> _
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "PhoneEditForm (Save)")> _
	Public NotInheritable Class PhoneEditFormSave
		Inherits EditFormSave(Of PhoneEditFormData)

		''' <summary>
		''' Uses the same spec name as the Load and full edit activities for this form.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Phone Edit Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "This dataform template is used to edit phone records."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Phone"
			End Get
		End Property
	End Class

End Namespace

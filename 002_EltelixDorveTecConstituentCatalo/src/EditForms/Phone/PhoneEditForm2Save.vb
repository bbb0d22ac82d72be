' Workflow activity for the save step of the second phone edit form. It adds nothing but catalog
' text, so all saving behaviour comes from the EditFormSave base over PhoneEditForm2Data.
Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Phone
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.Phone

	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	<System.ComponentModel.Designer(GetType(EditFormSaveDesigner))> _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "PhoneEditForm2 (Save)")> _
	Public NotInheritable Class PhoneEditForm2Save
		Inherits EditFormSave(Of PhoneEditForm2Data)

		''' <summary>
		''' Keeps the spec name identical to the Load and full edit activities for this form.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Phone Edit Form 2"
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

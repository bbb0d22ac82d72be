' Declares the save activity for the constituent interaction attachment edit form. All saving
' behavior comes from the EditFormSave base for ConstituentInteractionAttachmentEditFormData, and
' this class adds only the catalog-spec strings that identify the form.
Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentInteractionAttachment
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.ConstituentInteractionAttachment

	''' <summary>
	''' Sealed, and overrides nothing but the three catalog-spec properties below.
	''' </summary>
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentInteractionAttachmentEditForm (Save)")> _
	<System.ComponentModel.Designer(GetType(EditFormSaveDesigner))>
	<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentInteractionAttachmentEditFormSave
		Inherits EditFormSave(Of ConstituentInteractionAttachmentEditFormData)

		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Constituent Interaction Attachment Edit Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "This form is for editing a given constituent interaction attachment."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Constituent Interaction Attachment"
			End Get
		End Property

	End Class

End Namespace

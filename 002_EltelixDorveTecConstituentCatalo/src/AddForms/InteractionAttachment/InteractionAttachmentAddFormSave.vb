' Workflow activity for the save step of the interaction attachment add form. It defines only the
' four catalog specification strings, which are identical to the Load and full add form
' activities. It has no load or value assignment of its own, so all of its other behaviour comes
' from AddFormSave.
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.InteractionAttachment
Imports Eltelix.DorveTec.WebApi
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.ComponentModel

Imports System.CodeDom.Compiler

Namespace AddForms.InteractionAttachment

	''' <summary>
	'''  This dataform template is used to add an interaction attachment.
	''' </summary>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "InteractionAttachmentAddForm (Save)")> _
	<Designer(GetType(AddFormSaveDesigner))> _
	Public NotInheritable Class InteractionAttachmentAddFormSave
		Inherits AddFormSave(Of InteractionAttachmentAddFormData)


#Region "Catalog Specifications"

		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Interaction Attachment Add Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "This dataform template is used to add an interaction attachment."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Interaction Attachment"
			End Get
		End Property

		''' <summary>
		''' Returns Interaction, the same context record type that the Load activity uses for this
		''' form.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return "Interaction"
			End Get
		End Property

#End Region

	End Class

End Namespace

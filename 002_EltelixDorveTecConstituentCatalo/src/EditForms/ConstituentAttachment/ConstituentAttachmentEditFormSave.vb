' Workflow activity that saves constituent attachment form data; it overrides only the catalog
' descriptors, so all save behavior comes from its generic base class with this form data type.
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentAttachment

Namespace EditForms.ConstituentAttachment

	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	<System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSaveDesigner))> _
	<Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentAttachmentEditForm (Save)")> _
	Public NotInheritable Class ConstituentAttachmentEditFormSave
		Inherits Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSave(Of ConstituentAttachmentEditFormData)

		''' <summary>
		''' Kept identical to the strings in the load and edit form activities so the save step is
		''' listed against the same form.
		''' </summary>
		Public Overrides Readonly Property CatalogSpecName As String
			Get
				Return "Constituent Attachment Edit Form"
			End Get

		End Property

		Public Overrides Readonly Property CatalogSpecDescription As String
			Get
				Return "This form is for editing a given constituent attachment."
			End Get

		End Property

		Public Overrides Readonly Property CatalogSpecRecordType As String
			Get
				Return "Constituent Attachment"
			End Get

		End Property

	End Class

End Namespace

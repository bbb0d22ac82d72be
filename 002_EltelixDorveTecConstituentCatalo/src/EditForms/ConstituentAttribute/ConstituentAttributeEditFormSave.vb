' Workflow activity that saves constituent attribute form data; it overrides only the catalog
' descriptors, so all save behavior comes from its generic base class with this form data type.
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentAttribute


Namespace EditForms.ConstituentAttribute

	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	<System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSaveDesigner))> _
	<Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentAttributeEditForm (Save)")> _
	Public NotInheritable Class ConstituentAttributeEditFormSave
		Inherits Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSave(Of ConstituentAttributeEditFormData)

		''' <summary>
		''' Kept identical to the strings in the attribute load activity so the save step is listed
		''' against the same form.
		''' </summary>
		Public Overrides Readonly Property CatalogSpecName As String
			Get
				Return "Constituent Attribute Edit Form"
			End Get

		End Property

		Public Overrides Readonly Property CatalogSpecDescription As String
			Get
				Return "Edits an attribute on a constituent record."
			End Get

		End Property

		Public Overrides Readonly Property CatalogSpecRecordType As String
			Get
				Return "Constituent Attribute"
			End Get

		End Property

	End Class

End Namespace

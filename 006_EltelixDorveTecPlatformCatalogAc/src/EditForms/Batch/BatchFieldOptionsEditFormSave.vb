' Declares the save step for the batch field options form. All saving comes from EditFormSave(Of
' BatchFieldOptionsEditFormData), and this class adds only designer and toolbox attributes plus
' fixed catalog metadata.
Namespace EditForms.Batch

	<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
		Global.System.ComponentModel.DesignerAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSaveDesigner)), _
		Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), _
		"Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BatchFieldOptionsEditForm (Save)")> _
	Public NotInheritable Class BatchFieldOptionsEditFormSave
		Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSave(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Batch.BatchFieldOptionsEditFormData)
		''' <summary>
		''' Matches the strings in the Load and edit form activities. Changing them here alone would
		''' make the three activities describe the form differently.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Batch Field Options Edit Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Edits the fields and defaults for a batch."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Batch"
			End Get
		End Property

	End Class

End Namespace

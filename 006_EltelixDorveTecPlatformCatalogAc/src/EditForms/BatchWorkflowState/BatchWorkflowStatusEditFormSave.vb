' Declares the save activity for the batch workflow status edit form data type and overrides only
' its three catalog spec strings.
#Region " Imports "
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchWorkflowState
#End Region

Namespace EditForms.BatchWorkflowState
	''' <summary>
	''' The class lives in the BatchWorkflowState namespace and uses the same save designer and icon
	''' as the form 2 and form 3 save activities.
	''' </summary>
	<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
	 Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute( _
		GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), _
		"Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", _
		"BatchWorkflowStatusEditForm (Save)"), _
	 System.ComponentModel.Designer(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSaveDesigner))> _
	Public NotInheritable Class BatchWorkflowStatusEditFormSave
		Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSave(Of BatchWorkflowStatusEditFormData)

		''' <summary>
		''' Unique name for catalog spec.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Batch Workflow Status Edit Form"
			End Get
		End Property

		''' <summary>
		''' Unique description for catalog spec.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Edit dataform template for editing a batch workflow status."
			End Get
		End Property

		''' <summary>
		''' Record type for the given spec.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				' The record type keeps the word State even though the spec name and description
				' say status, so it matches the record type of the form 2 and form 3 activities.
				Return "Batch Workflow State"
			End Get
		End Property

	End Class
End Namespace

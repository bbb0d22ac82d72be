' Declares the save step for the batch properties form. Saving comes entirely from EditFormSave(Of
' BatchPropertiesEditDataFormData), and this class adds only toolbox and designer attributes plus
' catalog metadata.
Imports System

Namespace EditForms.Batch
	
	''' <summary>
	''' This activity saves the data form.
	''' </summary>
	<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
		Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), _
		"Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BatchPropertiesEditDataForm (Save)"), _
		Global.System.ComponentModel.DesignerAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSaveDesigner))> _
	Public NotInheritable Class BatchPropertiesEditDataFormSave
		Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSave(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Batch.BatchPropertiesEditDataFormData)
		''' <summary>
		''' Same name, description and record type as the Load activity, so both present as one
		''' catalog form. Change the strings in both classes together.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Batch Properties Edit Data Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Edits the properties for a batch."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Batch"
			End Get
		End Property
	End Class

End Namespace

' Save activity for the business process job edit form, adding only toolbox and designer
' attributes and catalog name, description and record type on top of EditFormSave for the job form
' data.
Imports System
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BusinessProcessJob
Imports System.CodeDom.Compiler

Namespace EditForms.BusinessProcessJob

	''' <summary>
	''' Shares the save designer and toolbox icon of the export-format save activity but has its own
	''' toolbox label and record type.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
	 ComponentModel.Designer(GetType(EditFormSaveDesigner)),  _
	 ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BusinessProcessJobEditForm (Save)")>  _
	Public NotInheritable Class BusinessProcessJobEditFormSave
		Inherits EditFormSave(Of BusinessProcessJobEditFormData)
	
		Public Overrides ReadOnly Property CatalogSpecName() As System.String
			Get
				Return "Business Process Job Edit Form"
			End Get
		End Property
	
		Public Overrides ReadOnly Property CatalogSpecDescription() As System.String
			Get
				Return "Edits a job schedule for a business process."
			End Get
		End Property
	
		Public Overrides ReadOnly Property CatalogSpecRecordType() As System.String
			Get
				Return "Business Process Job"
			End Get
		End Property
	End Class
End Namespace

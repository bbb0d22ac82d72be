' Workflow save activity for the same import process add form that the Load activity fills, typed
' on the same form data class. The save work is left to the AddFormSave base, and this class only
' supplies attributes and catalog text. Its four catalog strings repeat the Load activity's word
' for word.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.ImportProcess
Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.ImportProcess

	''' <summary>
	''' The designer attribute picks the add-form save designer, and the toolbox attribute supplies
	''' the icon resource and the label shown for this activity.
	''' </summary>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	 _
	<System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormSaveDesigner))> _
	 _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ImportProcessFromBatchTemplateAddForm (Save)")> _
	Public NotInheritable Class [ImportProcessFromBatchTemplateAddFormSave]

		Inherits AddFormSave(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.ImportProcess.ImportProcessFromBatchTemplateAddFormData)

		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Import Process From Batch Template Add Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Adds an import business process to the database."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Import Process"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return "Batch Instance"
			End Get
		End Property

	End Class

End Namespace

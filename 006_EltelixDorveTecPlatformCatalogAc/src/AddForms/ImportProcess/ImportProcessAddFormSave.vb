' Saves ImportProcessAddFormData and contributes only catalog strings, leaving the save itself to
' the AddFormSave base class. The four strings are identical to those in ImportProcessAddFormLoad,
' so both activities present the same form.
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.ImportProcess
	<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ImportProcessAddForm (Save)"), Designer(GetType(AddFormSaveDesigner))> _
	Public NotInheritable Class ImportProcessAddFormSave
			Inherits AddFormSave(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.ImportProcess.ImportProcessAddFormData)
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Import Process Add Form"
			End Get
		End Property
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Adds an import business process to the database."
			End Get
		End Property
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Import Process"
			End Get
		End Property
		''' <summary>
		''' Kept identical to the loader's value, since that loader's LoadData call takes no context
		''' record id.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
			Get
				Return ""
			End Get
		End Property
		Public Sub New()
			MyBase.New()
		End Sub
	End Class
End Namespace

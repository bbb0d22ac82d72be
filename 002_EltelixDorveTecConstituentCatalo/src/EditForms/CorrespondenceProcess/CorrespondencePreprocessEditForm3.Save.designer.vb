Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.CorrespondenceProcess

Namespace EditForms.CorrespondenceProcess
	''' <summary>
	''' This form is for editing a correspondence process parameter set immediately before the process is started.
	''' </summary>
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "CorrespondencePreprocessEditForm3 (Save)")>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")>
	<Designer(GetType(EditFormSaveDesigner))>
	Public NotInheritable Class CorrespondencePreprocessEditForm3Save
		Inherits EditFormSave(Of CorrespondencePreprocessEditForm3Data)

		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Correspondence Preprocess Edit Form 3"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "This form is for editing a correspondence process parameter set immediately before the process is started."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Correspondence Process"
			End Get
		End Property
	End Class
End Namespace

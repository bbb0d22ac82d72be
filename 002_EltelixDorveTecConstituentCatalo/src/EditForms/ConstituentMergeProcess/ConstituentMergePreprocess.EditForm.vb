#Region "Usings"

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentMergeProcess
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec
Imports System.CodeDom.Compiler
Imports System.Activities

#End Region

Namespace EditForms.ConstituentMergeProcess

	''' <summary>
	''' A specification for a <see cref="Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentMergeProcess.ConstituentMergePreprocessEditForm">ConstituentMergePreprocessEditForm</see>
	''' activity that inherits from <see cref="EditFormSave">EditFormSave</see>.
	''' </summary><remarks>
	'''This form is used to edit a constituent merge process parameter set immediately before the process is started.
	'''</remarks>
	'''

	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	<Designer(GetType(EditFormSaveDesigner))> _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentMergePreprocessEditForm (Save)")> _
	Public NotInheritable Class ConstituentMergePreprocessEditFormSave
		Inherits EditFormSave(Of ConstituentMergePreprocessEditFormData)

		#Region "CatalogSpec"

		''' <summary>
		''' This file holds only a Save activity. It declares no arguments or overrides beyond this
		''' catalog text, so all of its save behavior comes from EditFormSave. The record type is
		''' Constituent Merge Process, the same as the Load activity for this form.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Constituent Merge Preprocess Edit Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "This form is used to edit a constituent merge process parameter set immediately before the process is started."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Constituent Merge Process"
			End Get
		End Property

		#End Region

	End Class

End Namespace

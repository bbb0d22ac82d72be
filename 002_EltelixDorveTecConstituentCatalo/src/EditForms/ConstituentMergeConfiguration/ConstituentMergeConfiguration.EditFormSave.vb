' A workflow activity for saving constituent merge configuration edit form data. The class
' overrides nothing but catalog metadata, so all saving behaviour comes from EditFormSave. Its
' name, description and record type text match the load and full edit form activities.
#Region "Usings"

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentMergeConfiguration
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.ComponentModel
Imports System.CodeDom.Compiler

#End Region

Namespace EditForms.ConstituentMergeConfiguration

	''' <summary>
	''' A specification for a <see cref="Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentMergeConfiguration.ConstituentMergeConfigurationEditForm">ConstituentMergeConfigurationEditForm</see>
	''' activity that inherits from <see cref="EditFormSave">EditFormSave</see>.
	''' </summary><remarks>
	'''This form is used to edit an existing configuration for the constituent merge process.
	'''</remarks>
	'''

	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	<Designer(GetType(EditFormSaveDesigner))> _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentMergeConfigurationEditForm (Save)")> _
	Public NotInheritable Class ConstituentMergeConfigurationEditFormSave
		Inherits EditFormSave(Of ConstituentMergeConfigurationEditFormData)

		#Region "CatalogSpec"

		''' <summary>
		''' These are fixed strings handed to the base class. The description below has no trailing
		''' period. That matches the load and edit form variants but not this class's remarks text.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Constituent Merge Configuration Edit Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "This form is used to edit an existing configuration for the constituent merge process"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Constituent Merge Configuration"
			End Get
		End Property

		#End Region

	End Class

End Namespace

' A workflow activity that only loads the constituent merge configuration edit form data for one
' record. It hands the fetch to the web API client's LoadData along with the provider and record
' ID given to ExecuteDataFormLoad. It declares no input arguments of its own. Its CatalogSpec
' properties return the same name, description and record type text as the full edit form and save
' activities.
#Region "Usings"

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentMergeConfiguration
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec
Imports System.CodeDom.Compiler
Imports System.Activities

#End Region

Namespace EditForms.ConstituentMergeConfiguration

	''' <summary>
	''' A specification for a <see cref="Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentMergeConfiguration.ConstituentMergeConfigurationEditForm">ConstituentMergeConfigurationEditForm</see>
	''' activity that inherits from <see cref="EditFormLoad">EditFormLoad</see>.
	''' </summary><remarks>
	'''This form is used to edit an existing configuration for the constituent merge process
	'''</remarks>
	'''

	<GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
	<Designer(GetType(EditFormLoadDesigner))> _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "ConstituentMergeConfigurationEditForm (Load)")> _
	Public NotInheritable Class ConstituentMergeConfigurationEditFormLoad
		Inherits EditFormLoad(Of ConstituentMergeConfigurationEditFormData)

		#Region "Loads data via web services."

		''' <summary>
		''' Override default behavior to provide data form load functionality.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As ConstituentMergeConfigurationEditFormData
			' Global anchors the type name at the root namespace, so it resolves to the web API
			' client class. The result is returned as the loaded form data without any changes.
			Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentMergeConfiguration.ConstituentMergeConfigurationEditForm.LoadData(provider, recordId)
		End Function


		#End Region

		#Region "CatalogSpec"

		''' <summary>
		''' These three strings match those of the edit form and save activities for this
		''' configuration form. Changing them only here makes the catalog entries for the same form
		''' disagree.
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

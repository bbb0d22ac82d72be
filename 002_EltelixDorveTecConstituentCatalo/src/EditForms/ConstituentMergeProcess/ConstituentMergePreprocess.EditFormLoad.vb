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
	''' activity that inherits from <see cref="EditFormLoad">EditFormLoad</see>.
	''' </summary><remarks>
	'''This form is used to edit a constituent merge process parameter set immediately before the process is started.
	'''</remarks>
	'''

	<GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
	<Designer(GetType(EditFormLoadDesigner))> _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "ConstituentMergePreprocessEditForm (Load)")> _
	Public NotInheritable Class ConstituentMergePreprocessEditFormLoad
		Inherits EditFormLoad(Of ConstituentMergePreprocessEditFormData)

		#Region "Loads data via web services."

		''' <summary>
		''' Override default behavior to provide data form load functionality.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As ConstituentMergePreprocessEditFormData
			' The full Global path names the web API client type directly, whatever types of the
			' same name exist in this namespace. recordId is passed through unchanged as a String.
			Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentMergeProcess.ConstituentMergePreprocessEditForm.LoadData(provider, recordId)
		End Function


		#End Region

		#Region "CatalogSpec"

		''' <summary>
		''' The catalog name, description and record type match the Save activity for this form.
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

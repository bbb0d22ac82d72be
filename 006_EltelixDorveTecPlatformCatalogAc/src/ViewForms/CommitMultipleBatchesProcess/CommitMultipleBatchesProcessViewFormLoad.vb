' Loads summary data for a commit multiple batches process as a workflow activity step. The
' ViewFormLoad(Of CommitMultipleBatchesProcessViewFormData) base runs the activity and calls
' ExecuteDataFormLoad. That method forwards the provider and record ID to
' CommitMultipleBatchesProcessViewForm.LoadData and returns what comes back. The catalog name,
' description and record type are constants.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.ViewForms.CommitMultipleBatchesProcess
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace ViewForms.CommitMultipleBatchesProcess
	<GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "CommitMultipleBatchesProcessViewForm (Load)")> _
	<Designer(GetType(ViewFormLoadDesigner))> _
	Public NotInheritable Class CommitMultipleBatchesProcessViewFormLoad
		Inherits ViewFormLoad(Of CommitMultipleBatchesProcessViewFormData)

		''' <summary>
		''' Performs no checks on recordId, so null or empty values reach LoadData unchanged.
		''' Nothing is caught here, so any failure there propagates.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As CommitMultipleBatchesProcessViewFormData
			Dim result As CommitMultipleBatchesProcessViewFormData
			result = CommitMultipleBatchesProcessViewForm.LoadData(provider, recordId)
			Return result
		End Function

		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Commit Multiple Batches Process View Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Displays summary information for a commit multiple batches process."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				' The record type repeats the process name and is returned the same on each read.
				Return "Commit Multiple Batches Process"
			End Get
		End Property
	End Class
End Namespace

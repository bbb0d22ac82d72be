' Retrieves code table page expression data in a workflow. The ViewFormLoad(Of
' CodeTablePageExpressionViewFormData) base drives execution and calls ExecuteDataFormLoad. That
' method delegates the whole load to CodeTablePageExpressionViewForm.LoadData. The catalog
' properties return fixed text and keep no state.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.ViewForms.CodeTable
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace ViewForms.CodeTable
	<GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
	<Designer(GetType(ViewFormLoadDesigner))> _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "CodeTablePageExpressionViewForm (Load)")> _
	Public NotInheritable Class CodeTablePageExpressionViewFormLoad
		Inherits ViewFormLoad(Of CodeTablePageExpressionViewFormData)

		''' <summary>
		''' The result is LoadData's return value, unchanged. No exception handling takes place
		''' here, so a failed load ends this step with that exception.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As CodeTablePageExpressionViewFormData
			Dim result As CodeTablePageExpressionViewFormData
			result = CodeTablePageExpressionViewForm.LoadData(provider, recordId)
			Return result
		End Function

		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Code Table Page Expression View Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Provides data for use by the Code Table Definition Page."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				' Constant record type, identical to the other code table view form loaders.
				Return "Code Table"
			End Get
		End Property
	End Class
End Namespace

' Loads page expression data for the code table entry list page as a workflow activity. The
' generic ViewFormLoad base calls ExecuteDataFormLoad with a provider and record ID. These go to
' CodeTableEntryListPageExpressionViewForm.LoadData, and its result comes back untouched. Name,
' description and record type are constant strings describing the spec.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.ViewForms.CodeTable
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace ViewForms.CodeTable
	<GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
	<Designer(GetType(ViewFormLoadDesigner))> _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "CodeTableEntryListPageExpressionViewForm (Load)")> _
	Public NotInheritable Class CodeTableEntryListPageExpressionViewFormLoad
		Inherits ViewFormLoad(Of CodeTableEntryListPageExpressionViewFormData)

		''' <summary>
		''' No validation occurs before the call. An empty or null recordId is forwarded as is, and
		''' exceptions from LoadData propagate to the caller.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As CodeTableEntryListPageExpressionViewFormData
			Dim result As CodeTableEntryListPageExpressionViewFormData
			result = CodeTableEntryListPageExpressionViewForm.LoadData(provider, recordId)
			Return result
		End Function

		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Code Table Entry List Page Expression View Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Page expression data for the Code table entry list page"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				' Shares the "Code Table" record type with the other two code table loaders.
				Return "Code Table"
			End Get
		End Property
	End Class
End Namespace

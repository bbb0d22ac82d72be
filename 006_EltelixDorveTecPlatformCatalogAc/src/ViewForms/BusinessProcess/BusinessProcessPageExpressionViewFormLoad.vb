' Loads business process page expression data as a workflow activity step. The generic
' ViewFormLoad base runs the activity and calls the ExecuteDataFormLoad override with a web
' service provider and a record ID. The override hands both directly to
' BusinessProcessPageExpressionViewForm.LoadData. The three catalog properties only return fixed
' text that names and describes the spec.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.ViewForms.BusinessProcess
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace ViewForms.BusinessProcess
	<GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "BusinessProcessPageExpressionViewForm (Load)")> _
	<Designer(GetType(ViewFormLoadDesigner))> _
	Public NotInheritable Class BusinessProcessPageExpressionViewFormLoad
		Inherits ViewFormLoad(Of BusinessProcessPageExpressionViewFormData)

		''' <summary>
		''' Both arguments go to LoadData unchanged and unchecked, so a null or empty recordId
		''' reaches it as is. There is no Try block, so any exception thrown by the load propagates
		''' out of this step.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As BusinessProcessPageExpressionViewFormData
			Dim result As BusinessProcessPageExpressionViewFormData
			result = BusinessProcessPageExpressionViewForm.LoadData(provider, recordId)
			Return result
		End Function

		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Business Process Page Expression View Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Provides data for use by the Business Process Definition Page."
			End Get
		End Property

		''' <summary>
		''' Returns the same constant on every read. BusinessProcessViewFormLoad reports this same
		''' record type.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Business Process"
			End Get
		End Property
	End Class
End Namespace

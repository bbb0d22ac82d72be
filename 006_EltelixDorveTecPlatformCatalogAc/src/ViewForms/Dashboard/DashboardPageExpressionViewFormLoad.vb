' Loads dashboard page expression data in a workflow. The ViewFormLoad base calls
' ExecuteDataFormLoad with a provider and record ID. These are handed to
' DashboardPageExpressionViewForm.LoadData, and its result is returned directly. The three catalog
' properties return fixed descriptive strings.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.ViewForms.Dashboard
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace ViewForms.Dashboard
	<GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
	<Designer(GetType(ViewFormLoadDesigner))> _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "DashboardPageExpressionViewForm (Load)")> _
	Public NotInheritable Class DashboardPageExpressionViewFormLoad
		Inherits ViewFormLoad(Of DashboardPageExpressionViewFormData)

		''' <summary>
		''' No checks or exception handling take place. For example, recordId "X" becomes
		''' LoadData(provider, "X"), and any failure there ends this step.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As DashboardPageExpressionViewFormData
			Dim result As DashboardPageExpressionViewFormData
			result = DashboardPageExpressionViewForm.LoadData(provider, recordId)
			Return result
		End Function

		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Dashboard Page Expression View Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Provides data for use by the Dashboard Definition Page."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				' Shared with DashboardViewFormLoad, which reports the same record type.
				Return "Dashboard"
			End Get
		End Property
	End Class
End Namespace

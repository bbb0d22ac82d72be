' Runs as a workflow activity that retrieves the most recent status data for a business process
' parameter set. The ViewFormLoad base calls ExecuteDataFormLoad, supplying the provider and the
' record ID. That method forwards them to BusinessProcessParameterSetRecentStatusViewForm.LoadData
' and returns its data object. The name, description and record type properties are fixed strings
' the base exposes as catalog metadata.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.ViewForms.BusinessProcessParameterSet
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace ViewForms.BusinessProcessParameterSet
	<Designer(GetType(ViewFormLoadDesigner))> _
	<GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "BusinessProcessParameterSetRecentStatusViewForm (Load)")> _
	Public NotInheritable Class BusinessProcessParameterSetRecentStatusViewFormLoad
		Inherits ViewFormLoad(Of BusinessProcessParameterSetRecentStatusViewFormData)

		''' <summary>
		''' The ID is passed through verbatim. For example, a recordId of "X" results in
		''' LoadData(provider, "X"), and that call's return value becomes this method's result.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As BusinessProcessParameterSetRecentStatusViewFormData
			Dim result As BusinessProcessParameterSetRecentStatusViewFormData
			result = BusinessProcessParameterSetRecentStatusViewForm.LoadData(provider, recordId)
			Return result
		End Function

		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Business Process Parameter Set Recent Status View Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Displays the most recent status information for the given business process parameter set."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				' Differs from the "Business Process" record type used by the business process
				' view form loaders, even though both describe process data.
				Return "Business Process Parameter Set"
			End Get
		End Property
	End Class
End Namespace

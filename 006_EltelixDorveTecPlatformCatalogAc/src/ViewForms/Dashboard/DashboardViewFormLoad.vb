' Loads dashboard view data as a workflow activity. The ViewFormLoad(Of DashboardViewFormData)
' base executes ExecuteDataFormLoad, which relies entirely on DashboardViewForm.LoadData. The
' result is returned as is. Name, description and record type are constants.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.ViewForms.Dashboard
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace ViewForms.Dashboard
	<GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "DashboardViewForm (Load)")> _
	<Designer(GetType(ViewFormLoadDesigner))> _
	Public NotInheritable Class DashboardViewFormLoad
		Inherits ViewFormLoad(Of DashboardViewFormData)

		''' <summary>
		''' Arguments pass through unchanged. A null or empty recordId is left for LoadData to
		''' handle, and its exceptions propagate.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As DashboardViewFormData
			Dim result As DashboardViewFormData
			result = DashboardViewForm.LoadData(provider, recordId)
			Return result
		End Function

		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Dashboard View Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Displays information about the given dashboard."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				' Constant record type, returned the same on every read.
				Return "Dashboard"
			End Get
		End Property
	End Class
End Namespace

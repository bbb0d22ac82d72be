' Returns the parameters defined for a given report as data list rows for a workflow activity.
' GetDataListRows reads the report identifier from the running context and hands it with the web
' service provider to the client list's GetRows. The read-only properties supply the list's fixed
' catalog name, description and Report context type.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.Report
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace DataLists.Report
	<Designer(GetType(DataListLoadDesigner)), _
		GeneratedCode("SyneTro", "2010.7.1.0"), _
		ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
		"Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", _
		"ReportParametersList (Load)") _
		> _
	Public NotInheritable Class ReportParametersListLoad
		Inherits DataListLoad(Of ReportParametersListRow)

		''' <summary>
		''' Must be bound before the activity runs, since Get is called on it directly.
		''' </summary>
		Public Property ContextRecordId As InArgument(Of String)

		Protected Overrides Function GetDataListRows(ByVal provider As DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As ReportParametersListRow()
			Dim contextRecordIdValue as String = ContextRecordId.Get(activityContext)
			Return ReportParametersList.GetRows(provider, contextRecordIdValue)
		End Function

		Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Report Parameters List"
			End Get
		End Property

		Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Displays the parameters defined for the given report."
			End Get
		End Property

		Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return "Report"
			End Get
		End Property
	End Class

End Namespace

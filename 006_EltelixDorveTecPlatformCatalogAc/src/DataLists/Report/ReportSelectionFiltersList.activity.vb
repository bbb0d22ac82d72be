' Loads the selection filters defined for a given report as workflow data list rows.
' GetDataListRows reads the report identifier from the activity context and delegates to the
' client list's GetRows along with the provider, returning the rows unchanged. The overriding
' properties hold the constant catalog name, description and Report context type.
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
		"ReportSelectionFiltersList (Load)") _
		> _
	Public NotInheritable Class ReportSelectionFiltersListLoad
		Inherits DataListLoad(Of ReportSelectionFiltersListRow)

		Public Property ContextRecordId As InArgument(Of String)

		''' <summary>
		''' activityContext is needed to read the argument, since its value exists only during an
		''' execution.
		''' </summary>
		Protected Overrides Function GetDataListRows(ByVal provider As DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As ReportSelectionFiltersListRow()
			Dim contextRecordIdValue as String = ContextRecordId.Get(activityContext)
			Return ReportSelectionFiltersList.GetRows(provider, contextRecordIdValue)
		End Function

		Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Report Selection Filters List"
			End Get
		End Property

		Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Displays the selection filters defined for the given report."
			End Get
		End Property

		Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return "Report"
			End Get
		End Property
	End Class

End Namespace

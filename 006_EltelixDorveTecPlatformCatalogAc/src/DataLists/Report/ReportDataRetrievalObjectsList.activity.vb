' Lists the data retrieval objects defined for a given report as data list rows in a workflow.
' GetDataListRows pulls the report identifier from the activity context and passes it, together
' with the web service provider, to the client list's GetRows. The overriding properties return
' fixed catalog text and mark the context as a Report.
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
		"ReportDataRetrievalObjectsList (Load)") _
		> _
	Public NotInheritable Class ReportDataRetrievalObjectsListLoad
		Inherits DataListLoad(Of ReportDataRetrievalObjectsListRow)

		''' <summary>
		''' The report identifier. It must be bound in the workflow, because Get is called on it
		''' without a check.
		''' </summary>
		Public Property ContextRecordId As InArgument(Of String)

		Protected Overrides Function GetDataListRows(ByVal provider As DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As ReportDataRetrievalObjectsListRow()
			Dim contextRecordIdValue as String = ContextRecordId.Get(activityContext)
			Return ReportDataRetrievalObjectsList.GetRows(provider, contextRecordIdValue)
		End Function

		Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Report Data Retrieval Objects List"
			End Get
		End Property

		Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Displays the data retrieval objects defined for the given report."
			End Get
		End Property

		Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return "Report"
			End Get
		End Property
	End Class

End Namespace

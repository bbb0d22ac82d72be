' Reads the identifier of a base report from the workflow and returns its linked reports as data
' list rows, obtained from the client list's GetRows with the web service provider. Nothing is
' filtered or checked here: the identifier goes through as read, and the array comes back as
' returned. The catalog properties repeat the description text and set the context type to Report.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.Report
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace DataLists.Report
	''' <summary>
	''' Retrieves all linked reports assocaited with a base report.
	''' </summary>
	<Designer(GetType(DataListLoadDesigner)), _
		GeneratedCode("SyneTro", "2010.7.1.0"), _
		ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
		"Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", _
		"ReportLinkedReportsDataList (Load)") _
		> _
	Public NotInheritable Class ReportLinkedReportsDataListLoad
		Inherits DataListLoad(Of ReportLinkedReportsDataListRow)

		''' <summary>
		''' The unique identifier of the context report.
		''' </summary>
		Public Property ContextRecordId As InArgument(Of String)

		''' <summary>
		''' Get runs against activityContext, so each execution sees the report identifier bound for
		''' that run.
		''' </summary>
		Protected Overrides Function GetDataListRows(ByVal provider As DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As ReportLinkedReportsDataListRow()
			Dim contextRecordIdValue as String = ContextRecordId.Get(activityContext)
			Return ReportLinkedReportsDataList.GetRows(provider, contextRecordIdValue)
		End Function

		Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Report Linked Reports Data List"
			End Get
		End Property

		Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Retrieves all linked reports assocaited with a base report."
			End Get
		End Property

		Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return "Report"
			End Get
		End Property
	End Class

End Namespace

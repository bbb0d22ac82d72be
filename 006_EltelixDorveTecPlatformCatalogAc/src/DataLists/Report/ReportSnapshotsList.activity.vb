' Loads report snapshots for a given report as workflow data list rows. Unlike the other lists in
' this document, it takes two inputs: the report identifier and a filter object. GetDataListRows
' reads both from the activity context and passes them, in that order and with the provider, to
' the client list's GetRows. The catalog properties return constant text and mark the context as a
' Report.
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
		"ReportSnapshotsList (Load)") _
		> _
	Public NotInheritable Class ReportSnapshotsListLoad
		Inherits DataListLoad(Of ReportSnapshotsListRow)

		Public Property ContextRecordId As InArgument(Of String)
		''' <summary>
		''' Filter criteria handed to GetRows without inspection or defaulting here.
		''' </summary>
		Public Property FilterData As InArgument(Of ReportSnapshotsListFilterData)

		Protected Overrides Function GetDataListRows(ByVal provider As DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As ReportSnapshotsListRow()
			Dim contextRecordIdValue as String = ContextRecordId.Get(activityContext)
			Dim filterDataValue as ReportSnapshotsListFilterData = FilterData.Get(activityContext)
			Return ReportSnapshotsList.GetRows(provider, contextRecordIdValue, filterDataValue)
		End Function

		Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Report Snapshots List"
			End Get
		End Property

		Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Returns a list of report snapshots."
			End Get
		End Property

		Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return "Report"
			End Get
		End Property
	End Class

End Namespace

' Loads the shell page references for one dashboard. It resolves ContextRecordId in the activity
' context and passes it, with the provider, to the client list's GetRows; the catalog properties
' only describe the spec.
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace DataLists.Dashboard
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),
 Global.System.ComponentModel.DesignerAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoadDesigner)),
 ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "DashboardPageReferencesList (Load)")>
Public NotInheritable Class DashboardPageReferencesListLoad
	Inherits Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoad(Of WebApiClient.DataLists.Dashboard.DashboardPageReferencesListRow)

	Public Property ContextRecordId As Global.System.Activities.InArgument(Of String)

	''' <summary>
	''' Same shape as the other dashboard load activity; only the client list and row type differ,
	''' and those two must be changed together.
	''' </summary>
	Protected Overrides Function GetDataListRows(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal activityContext As Global.System.Activities.CodeActivityContext) As WebApiClient.DataLists.Dashboard.DashboardPageReferencesListRow()
		Dim contextId As String = ContextRecordId.Get(activityContext)
		Return WebApiClient.DataLists.Dashboard.DashboardPageReferencesList.GetRows(provider, contextId)
	End Function

	Public Overrides ReadOnly Property CatalogSpecName As String
		Get
			Return "Dashboard Page References List"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecDescription As String
		Get
			Return "Displays information about the shell pages that use the given dashboard."
		End Get
	End Property

	''' <summary>
	''' Same record type string as DashboardDataListsListLoad, so both activities take a dashboard
	''' ID as context.
	''' </summary>
	Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
		Get
			Return "Dashboard"
		End Get
	End Property

End Class

End Namespace

' Workflow activity that loads the data lists used by one dashboard. It passes the dashboard's ID
' from ContextRecordId, together with the web service provider, to the client list's GetRows and
' returns the resulting rows.
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace DataLists.Dashboard
''' <summary>
''' Users see this toolbox name in the designer; it is separate from the CatalogSpecName string
''' below.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),
 ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "DashboardDataListsList (Load)"),
 Global.System.ComponentModel.DesignerAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoadDesigner))>
Public NotInheritable Class DashboardDataListsListLoad
	Inherits Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoad(Of WebApiClient.DataLists.Dashboard.DashboardDataListsListRow)

	''' <summary>
	''' Evaluated only when GetDataListRows runs, against that execution's activity context.
	''' </summary>
	Public Property ContextRecordId As Global.System.Activities.InArgument(Of String)

	Protected Overrides Function GetDataListRows(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal activityContext As Global.System.Activities.CodeActivityContext) As WebApiClient.DataLists.Dashboard.DashboardDataListsListRow()
		Dim contextId As String = ContextRecordId.Get(activityContext)
		Return WebApiClient.DataLists.Dashboard.DashboardDataListsList.GetRows(provider, contextId)
	End Function

	Public Overrides ReadOnly Property CatalogSpecName As String
		Get
			Return "Dashboard Data Lists List"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecDescription As String
		Get
			Return "Displays information about the data lists that used by the given dashboard."
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
		Get
			Return "Dashboard"
		End Get
	End Property

End Class

End Namespace

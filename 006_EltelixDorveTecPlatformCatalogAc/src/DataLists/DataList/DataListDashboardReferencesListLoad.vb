' Workflow activity that lists the dashboards using a given data list. It reads the data list ID
' from ContextRecordId and passes it, with the provider, to the client list's GetRows. It is the
' reverse view of DashboardDataListsListLoad, which goes from a dashboard to its data lists.
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace DataLists.DataList
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),
 Global.System.ComponentModel.DesignerAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoadDesigner)),
 ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "DataListDashboardReferencesList (Load)")>
Public NotInheritable Class DataListDashboardReferencesListLoad
	Inherits Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoad(Of WebApiClient.DataLists.DataList.DataListDashboardReferencesListRow)

	''' <summary>
	''' If left unbound, this resolves to Nothing, and that Nothing goes straight to GetRows.
	''' </summary>
	Public Property ContextRecordId As Global.System.Activities.InArgument(Of String)

	Protected Overrides Function GetDataListRows(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal activityContext As Global.System.Activities.CodeActivityContext) As WebApiClient.DataLists.DataList.DataListDashboardReferencesListRow()
		Dim contextId As String = ContextRecordId.Get(activityContext)
		Return WebApiClient.DataLists.DataList.DataListDashboardReferencesList.GetRows(provider, contextId)
	End Function

	Public Overrides ReadOnly Property CatalogSpecName As String
		Get
			Return "Data List Dashboard References List"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecDescription As String
		Get
			Return "Displays information about the dashboards that use the given data list."
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
		Get
			' Names the kind of record the context ID refers to.
			Return "Data List"
		End Get
	End Property

End Class

End Namespace

' Loads the state rows for one country. GetDataListRows reads ContextRecordId and the optional
' StateListFilterData from the current activity context, then passes both, with the provider, to
' the client StateList.GetRows. The filter object is the type that StateListFilterAssignValues
' fills in, so the two activities can share it through a workflow variable.
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace DataLists.Country
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),
 Global.System.ComponentModel.DesignerAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoadDesigner)),
 ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "StateList (Load)")>
Public NotInheritable Class StateListLoad
	Inherits Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoad(Of WebApiClient.DataLists.Country.StateListRow)

	Public Property ContextRecordId As Global.System.Activities.InArgument(Of String)
	''' <summary>
	''' An unbound FilterData resolves to Nothing and is passed through unchanged.
	''' </summary>
	Public Property FilterData As Global.System.Activities.InArgument(Of WebApiClient.DataLists.Country.StateListFilterData)

	Protected Overrides Function GetDataListRows(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal activityContext As Global.System.Activities.CodeActivityContext) As WebApiClient.DataLists.Country.StateListRow()
		Dim contextId As String = ContextRecordId.Get(activityContext)
		Dim filterDataObject As WebApiClient.DataLists.Country.StateListFilterData = FilterData.Get(activityContext)
		Return WebApiClient.DataLists.Country.StateList.GetRows(provider, contextId, filterDataObject)
	End Function

	Public Overrides ReadOnly Property CatalogSpecName As String
		Get
			Return "State List"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecDescription As String
		Get
			Return "Lists all states for a given country."
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
		Get
			' The context ID is expected to be a country record's ID.
			Return "Country"
		End Get
	End Property

End Class

End Namespace

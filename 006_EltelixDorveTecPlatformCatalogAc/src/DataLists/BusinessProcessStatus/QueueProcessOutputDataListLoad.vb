' Wraps the queue process output data list as a workflow activity. GetDataListRows resolves
' ContextRecordId against the running activity context, then passes that ID and the provider to
' the client list's GetRows. It returns the resulting row array directly to the DataListLoad base.
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace DataLists.BusinessProcessStatus
''' <summary>
''' Places the activity in the designer toolbox under this display name, using the shared data list
''' icon resource.
''' </summary>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "QueueProcessOutputDataList (Load)")>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),
 Global.System.ComponentModel.DesignerAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoadDesigner))>
Public NotInheritable Class QueueProcessOutputDataListLoad
	Inherits Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoad(Of WebApiClient.DataLists.BusinessProcessStatus.QueueProcessOutputDataListRow)

	Public Property ContextRecordId As Global.System.Activities.InArgument(Of String)

	Protected Overrides Function GetDataListRows(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal activityContext As Global.System.Activities.CodeActivityContext) As WebApiClient.DataLists.BusinessProcessStatus.QueueProcessOutputDataListRow()
		Dim contextId As String = ContextRecordId.Get(activityContext)
		Return WebApiClient.DataLists.BusinessProcessStatus.QueueProcessOutputDataList.GetRows(provider, contextId)
	End Function

	''' <summary>
	''' These override strings are fixed metadata only; in this class they play no part in how rows
	''' are fetched.
	''' </summary>
	Public Overrides ReadOnly Property CatalogSpecName As String
		Get
			Return "Queue Process Output Data List"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecDescription As String
		Get
			Return "Lists the steps completed during a queue process."
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
		Get
			Return "Business Process Status"
		End Get
	End Property

End Class

End Namespace

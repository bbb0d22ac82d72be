' Exposes, as a workflow activity, the list of workflow activities available for one data form
' instance. GetDataListRows turns the bound ContextRecordId into a string for this execution. It
' then asks the client list's GetRows, via the provider, for the matching rows.
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace DataLists.DataFormInstance
''' <summary>
''' Toolbox entry text and icon resource, using the same icon as the other load activities here.
''' </summary>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "DataFormInstanceWorkflowActivitiesList (Load)")>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),
 Global.System.ComponentModel.DesignerAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoadDesigner))>
Public NotInheritable Class DataFormInstanceWorkflowActivitiesListLoad
	Inherits Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoad(Of WebApiClient.DataLists.DataFormInstance.DataFormInstanceWorkflowActivitiesListRow)

	Public Property ContextRecordId As Global.System.Activities.InArgument(Of String)

	Protected Overrides Function GetDataListRows(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal activityContext As Global.System.Activities.CodeActivityContext) As WebApiClient.DataLists.DataFormInstance.DataFormInstanceWorkflowActivitiesListRow()
		' Exceptions from GetRows are not caught here, so they reach whatever invoked this
		' override.
		Dim contextId As String = ContextRecordId.Get(activityContext)
		Return WebApiClient.DataLists.DataFormInstance.DataFormInstanceWorkflowActivitiesList.GetRows(provider, contextId)
	End Function

	Public Overrides ReadOnly Property CatalogSpecName As String
		Get
			Return "Data Form Instance Workflow Activities List"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecDescription As String
		Get
			Return "Returns a list of workflow activities available for the given data form instance."
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
		Get
			' Context must be a data form instance ID, matching this record type.
			Return "Data Form Instance"
		End Get
	End Property

End Class

End Namespace

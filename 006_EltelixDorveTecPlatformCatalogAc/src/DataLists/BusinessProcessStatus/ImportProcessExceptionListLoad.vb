' Exposes a workflow activity that loads the import process exception rows for one record. At run
' time GetDataListRows reads the record ID from the activity's arguments and hands it, with the
' web service provider, to the client list's GetRows. The three catalog properties supply fixed
' spec metadata.
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace DataLists.BusinessProcessStatus
''' <summary>
''' Shows the activity in the designer toolbox under this display name, using the shared data list
''' icon resource.
''' </summary>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ImportProcessExceptionList (Load)")>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),
 Global.System.ComponentModel.DesignerAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoadDesigner))>
Public NotInheritable Class ImportProcessExceptionListLoad
	Inherits Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoad(Of WebApiClient.DataLists.BusinessProcessStatus.ImportProcessExceptionListRow)

	''' <summary>
	''' Read again on each execution through the activity context, so the same activity instance can
	''' target a different record on every run.
	''' </summary>
	Public Property ContextRecordId As Global.System.Activities.InArgument(Of String)

	Protected Overrides Function GetDataListRows(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal activityContext As Global.System.Activities.CodeActivityContext) As WebApiClient.DataLists.BusinessProcessStatus.ImportProcessExceptionListRow()
		Dim contextId As String = ContextRecordId.Get(activityContext)
		Return WebApiClient.DataLists.BusinessProcessStatus.ImportProcessExceptionList.GetRows(provider, contextId)
	End Function

	Public Overrides ReadOnly Property CatalogSpecName As String
		Get
			Return "Import Process Exception List"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecDescription As String
		Get
			Return "List of exceptions which occurred during an import process."
		End Get
	End Property

	''' <summary>
	''' Names the kind of record that ContextRecordId is expected to identify.
	''' </summary>
	Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
		Get
			Return "Business Process Status"
		End Get
	End Property

End Class

End Namespace

' Workflow activity that returns the code table other references rows for a single code table. The
' rows are fetched by passing the ContextRecordId value and the web service provider to the client
' list's GetRows.
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace DataLists.CodeTable
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "CodeTableOtherReferencesList (Load)")>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),
 Global.System.ComponentModel.DesignerAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoadDesigner))>
Public NotInheritable Class CodeTableOtherReferencesListLoad
	Inherits Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoad(Of WebApiClient.DataLists.CodeTable.CodeTableOtherReferencesListRow)

	''' <summary>
	''' Must identify a record of the kind named by CatalogSpecContextRecordType, here a code table;
	''' the value is not validated here before reaching GetRows.
	''' </summary>
	Public Property ContextRecordId As Global.System.Activities.InArgument(Of String)

	''' <summary>
	''' This list has no filter argument, so the rows returned depend only on the context ID and the
	''' provider.
	''' </summary>
	Protected Overrides Function GetDataListRows(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal activityContext As Global.System.Activities.CodeActivityContext) As WebApiClient.DataLists.CodeTable.CodeTableOtherReferencesListRow()
		Dim contextId As String = ContextRecordId.Get(activityContext)
		Return WebApiClient.DataLists.CodeTable.CodeTableOtherReferencesList.GetRows(provider, contextId)
	End Function

	Public Overrides ReadOnly Property CatalogSpecName As String
		Get
			Return "Code Table Other References List"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecDescription As String
		Get
			Return "Displays information about features that use the given code table."
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
		Get
			Return "Code Table"
		End Get
	End Property

End Class

End Namespace

' Workflow activity for the code table data form references list. Its only run-time work is in
' GetDataListRows, which pulls the code table's record ID from the activity context and passes it
' to the matching client list's GetRows through the supplied provider.
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace DataLists.CodeTable
''' <summary>
''' DesignerAttribute ties the activity to DataListLoadDesigner, the same designer used by every
''' load activity shown here.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),
 Global.System.ComponentModel.DesignerAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoadDesigner))>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "CodeTableDataFormReferencesList (Load)")>
Public NotInheritable Class CodeTableDataFormReferencesListLoad
	Inherits Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoad(Of WebApiClient.DataLists.CodeTable.CodeTableDataFormReferencesListRow)

	Public Property ContextRecordId As Global.System.Activities.InArgument(Of String)

	''' <summary>
	''' The returned row type must match the generic argument given to DataListLoad, so swapping the
	''' client list means changing both places.
	''' </summary>
	Protected Overrides Function GetDataListRows(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal activityContext As Global.System.Activities.CodeActivityContext) As WebApiClient.DataLists.CodeTable.CodeTableDataFormReferencesListRow()
		Dim contextId As String = ContextRecordId.Get(activityContext)
		Return WebApiClient.DataLists.CodeTable.CodeTableDataFormReferencesList.GetRows(provider, contextId)
	End Function

	Public Overrides ReadOnly Property CatalogSpecName As String
		Get
			Return "Code Table Data Form References List"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecDescription As String
		Get
			Return "Displays information about the data forms that use the given code table."
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
		Get
			Return "Code Table"
		End Get
	End Property

End Class

End Namespace

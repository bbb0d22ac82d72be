' Loads the entries of one code table, optionally narrowed by filter data. GetDataListRows reads
' both the record ID and the filter object from the activity context and passes them, with the
' provider, to the client list's GetRows. The filter object is the same type that
' CodeTableEntryListFilterAssignValues populates.
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace DataLists.CodeTable
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),
 Global.System.ComponentModel.DesignerAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoadDesigner))>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "CodeTableEntryList (Load)")>
Public NotInheritable Class CodeTableEntryListLoad
	Inherits Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoad(Of WebApiClient.DataLists.CodeTable.CodeTableEntryListRow)

	Public Property ContextRecordId As Global.System.Activities.InArgument(Of String)
	''' <summary>
	''' If this argument is left unbound, it resolves to Nothing, and that Nothing is passed
	''' straight through to GetRows.
	''' </summary>
	Public Property FilterData As Global.System.Activities.InArgument(Of WebApiClient.DataLists.CodeTable.CodeTableEntryListFilterData)

	Protected Overrides Function GetDataListRows(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal activityContext As Global.System.Activities.CodeActivityContext) As WebApiClient.DataLists.CodeTable.CodeTableEntryListRow()
		Dim contextId As String = ContextRecordId.Get(activityContext)
		' No defaulting happens here; the filter is passed exactly as the workflow supplied it.
		Dim filterDataObject As WebApiClient.DataLists.CodeTable.CodeTableEntryListFilterData = FilterData.Get(activityContext)
		Return WebApiClient.DataLists.CodeTable.CodeTableEntryList.GetRows(provider, contextId, filterDataObject)
	End Function

	Public Overrides ReadOnly Property CatalogSpecName As String
		Get
			Return "Code Table Entry List"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecDescription As String
		Get
			Return "List of entries defined for a given code table"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
		Get
			Return "Code Table"
		End Get
	End Property

End Class

End Namespace

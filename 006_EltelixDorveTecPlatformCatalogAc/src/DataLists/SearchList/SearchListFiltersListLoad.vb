' Fetches the filters defined for a search list, as a workflow activity whose only input is that
' search list's record id. GetDataListRows reads the id from the activity context, passes it with
' the provider to SearchListFiltersList.GetRows, and returns the resulting row array as is.
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.SearchList
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace DataLists.SearchList
	<System.CodeDom.Compiler.GeneratedCode("SyneTro", "2010.7.1.0")> _
	<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "SearchListFiltersList (Load)")> _
	<System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoadDesigner))> _
	Public NotInheritable Class SearchListFiltersListLoad
		Inherits Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoad(Of SearchListFiltersListRow)


		''' <summary>
		''' The id string is forwarded verbatim, so its accepted format is whatever
		''' SearchListFiltersList.GetRows accepts.
		''' </summary>
		Public Property ContextRecordId As System.Activities.InArgument(Of String)


		Protected Overrides Function GetDataListRows(provider As WebAPI.DorveTecWebServiceProvider, activityContext As System.Activities.CodeActivityContext) As SearchListFiltersListRow()
			Dim _ContextRecordId As String = Me.ContextRecordId.Get((activityContext))
			Dim returnValue As SearchListFiltersListRow() = SearchListFiltersList.GetRows(provider, _ContextRecordId)
			Return returnValue
		End Function

		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Search List Filters List"
			End Get
		End Property

		''' <summary>
		''' Fixed text for the catalog spec. Like CatalogSpecName, it does not depend on the context
		''' record or the provider.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Displays the filters defined for the given search list."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return "Search List"
			End Get
		End Property
	End Class
End Namespace

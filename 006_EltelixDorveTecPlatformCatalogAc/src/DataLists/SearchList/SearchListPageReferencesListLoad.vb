' Lists the shell pages that use a given search list. The activity takes the search list's record
' id as ContextRecordId, evaluates it when GetDataListRows runs, and passes it with the provider
' to SearchListPageReferencesList.GetRows, returning the page-reference rows without change. Fixed
' catalog name, description and record type complete the spec.
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.SearchList
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace DataLists.SearchList
	<System.CodeDom.Compiler.GeneratedCode("SyneTro", "2010.7.1.0")> _
	<System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoadDesigner))> _
	<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "SearchListPageReferencesList (Load)")> _
	Public NotInheritable Class SearchListPageReferencesListLoad
		Inherits Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoad(Of SearchListPageReferencesListRow)


		Public Property ContextRecordId As System.Activities.InArgument(Of String)


		''' <summary>
		''' The result element type must match the generic argument given to DataListLoad, here
		''' SearchListPageReferencesListRow, or the override will not compile.
		''' </summary>
		Protected Overrides Function GetDataListRows(provider As WebAPI.DorveTecWebServiceProvider, activityContext As System.Activities.CodeActivityContext) As SearchListPageReferencesListRow()
			Dim _ContextRecordId As String = Me.ContextRecordId.Get((activityContext))
			Dim returnValue As SearchListPageReferencesListRow() = SearchListPageReferencesList.GetRows(provider, _ContextRecordId)
			Return returnValue
		End Function

		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Search List Page References List"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Displays information about the shell pages that use the given search list."
			End Get
		End Property

		''' <summary>
		''' Same record-type text as the other search-list loaders here, so they all take a search
		''' list's id as context.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return "Search List"
			End Get
		End Property
	End Class
End Namespace

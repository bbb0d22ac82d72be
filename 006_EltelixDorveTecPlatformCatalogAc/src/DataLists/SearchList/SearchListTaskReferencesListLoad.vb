' Lists the shell tasks that use a given search list. When the activity executes, GetDataListRows
' resolves ContextRecordId from the activity context and hands it, together with the provider, to
' SearchListTaskReferencesList.GetRows, whose array is returned directly. The remaining overrides
' return constant descriptive strings for the catalog.
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.SearchList
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace DataLists.SearchList
	<System.CodeDom.Compiler.GeneratedCode("SyneTro", "2010.7.1.0")> _
	<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "SearchListTaskReferencesList (Load)")> _
	<System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoadDesigner))> _
	Public NotInheritable Class SearchListTaskReferencesListLoad
		Inherits Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoad(Of SearchListTaskReferencesListRow)


		''' <summary>
		''' Carries the search list id into the activity. The value is read only inside
		''' GetDataListRows, never stored on the instance.
		''' </summary>
		Public Property ContextRecordId As System.Activities.InArgument(Of String)


		Protected Overrides Function GetDataListRows(provider As WebAPI.DorveTecWebServiceProvider, activityContext As System.Activities.CodeActivityContext) As SearchListTaskReferencesListRow()
			Dim _ContextRecordId As String = Me.ContextRecordId.Get((activityContext))
			Dim returnValue As SearchListTaskReferencesListRow() = SearchListTaskReferencesList.GetRows(provider, _ContextRecordId)
			Return returnValue
		End Function

		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				' Constant display name for the spec. It is independent of the rows fetched.
				Return "Search List Task References List"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Displays information about the shell tasks that use the given search list."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return "Search List"
			End Get
		End Property
	End Class
End Namespace

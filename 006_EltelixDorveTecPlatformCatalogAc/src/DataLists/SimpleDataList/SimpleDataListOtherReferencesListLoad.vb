' Lists features, beyond data forms, that use a given simple data list, by delegating to
' SimpleDataListOtherReferencesList.GetRows. The activity's ContextRecordId input is read from the
' activity context each run and passed along with the provider, and the rows are returned exactly
' as received. Constant catalog metadata completes the override set.
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.SimpleDataList
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace DataLists.SimpleDataList
	<System.CodeDom.Compiler.GeneratedCode("SyneTro", "2010.7.1.0")> _
	<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "SimpleDataListOtherReferencesList (Load)")> _
	<System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoadDesigner))> _
	Public NotInheritable Class SimpleDataListOtherReferencesListLoad
		Inherits Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoad(Of SimpleDataListOtherReferencesListRow)


		''' <summary>
		''' Expected to hold a simple data list's record id. No validation happens before it is sent
		''' to GetRows.
		''' </summary>
		Public Property ContextRecordId As System.Activities.InArgument(Of String)


		Protected Overrides Function GetDataListRows(provider As WebAPI.DorveTecWebServiceProvider, activityContext As System.Activities.CodeActivityContext) As SimpleDataListOtherReferencesListRow()
			Dim _ContextRecordId As String = Me.ContextRecordId.Get((activityContext))
			' Errors from the call are not caught here and reach the caller unchanged. An empty
			' result is returned as an empty array rather than replaced.
			Dim returnValue As SimpleDataListOtherReferencesListRow() = SimpleDataListOtherReferencesList.GetRows(provider, _ContextRecordId)
			Return returnValue
		End Function

		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Simple Data List Other References List"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Displays information about features that use the given simple data list."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return "Simple Data List"
			End Get
		End Property
	End Class
End Namespace

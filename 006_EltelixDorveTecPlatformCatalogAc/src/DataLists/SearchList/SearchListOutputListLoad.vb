' Returns the output columns of one search list as SearchListOutputListRow values. Each run reads
' ContextRecordId from the CodeActivityContext and calls SearchListOutputList.GetRows with it and
' the supplied provider, returning that array directly. The overridden properties give fixed spec
' metadata naming a search list as the context record type.
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.SearchList
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace DataLists.SearchList
	<System.CodeDom.Compiler.GeneratedCode("SyneTro", "2010.7.1.0")> _
	<System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoadDesigner))> _
	<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "SearchListOutputList (Load)")> _
	Public NotInheritable Class SearchListOutputListLoad
		Inherits Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoad(Of SearchListOutputListRow)


		Public Property ContextRecordId As System.Activities.InArgument(Of String)


		''' <summary>
		''' Nothing is kept between calls. Every execution evaluates the argument afresh, so a
		''' workflow that changes the bound value gets the columns of the new search list on its
		''' next run.
		''' </summary>
		Protected Overrides Function GetDataListRows(provider As WebAPI.DorveTecWebServiceProvider, activityContext As System.Activities.CodeActivityContext) As SearchListOutputListRow()
			Dim _ContextRecordId As String = Me.ContextRecordId.Get((activityContext))
			Dim returnValue As SearchListOutputListRow() = SearchListOutputList.GetRows(provider, _ContextRecordId)
			Return returnValue
		End Function

		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Search List Output List"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				' Plain constant, used only as descriptive metadata.
				Return "Displays the output columns for the given search list."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return "Search List"
			End Get
		End Property
	End Class
End Namespace

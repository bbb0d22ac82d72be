' Loads the search lists that return records of a given record type, as rows for a workflow data
' list. The only input, a context identifier, is read from the activity context and handed with
' the provider to the client list's GetRows. The overriding properties only return constant
' catalog text.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.RecordType
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace DataLists.RecordType
	<Designer(GetType(DataListLoadDesigner)), _
		GeneratedCode("SyneTro", "2010.7.1.0"), _
		ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
		"Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", _
		"RecordTypeSearchListsList (Load)") _
		> _
	Public NotInheritable Class RecordTypeSearchListsListLoad
		Inherits DataListLoad(Of RecordTypeSearchListsListRow)

		Public Property ContextRecordId As InArgument(Of String)

		''' <summary>
		''' The value is fetched on each execution through activityContext, so one activity instance
		''' can run with different identifiers. No empty-string or null check is made before the
		''' call.
		''' </summary>
		Protected Overrides Function GetDataListRows(ByVal provider As DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As RecordTypeSearchListsListRow()
			Dim contextRecordIdValue as String = ContextRecordId.Get(activityContext)
			Return RecordTypeSearchListsList.GetRows(provider, contextRecordIdValue)
		End Function

		Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Record Type Search Lists List"
			End Get
		End Property

		Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Displays search lists that return records of the given record type."
			End Get
		End Property

		Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return "Record Type"
			End Get
		End Property
	End Class

End Namespace

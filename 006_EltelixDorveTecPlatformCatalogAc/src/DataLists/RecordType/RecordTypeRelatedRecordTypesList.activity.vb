' Fetches the record types related to a given record type as data list rows for a workflow
' activity. The context identifier flows from the workflow argument through GetDataListRows into
' the client list's GetRows. The read-only properties supply the catalog name, the description and
' the Record Type context.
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
		"RecordTypeRelatedRecordTypesList (Load)") _
		> _
	Public NotInheritable Class RecordTypeRelatedRecordTypesListLoad
		Inherits DataListLoad(Of RecordTypeRelatedRecordTypesListRow)

		''' <summary>
		''' Holds the identifier of the record type whose related record types are loaded; it is
		''' only evaluated inside GetDataListRows.
		''' </summary>
		Public Property ContextRecordId As InArgument(Of String)

		Protected Overrides Function GetDataListRows(ByVal provider As DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As RecordTypeRelatedRecordTypesListRow()
			Dim contextRecordIdValue as String = ContextRecordId.Get(activityContext)
			Return RecordTypeRelatedRecordTypesList.GetRows(provider, contextRecordIdValue)
		End Function

		Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Record Type Related Record Types List"
			End Get
		End Property

		Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Displays record types that are related to the given record type."
			End Get
		End Property

		''' <summary>
		''' Tells the catalog which kind of record the context identifier must name.
		''' </summary>
		Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return "Record Type"
			End Get
		End Property
	End Class

End Namespace

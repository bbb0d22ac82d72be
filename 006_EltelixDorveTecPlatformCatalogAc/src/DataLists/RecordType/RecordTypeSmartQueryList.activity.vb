' Produces the smart queries that return records of a given record type as rows for a workflow
' data list. The context identifier argument is the only input. GetDataListRows evaluates it
' against the running context and delegates the lookup to the client list's GetRows with the
' supplied provider.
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
		"RecordTypeSmartQueryList (Load)") _
		> _
	Public NotInheritable Class RecordTypeSmartQueryListLoad
		Inherits DataListLoad(Of RecordTypeSmartQueryListRow)

		Public Property ContextRecordId As InArgument(Of String)

		''' <summary>
		''' Returns the client array unchanged, so its ordering and any empty result come from
		''' GetRows.
		''' </summary>
		Protected Overrides Function GetDataListRows(ByVal provider As DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As RecordTypeSmartQueryListRow()
			Dim contextRecordIdValue as String = ContextRecordId.Get(activityContext)
			Return RecordTypeSmartQueryList.GetRows(provider, contextRecordIdValue)
		End Function

		Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Record Type Smart Query List"
			End Get
		End Property

		Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Displays smart queries that return records of the given record type."
			End Get
		End Property

		''' <summary>
		''' Declares that the identifier passed to GetRows names a Record Type, matching the
		''' description above.
		''' </summary>
		Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return "Record Type"
			End Get
		End Property
	End Class

End Namespace

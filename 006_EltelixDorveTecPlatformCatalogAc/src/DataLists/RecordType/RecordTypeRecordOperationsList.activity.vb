' Loads the rows of a data list of record operations for a workflow. The activity reads a string
' context identifier from its running context and passes it, with the web service provider, to the
' client list's GetRows. Fixed catalog properties name and describe the list and mark the
' identifier as a Record Type.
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
		"RecordTypeRecordOperationsList (Load)") _
		> _
	Public NotInheritable Class RecordTypeRecordOperationsListLoad
		Inherits DataListLoad(Of RecordTypeRecordOperationsListRow)

		Public Property ContextRecordId As InArgument(Of String)

		''' <summary>
		''' ContextRecordId must be bound in the workflow, because Get is called on it directly.
		''' Whatever array GetRows returns is passed back unchanged.
		''' </summary>
		Protected Overrides Function GetDataListRows(ByVal provider As DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As RecordTypeRecordOperationsListRow()
			Dim contextRecordIdValue as String = ContextRecordId.Get(activityContext)
			Return RecordTypeRecordOperationsList.GetRows(provider, contextRecordIdValue)
		End Function

		Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Record Type Record Operations List"
			End Get
		End Property

		Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Displays record operations that require the given context record type."
			End Get
		End Property

		Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return "Record Type"
			End Get
		End Property
	End Class

End Namespace

' Turns a context record identifier into data list rows of selections for a workflow activity,
' with the lookup delegated to the client list's GetRows. The identifier is read once per
' execution and passed with the web service provider, and the resulting rows are returned
' untouched. The constant catalog properties describe the list and tag its context as a Record
' Type.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.RecordType
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace DataLists.RecordType
	''' <summary>
	''' Displays the selections created from merged selections.
	''' </summary>
	<Designer(GetType(DataListLoadDesigner)), _
		GeneratedCode("SyneTro", "2010.7.1.0"), _
		ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
		"Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", _
		"SelectionMergeSelectionsDataList (Load)") _
		> _
	Public NotInheritable Class SelectionMergeSelectionsDataListLoad
		Inherits DataListLoad(Of SelectionMergeSelectionsDataListRow)

		''' <summary>
		''' The unique identifier of the context record.
		''' </summary>
		Public Property ContextRecordId As InArgument(Of String)

		''' <summary>
		''' Receives the provider and the running context. Get must run here because an InArgument
		''' holds no value outside an execution.
		''' </summary>
		Protected Overrides Function GetDataListRows(ByVal provider As DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As SelectionMergeSelectionsDataListRow()
			Dim contextRecordIdValue as String = ContextRecordId.Get(activityContext)
			Return SelectionMergeSelectionsDataList.GetRows(provider, contextRecordIdValue)
		End Function

		Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Selection Merge Selections Data List"
			End Get
		End Property

		Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Displays the selections created from merged selections."
			End Get
		End Property

		Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return "Record Type"
			End Get
		End Property
	End Class

End Namespace

' Retrieves the smart fields that use a given record type as data list rows. GetDataListRows
' resolves the context identifier argument for the current execution and forwards it with the web
' service provider to the client list's GetRows, returning that array directly. The catalog
' properties are constant strings.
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
		"RecordTypeSmartFieldList (Load)") _
		> _
	Public NotInheritable Class RecordTypeSmartFieldListLoad
		Inherits DataListLoad(Of RecordTypeSmartFieldListRow)

		''' <summary>
		''' Identifier of the record type to look up. It has to be bound, since GetDataListRows
		''' calls Get on it without a check.
		''' </summary>
		Public Property ContextRecordId As InArgument(Of String)

		Protected Overrides Function GetDataListRows(ByVal provider As DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As RecordTypeSmartFieldListRow()
			Dim contextRecordIdValue as String = ContextRecordId.Get(activityContext)
			Return RecordTypeSmartFieldList.GetRows(provider, contextRecordIdValue)
		End Function

		Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Record Type Smart Field List"
			End Get
		End Property

		Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Displays smart fields that use the given record type."
			End Get
		End Property

		Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return "Record Type"
			End Get
		End Property
	End Class

End Namespace

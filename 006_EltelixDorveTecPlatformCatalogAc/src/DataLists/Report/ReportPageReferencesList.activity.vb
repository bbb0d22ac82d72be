' Loads information about the shell pages that use a given report, as rows for a workflow data
' list. GetDataListRows reads the report identifier, the single input, for the current execution
' and forwards it with the provider to the client list's GetRows. The properties give constant
' catalog metadata.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.Report
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace DataLists.Report
	<Designer(GetType(DataListLoadDesigner)), _
		GeneratedCode("SyneTro", "2010.7.1.0"), _
		ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
		"Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", _
		"ReportPageReferencesList (Load)") _
		> _
	Public NotInheritable Class ReportPageReferencesListLoad
		Inherits DataListLoad(Of ReportPageReferencesListRow)

		Public Property ContextRecordId As InArgument(Of String)

		''' <summary>
		''' No null or empty check precedes the call, so GetRows receives the identifier exactly as
		''' bound.
		''' </summary>
		Protected Overrides Function GetDataListRows(ByVal provider As DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As ReportPageReferencesListRow()
			Dim contextRecordIdValue as String = ContextRecordId.Get(activityContext)
			Return ReportPageReferencesList.GetRows(provider, contextRecordIdValue)
		End Function

		Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Report Page References List"
			End Get
		End Property

		Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Displays information about the shell pages that use the given report."
			End Get
		End Property

		''' <summary>
		''' Ties the context identifier to the Report record type, as the other report lists in this
		''' folder do.
		''' </summary>
		Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return "Report"
			End Get
		End Property
	End Class

End Namespace

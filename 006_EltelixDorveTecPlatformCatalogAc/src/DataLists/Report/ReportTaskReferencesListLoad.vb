' Loads the Report Task References List rows for one report, as a workflow activity. At run time
' the ContextRecordId input is read from the activity context and passed, with the provider handed
' in, to ReportTaskReferencesList.GetRows, and the row array it gives back is returned unchanged.
' The three read-only properties supply a fixed catalog name, description and record type.
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.Report
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace DataLists.Report
	<System.CodeDom.Compiler.GeneratedCode("SyneTro", "2010.7.1.0")> _
	<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ReportTaskReferencesList (Load)")> _
	<System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoadDesigner))> _
	Public NotInheritable Class ReportTaskReferencesListLoad
		Inherits Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoad(Of ReportTaskReferencesListRow)


		''' <summary>
		''' Holds the id of the report whose references are listed. Its value is read once per
		''' GetDataListRows call and forwarded without any check or conversion.
		''' </summary>
		Public Property ContextRecordId As System.Activities.InArgument(Of String)


		Protected Overrides Function GetDataListRows(provider As WebAPI.DorveTecWebServiceProvider, activityContext As System.Activities.CodeActivityContext) As ReportTaskReferencesListRow()
			Dim _ContextRecordId As String = Me.ContextRecordId.Get((activityContext))
			Dim returnValue As ReportTaskReferencesListRow() = ReportTaskReferencesList.GetRows(provider, _ContextRecordId)
			Return returnValue
		End Function

		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Report Task References List"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Displays information about the shell tasks that use the given report."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return "Report"
			End Get
		End Property
	End Class
End Namespace

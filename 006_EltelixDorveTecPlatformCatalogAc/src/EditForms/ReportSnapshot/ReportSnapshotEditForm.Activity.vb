' Defines a workflow activity for editing one report snapshot record. It loads the record's form
' data through the web API client by record id, then overlays the NAME and DESCRIPTION arguments
' that have expressions bound, and it reports fixed catalog metadata.
Imports System.ComponentModel
Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.ReportSnapshot

Namespace EditForms.ReportSnapshot


	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ReportSnapshotEditForm"), _
	Designer(GetType(EditFormDesigner)), _
	System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0") _
	> Public NotInheritable Class ReportSnapshotEditForm
		Inherits EditForm(Of ReportSnapshotEditFormData)

		Public Property [NAME] As InArgument(Of String)
		Public Property [DESCRIPTION] As InArgument(Of String)

		''' <summary>
		''' Each argument is copied only when an expression is bound to it. An argument left empty
		''' in the designer therefore keeps the loaded value instead of overwriting it with Nothing.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As ReportSnapshotEditFormData)
			If Me.[NAME].Expression IsNot Nothing Then fd.[NAME] = Me.[NAME].Get(context)
			If Me.[DESCRIPTION].Expression IsNot Nothing Then fd.[DESCRIPTION] = Me.[DESCRIPTION].Get(context)
		End Sub

		Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As ReportSnapshotEditFormData
			' The Global-qualified path is needed because this activity shares the simple name
			' ReportSnapshotEditForm with the client type. Left unqualified, the name would
			' resolve to this class.
			Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.ReportSnapshot.ReportSnapshotEditForm.LoadData(provider, recordId)
		End Function

		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Report Snapshot Edit Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Edits a report snapshot record."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Report Snapshot"
			End Get
		End Property

	End Class

End Namespace

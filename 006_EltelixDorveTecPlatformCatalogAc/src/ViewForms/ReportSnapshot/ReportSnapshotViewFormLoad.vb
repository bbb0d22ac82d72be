' Workflow activity that loads the view data of a report snapshot record through the catalog
' client. It is the only activity in this set whose record type is "Report Snapshot", and it keeps
' no state. The single override hands the provider and record id to
' ReportSnapshotViewForm.LoadData and returns the typed result.
Imports System
Imports System.ComponentModel
Imports System.Activities

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.ViewForms.ReportSnapshot
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace ViewForms.ReportSnapshot

<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "ReportSnapshotViewForm (Load)")> _
<Designer(GetType(ViewFormLoadDesigner))> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
Public NotInheritable Class ReportSnapshotViewFormLoad
	Inherits ViewFormLoad(Of ReportSnapshotViewFormData)
	
		''' <summary>
		''' No validation happens here; a failure inside LoadData surfaces directly to the workflow.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As ReportSnapshotViewFormData
			Return ReportSnapshotViewForm.LoadData(provider, recordId)
		End Function
		
		Public Overrides ReadOnly Property CatalogSpecName() As String
				Get
						Return "Report Snapshot View Form"
				End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
				Get
						Return "Views a report snapshot record."
				End Get
		End Property
		
		''' <summary>
		''' Differs from the "Report" record type used by the report view forms, so snapshots are
		''' catalogued separately.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
				Get
						Return "Report Snapshot"
				End Get
		End Property
End Class

End Namespace

' Activity that only fetches ReportTaskAddData for a report context record; it has no arguments
' and no assignment step. ExecuteDataFormLoad passes the provider and contextRecordId to the web
' API client's ReportTaskAdd.LoadData and returns the result unchanged. Changing any field
' therefore needs a separate step, such as ReportTaskAddAssignValues.
#Region "Imports"

Imports Microsoft.VisualBasic
Imports System

Imports System.Activities

Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Server
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.Task
Imports Eltelix.DorveTec.WebAPI
Imports System.ComponentModel

#End Region

Namespace AddForms.Task

#Region "ReportTaskAdd (Load)"

''' <summary>
''' Inherits AddFormLoad rather than AddForm, so the only behaviour it supplies is the load call and
''' the spec text.
''' </summary>
<CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.4.02.0")> _
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "ReportTaskAdd (Load)")> _
<Designer(GetType(AddFormLoadDesigner))> _
Public NotInheritable Class ReportTaskAddLoad
	Inherits AddFormLoad(Of ReportTaskAddData)

#Region "Execute DataFormLoad Method to load ReportTaskAddData"
	Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As ReportTaskAddData
		' The Global prefix keeps the name from binding to the ReportTaskAdd activity class in
		' this namespace. Nothing here catches an exception from LoadData.
		Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.Task.ReportTaskAdd.LoadData(provider, contextRecordId)
	End Function
#End Region

#Region "AddFormSpec Properties"
	''' <summary>
	''' This literal, and the other three below, match ReportTaskAdd and ReportTaskAddSave exactly.
	''' </summary>
	Public Overrides ReadOnly Property CatalogSpecName As String
		Get
			Return "Report Task Add"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecDescription As String
		Get
			Return "Creates a task for a given report."
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecRecordType As String
		Get
			Return "Task"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
		Get
			Return "Report"
		End Get
	End Property
#End Region

End Class

#End Region

End Namespace

' Workflow activity that prepares ReportTaskAddData for creating a task from a report. The data
' comes from the web API client's ReportTaskAdd.LoadData for the given context record ID. Each of
' the four bound arguments can then replace its matching field. ReportTaskAddLoad repeats the load
' call and ReportTaskAddAssignValues repeats the assignment step. Those two and ReportTaskAddSave
' also return the same catalog spec text.
#Region "Imports"

Imports Microsoft.VisualBasic
Imports System
Imports System.Activities

Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.Task
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec

#End Region

Namespace AddForms.Task

#Region "ReportTaskAdd"

''' <summary>
''' Sealed subclass of AddForm(Of ReportTaskAddData). Its arguments mirror the editable fields of
''' ReportTaskAddData one to one.
''' </summary>
<CodeDom.Compiler.GeneratedCode("SyneTro", "2010.7.1.0")> _
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ReportTaskAdd")> _
<Designer(GetType(AddFormDesigner))> _
Public NotInheritable Class ReportTaskAdd
	Inherits AddForm(Of ReportTaskAddData)

#Region "Arguments for FormData Properties"

	Public Property NAME As InArgument(Of String)

	Public Property DESCRIPTION As InArgument(Of String)

	Public Property TASKGROUP As InArgument(Of String)

	''' <summary>
	''' Because the type is Nullable(Of Guid), a bound expression may yield Nothing. That Nothing is
	''' copied into fd.FUNCTIONALAREAID like any other value.
	''' </summary>
	Public Property FUNCTIONALAREAID As InArgument(Of [Nullable](Of Guid))

#End Region

#Region "Assign values to ReportTaskAddData"
	Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As ReportTaskAddData)

		' Each field changes only when its own argument has a bound expression. For example, with
		' NAME and TASKGROUP bound and the other two unbound, only fd.NAME and fd.TASKGROUP
		' change, and DESCRIPTION and FUNCTIONALAREAID keep their existing values.
		If (Me.NAME.Expression IsNot Nothing) Then fd.NAME = Me.NAME.Get(context)
		If (Me.DESCRIPTION.Expression IsNot Nothing) Then fd.DESCRIPTION = Me.DESCRIPTION.Get(context)
		If (Me.TASKGROUP.Expression IsNot Nothing) Then fd.TASKGROUP = Me.TASKGROUP.Get(context)
		If (Me.FUNCTIONALAREAID.Expression IsNot Nothing) Then fd.FUNCTIONALAREAID = Me.FUNCTIONALAREAID.Get(context)

	End Sub
#End Region

#Region "Execute DataFormLoad Method to load ReportTaskAddData"
	Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As ReportTaskAddData
		' Qualified from Global so the call reaches the web API client's ReportTaskAdd, not this
		' activity class of the same name.
		Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.Task.ReportTaskAdd.LoadData(provider, contextRecordId)
	End Function
#End Region

#Region "AddFormSpec Properties"
	''' <summary>
	''' ReportTaskAddLoad and ReportTaskAddSave return these same four literals. Editing one here
	''' leaves those activities with the old text unless they are edited to match.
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

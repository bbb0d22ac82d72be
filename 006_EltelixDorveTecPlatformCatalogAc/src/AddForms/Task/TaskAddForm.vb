' Workflow activity that prepares TaskAddFormData for adding a task. Unlike the report and
' business process forms, its LoadData call takes only the provider. A bound TASKSPECXML argument
' can then replace that field. TaskAddFormLoad, TaskAddFormAssignValues and TaskAddFormSave repeat
' the load call, the assignment step and the spec text separately.
#Region "Imports"

Imports Microsoft.VisualBasic
Imports System
Imports System.Activities

Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.Task
Imports System.ComponentModel
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI

#End Region

Namespace AddForms.Task

#Region "Task Add Form"

<CodeDom.Compiler.GeneratedCode("SyneTro", "2010.7.1.0")> _
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "TaskAddForm")> _
<Designer(GetType(AddFormDesigner))> _
Public NotInheritable Class TaskAddForm
	Inherits AddForm(Of TaskAddFormData)

#Region "Arguments for FormData Properties"

	Public Property TASKSPECXML As InArgument(Of String)

#End Region

#Region "Assign values to TaskAddFormData"
	Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As TaskAddFormData)

		' Assigns only when an expression is bound. A bound value of Nothing still overwrites the
		' field.
		If (Me.TASKSPECXML.Expression IsNot Nothing) Then fd.TASKSPECXML = Me.TASKSPECXML.Get(context)

	End Sub
#End Region

#Region "Execute DataFormLoad Method to load TaskAddFormData"
	Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As TaskAddFormData
		' contextRecordId is not passed on, so the loaded data is the same whatever ID the caller
		' supplies. Global qualification reaches the web API client's TaskAddForm rather than this
		' class.
		Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.Task.TaskAddForm.LoadData(provider)
	End Function
#End Region

#Region "AddFormSpec Properties"
	Public Overrides ReadOnly Property CatalogSpecName As String
		Get
			Return "Task Add Form"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecDescription As String
		Get
			Return "Adds a task to the system"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecRecordType As String
		Get
			Return "Task"
		End Get
	End Property

	''' <summary>
	''' Returns an empty string where the other forms name a record type. TaskAddFormLoad and
	''' TaskAddFormSave return the same.
	''' </summary>
	Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
		Get
			Return ""
		End Get
	End Property
#End Region

End Class

#End Region

End Namespace

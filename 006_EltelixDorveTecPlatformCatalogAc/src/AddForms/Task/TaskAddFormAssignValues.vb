' Standalone activity that sets TASKSPECXML on an existing TaskAddFormData, without loading or
' saving it. It uses the same bound-expression check as TaskAddForm.
#Region "Imports"

Imports Microsoft.VisualBasic
Imports System
Imports System.Activities

Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.Task

#End Region

Namespace AddForms.Task

#Region "Task Add Form (Assign Values)"

<CodeDom.Compiler.GeneratedCode("SyneTro", "2010.7.1.0")> _
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "TaskAddForm (Assign Values)")> _
Public NotInheritable Class TaskAddFormAssignValues
	Inherits FormDataAssignValues(Of TaskAddFormData)

#Region "Arguments for FormData Properties"

	Public Property TASKSPECXML As InArgument(Of String)

#End Region

#Region "Assign values to TaskAddFormData"
	Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As TaskAddFormData)

		' An unbound argument leaves the field unchanged. A bound one evaluating to Nothing clears
		' it.
		If (Me.TASKSPECXML.Expression IsNot Nothing) Then fd.TASKSPECXML = Me.TASKSPECXML.Get(context)

	End Sub
#End Region

End Class

#End Region

End Namespace

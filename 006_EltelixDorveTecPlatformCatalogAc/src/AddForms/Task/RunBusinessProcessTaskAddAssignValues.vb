' Standalone activity that sets TASKSPECXML on an existing RunBusinessProcessTaskAddData. It uses
' the same bound-expression check as RunBusinessProcessTaskAdd, so both assign identically. It
' does no loading and has no spec text.
#Region "Imports"

Imports Microsoft.VisualBasic
Imports System
Imports System.Activities

Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.Task

#End Region

Namespace AddForms.Task

#Region "Run Business Process Task Add (Assign Values)"

<CodeDom.Compiler.GeneratedCode("SyneTro", "2010.7.1.0")> _
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "RunBusinessProcessTaskAdd (Assign Values)")> _
Public NotInheritable Class RunBusinessProcessTaskAddAssignValues
	Inherits FormDataAssignValues(Of RunBusinessProcessTaskAddData)

#Region "Arguments for FormData Properties"

	Public Property TASKSPECXML As InArgument(Of String)

#End Region

#Region "Assign values to RunBusinessProcessTaskAddData"
	Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As RunBusinessProcessTaskAddData)

		' This skips the field when no expression is bound. A bound expression yielding Nothing
		' clears the field.
		If (Me.TASKSPECXML.Expression IsNot Nothing) Then fd.TASKSPECXML = Me.TASKSPECXML.Get(context)

	End Sub
#End Region

End Class

#End Region

End Namespace

' Standalone activity that writes workflow argument values into an existing ReportTaskAddData
' without loading it. It has the same four arguments and the same bound-expression check as
' ReportTaskAdd, so both set fields identically. It inherits FormDataAssignValues and defines no
' catalog spec text.
#Region "Imports"

Imports Microsoft.VisualBasic
Imports System
Imports System.Activities

Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.Task

#End Region

Namespace AddForms.Task

#Region "ReportTaskAdd (Assign Values)"

<CodeDom.Compiler.GeneratedCode("SyneTro", "2010.7.1.0")> _
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ReportTaskAdd (Assign Values)")> _
Public NotInheritable Class ReportTaskAddAssignValues
	Inherits FormDataAssignValues(Of ReportTaskAddData)

#Region "Arguments for FormData Properties"

	Public Property NAME As InArgument(Of String)

	Public Property DESCRIPTION As InArgument(Of String)

	Public Property TASKGROUP As InArgument(Of String)

	Public Property FUNCTIONALAREAID As InArgument(Of [Nullable](Of Guid))

#End Region

#Region "Assign values to ReportTaskAddData"
	Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As ReportTaskAddData)

		' An unbound argument leaves fd's value in place. A bound one that evaluates to Nothing
		' clears the field. The four assignments touch separate properties, so their order has no
		' effect.
		If (Me.NAME.Expression IsNot Nothing) Then fd.NAME = Me.NAME.Get(context)
		If (Me.DESCRIPTION.Expression IsNot Nothing) Then fd.DESCRIPTION = Me.DESCRIPTION.Get(context)
		If (Me.TASKGROUP.Expression IsNot Nothing) Then fd.TASKGROUP = Me.TASKGROUP.Get(context)
		If (Me.FUNCTIONALAREAID.Expression IsNot Nothing) Then fd.FUNCTIONALAREAID = Me.FUNCTIONALAREAID.Get(context)

	End Sub
#End Region

End Class

#End Region

End Namespace

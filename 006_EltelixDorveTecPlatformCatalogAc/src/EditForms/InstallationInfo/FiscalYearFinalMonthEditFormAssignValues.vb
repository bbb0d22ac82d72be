Imports System.Activities
Imports System.ComponentModel.Design.Serialization
Imports System.ComponentModel.Composition
Imports System.Workflow.Activities
Imports System.Workflow.Runtime
Imports System.Workflow.ComponentModel
Imports System.Workflow.ComponentModel.Design
Imports System.Workflow.ComponentModel.Compiler
Imports System.ComponentModel.Composition.Hosting
Imports Microsoft.VisualBasic
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.InstallationInfo
	''' <summary>
	''' Workflow activity that writes one workflow input into FiscalYearFinalMonthEditFormData. Its
	''' only logic is the override below, which works on the form data object and the activity
	''' context it is given. All other behaviour comes from FormDataAssignValues.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "FiscalYearFinalMonthEditForm (Assign Values)")> _
	Public NotInheritable Class FiscalYearFinalMonthEditFormAssignValues
		Inherits FormDataAssignValues(Of WebApiClient.EditForms.InstallationInfo.FiscalYearFinalMonthEditFormData)

		''' <summary>
		''' Optional input carrying the new month value. Its type is the nested
		''' FISCALYEARFINALMONTHVALUES type, so only values of that type can be bound.
		''' </summary>
		Public Property FISCALYEARFINALMONTH As InArgument(Of WebApiClient.EditForms.InstallationInfo.FiscalYearFinalMonthEditFormData.FISCALYEARFINALMONTHVALUES)

		''' <summary>
		''' Changes fd in place and returns nothing. Only the one month field is touched, so every
		''' other field keeps whatever the form data already held.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As WebApiClient.EditForms.InstallationInfo.FiscalYearFinalMonthEditFormData)
			' An argument left unbound in the workflow has no expression. In that case the loaded
			' month is kept instead of being overwritten with the enum's default value.
			If Me.FISCALYEARFINALMONTH.Expression IsNot Nothing Then
				' Get evaluates the bound expression against the current context, so the value is
				' read when the activity runs, not when the workflow is designed.
				fd.FISCALYEARFINALMONTH = Me.FISCALYEARFINALMONTH.Get(context)
			End If
		End Sub

	End Class

End Namespace

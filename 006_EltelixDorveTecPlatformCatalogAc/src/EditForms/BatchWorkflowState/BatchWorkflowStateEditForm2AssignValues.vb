' Writes bound input argument values onto an existing form 2 data object and does no loading or
' saving of its own. It has the same five arguments and the same guarded assignments as the form 2
' edit activity.
#Region " Imports "
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchWorkflowState
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Activities
#End Region

Namespace EditForms.BatchWorkflowState
	<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
	 Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute( _
		GetType(ActivityToolboxInfoAttribute), _
		"Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", _
		"BatchWorkflowStateEditForm2 (Assign Values)")> _
	Public NotInheritable Class BatchWorkflowStateEditForm2AssignValues
        Inherits FormDataAssignValues(Of BatchWorkflowStateEditForm2Data)

#Region " Args "

		Public Property NAME As InArgument(Of String)

		Public Property ALLOWCOMMIT As InArgument(Of Global.System.Nullable(Of Boolean))

		Public Property ISINITIALSTATE As InArgument(Of Global.System.Nullable(Of Boolean))

		Public Property ALLOWEDIT As InArgument(Of Global.System.Nullable(Of Boolean))

		''' <summary>
		''' This is a nullable byte, so a bound value is either Nothing or a number from 0 to 255.
		''' </summary>
		Public Property OVERDUEIN As InArgument(Of Global.System.Nullable(Of Byte))

#End Region

		''' <summary>
		''' Assign Values
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As BatchWorkflowStateEditForm2Data)
			' Example: with only OVERDUEIN bound to 3, fd.OVERDUEIN becomes 3, while NAME,
			' ALLOWCOMMIT, ISINITIALSTATE and ALLOWEDIT keep whatever fd held before.
			If (NAME.Expression IsNot Nothing) Then
				fd.NAME = NAME.Get(context)
			End If
			If (ALLOWCOMMIT.Expression IsNot Nothing) Then
				fd.ALLOWCOMMIT = ALLOWCOMMIT.Get(context)
			End If
			If (ISINITIALSTATE.Expression IsNot Nothing) Then
				fd.ISINITIALSTATE = ISINITIALSTATE.Get(context)
			End If
			If (ALLOWEDIT.Expression IsNot Nothing) Then
				fd.ALLOWEDIT = ALLOWEDIT.Get(context)
			End If
			If (OVERDUEIN.Expression IsNot Nothing) Then
				fd.OVERDUEIN = OVERDUEIN.Get(context)
			End If
		End Sub
	End Class
End Namespace

' Writes bound argument values into an existing GlobalChangeAddForm2Data object without loading or
' saving it, so it only changes data that another step supplies. Its three fields follow the same
' copy rule as the combined GlobalChangeAddForm2 activity.
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.GlobalChangeInstance
	<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "GlobalChangeAddForm2 (Assign Values)")> _
	Public NotInheritable Class GlobalChangeAddForm2AssignValues
			Inherits FormDataAssignValues(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.GlobalChangeInstance.GlobalChangeAddForm2Data)
		Public Property NAME() As InArgument(Of String)
		Public Property GLOBALCHANGEDATAFORMITEM() As InArgument(Of String)
		Public Property SITEID() As InArgument(Of Guid?)
		''' <summary>
		''' Each field is set only when its argument carries an expression, and the others keep
		''' their current value in fd.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.GlobalChangeInstance.GlobalChangeAddForm2Data)
			Dim arg As Activity = Me.NAME.Expression
			If arg IsNot Nothing Then
				fd.NAME = Me.NAME.Get(context)
			End If
			arg = Me.GLOBALCHANGEDATAFORMITEM.Expression
			If arg IsNot Nothing Then
				fd.GLOBALCHANGEDATAFORMITEM = Me.GLOBALCHANGEDATAFORMITEM.Get(context)
			End If
			arg = Me.SITEID.Expression
			If arg IsNot Nothing Then
				fd.SITEID = Me.SITEID.Get(context)
			End If
		End Sub
		Public Sub New()
			MyBase.New()
		End Sub
	End Class
End Namespace

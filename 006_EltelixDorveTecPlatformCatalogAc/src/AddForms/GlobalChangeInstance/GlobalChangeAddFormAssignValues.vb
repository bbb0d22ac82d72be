' Writes bound NAME and GLOBALCHANGEDATAFORMITEM values into an existing GlobalChangeAddFormData
' object and neither loads nor saves it. It is the two-field counterpart of
' GlobalChangeAddForm2AssignValues.
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.GlobalChangeInstance
	<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "GlobalChangeAddForm (Assign Values)")> _
	Public NotInheritable Class GlobalChangeAddFormAssignValues
			Inherits FormDataAssignValues(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.GlobalChangeInstance.GlobalChangeAddFormData)
		Public Property NAME() As InArgument(Of String)
		Public Property GLOBALCHANGEDATAFORMITEM() As InArgument(Of String)
		''' <summary>
		''' An argument with no expression is skipped, so its field keeps whatever value fd already
		''' held. A bound expression may still set either string field to Nothing.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.GlobalChangeInstance.GlobalChangeAddFormData)
			Dim arg As Activity = Me.NAME.Expression
			If arg IsNot Nothing Then
				fd.NAME = Me.NAME.Get(context)
			End If
			arg = Me.GLOBALCHANGEDATAFORMITEM.Expression
			If arg IsNot Nothing Then
				fd.GLOBALCHANGEDATAFORMITEM = Me.GLOBALCHANGEDATAFORMITEM.Get(context)
			End If
		End Sub
		Public Sub New()
			MyBase.New()
		End Sub
	End Class
End Namespace

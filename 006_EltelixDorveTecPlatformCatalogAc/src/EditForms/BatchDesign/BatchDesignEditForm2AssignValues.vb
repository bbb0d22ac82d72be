' Workflow activity that edits a BatchDesignEditForm2Data object passed to it, with no loading or
' saving of its own. Each of the four arguments is copied into the field of the same name only
' when that argument has an expression bound.
Imports System.Activities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchDesign
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.BatchDesign
	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0"), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "BatchDesignEditForm2 (Assign Values)")> _
	Public NotInheritable Class BatchDesignEditForm2AssignValues
		Inherits FormDataAssignValues(Of BatchDesignEditForm2Data)

		Public Property NAME As InArgument(Of String)
		Public Property DESCRIPTION As InArgument(Of String)
		Public Property BATCHWORKFLOWID As InArgument(Of Guid?)
		Public Property BATCHFIELDS As InArgument(Of String)

		Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As BatchDesignEditForm2Data)
			' Because unbound arguments leave their fields untouched, several of these activities
			' can each set a different subset of fields on one data object.
			If Me.NAME.Expression IsNot Nothing Then
				fd.NAME = Me.NAME.Get(context)
			End If

			If Me.DESCRIPTION.Expression IsNot Nothing Then
				fd.DESCRIPTION = Me.DESCRIPTION.Get(context)
			End If

			If Me.BATCHWORKFLOWID.Expression IsNot Nothing Then
				fd.BATCHWORKFLOWID = Me.BATCHWORKFLOWID.Get(context)
			End If

			If Me.BATCHFIELDS.Expression IsNot Nothing Then
				fd.BATCHFIELDS = Me.BATCHFIELDS.Get(context)
			End If

		End Sub
	End Class

End Namespace

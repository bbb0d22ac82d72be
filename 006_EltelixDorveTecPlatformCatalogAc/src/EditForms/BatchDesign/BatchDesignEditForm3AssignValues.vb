' Workflow activity that edits a BatchDesignEditForm3Data object in place with no loading or
' saving of its own. It copies each argument that has a bound expression into the same-named
' field, and covers the four fields of the earlier forms plus SITEID.
Imports System.Activities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchDesign
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.BatchDesign
	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0"), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "BatchDesignEditForm3 (Assign Values)")> _
	Public NotInheritable Class BatchDesignEditForm3AssignValues
		Inherits FormDataAssignValues(Of BatchDesignEditForm3Data)

		Public Property NAME As InArgument(Of String)
		Public Property DESCRIPTION As InArgument(Of String)
		Public Property BATCHWORKFLOWID As InArgument(Of Guid?)
		Public Property BATCHFIELDS As InArgument(Of String)
		''' <summary>
		''' Like BATCHWORKFLOWID, this is a nullable Guid. A bound expression that yields Nothing
		''' clears the site ID, while an unbound argument keeps it.
		''' </summary>
		Public Property SITEID As InArgument(Of Guid?)

		Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As BatchDesignEditForm3Data)
			' The five checks are independent and each writes a different field. For example,
			' binding only SITEID changes fd.SITEID alone.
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

			If Me.SITEID.Expression IsNot Nothing Then
				fd.SITEID = Me.SITEID.Get(context)
			End If

		End Sub
	End Class

End Namespace

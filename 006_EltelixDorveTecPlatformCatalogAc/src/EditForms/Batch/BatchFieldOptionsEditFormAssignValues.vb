' Sets BATCHFIELDS and CREATECUSTOMBATCH on an existing BatchFieldOptionsEditFormData from
' workflow arguments, without loading or saving it. The FormDataAssignValues base passes in the
' form data object that this override writes into.
Imports System.Activities

Namespace EditForms.Batch

	<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
		Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), _
		"Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "BatchFieldOptionsEditForm (Assign Values)")> _
	Public NotInheritable Class BatchFieldOptionsEditFormAssignValues
		Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.FormDataAssignValues(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Batch.BatchFieldOptionsEditFormData)
		Public Overloads Property BATCHFIELDS As InArgument(Of String)
		Public Overloads Property CREATECUSTOMBATCH As InArgument(Of System.Nullable(Of Global.System.Boolean))
		''' <summary>
		''' Only arguments with an Expression are copied, so unbound ones keep whatever the form
		''' data already holds. A bound one overwrites the field even with Nothing.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Batch.BatchFieldOptionsEditFormData)
			If Not (Me.BATCHFIELDS.Expression Is Nothing) Then fd.BATCHFIELDS = Me.BATCHFIELDS.Get(context)
			If Not (Me.CREATECUSTOMBATCH.Expression Is Nothing) Then fd.CREATECUSTOMBATCH = Me.CREATECUSTOMBATCH.Get(context)
		End Sub

	End Class

End Namespace

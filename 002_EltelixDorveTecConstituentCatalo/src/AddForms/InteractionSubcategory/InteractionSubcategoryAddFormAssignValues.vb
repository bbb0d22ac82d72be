' Workflow step that only copies the bound ID and NAME arguments onto interaction subcategory add
' form data, using the same per-field rule as InteractionSubcategoryAddForm.
Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.InteractionSubcategory
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.InteractionSubcategory
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
		ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
			"Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "InteractionSubcategoryAddForm (Assign Values)")> _
	Public NotInheritable Class InteractionSubcategoryAddFormAssignValues
		Inherits FormDataAssignValues(Of InteractionSubcategoryAddFormData)

		Public Property ID As InArgument(Of System.Nullable(Of System.Guid))
		Public Property NAME As InArgument(Of String)

		Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As InteractionSubcategoryAddFormData)

			' If only NAME is bound, fd.NAME changes and fd.ID stays as it was.
			If ID.Expression IsNot Nothing Then
				fd.ID = ID.Get(context)
			End If

			If NAME.Expression IsNot Nothing Then
				fd.NAME = NAME.Get(context)
			End If


		End Sub

	End Class
End Namespace

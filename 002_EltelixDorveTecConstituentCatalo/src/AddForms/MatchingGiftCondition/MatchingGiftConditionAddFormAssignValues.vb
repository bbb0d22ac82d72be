' Standalone assign step for matching gift condition add form data. It copies each of the seven
' workflow arguments onto the matching field of fd, but only those bound to an expression, with
' the same rule and field list as MatchingGiftConditionAddForm.
Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.MatchingGiftCondition
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.MatchingGiftCondition
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
		ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
			"Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "MatchingGiftConditionAddForm (Assign Values)")> _
	Public NotInheritable Class MatchingGiftConditionAddFormAssignValues
		Inherits FormDataAssignValues(Of MatchingGiftConditionAddFormData)

		Public Property MATCHINGGIFTCONDITIONTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))
		Public Property MATCHINGFACTOR As InArgument(Of Decimal)
		Public Property MINMATCHPERGIFT As InArgument(Of System.Nullable(Of Decimal))
		Public Property MAXMATCHPERGIFT As InArgument(Of System.Nullable(Of Decimal))
		Public Property MAXMATCHANNUAL As InArgument(Of System.Nullable(Of Decimal))
		Public Property MAXMATCHTOTAL As InArgument(Of System.Nullable(Of Decimal))
		Public Property NOTES As InArgument(Of String)

		''' <summary>
		''' This copy routine and the one in MatchingGiftConditionAddForm are written separately, so
		''' a field added to one is not picked up by the other.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As MatchingGiftConditionAddFormData)

			If MATCHINGGIFTCONDITIONTYPECODEID.Expression IsNot Nothing Then
				fd.MATCHINGGIFTCONDITIONTYPECODEID = MATCHINGGIFTCONDITIONTYPECODEID.Get(context)
			End If

			' MATCHINGFACTOR is a non-nullable Decimal, so the Expression test is the only way to
			' tell "not set" from 0. A bound expression yielding 0 writes 0, while an unbound
			' argument writes nothing.
			If MATCHINGFACTOR.Expression IsNot Nothing Then
				fd.MATCHINGFACTOR = MATCHINGFACTOR.Get(context)
			End If

			If MINMATCHPERGIFT.Expression IsNot Nothing Then
				fd.MINMATCHPERGIFT = MINMATCHPERGIFT.Get(context)
			End If

			If MAXMATCHPERGIFT.Expression IsNot Nothing Then
				fd.MAXMATCHPERGIFT = MAXMATCHPERGIFT.Get(context)
			End If

			If MAXMATCHANNUAL.Expression IsNot Nothing Then
				fd.MAXMATCHANNUAL = MAXMATCHANNUAL.Get(context)
			End If

			If MAXMATCHTOTAL.Expression IsNot Nothing Then
				fd.MAXMATCHTOTAL = MAXMATCHTOTAL.Get(context)
			End If

			If NOTES.Expression IsNot Nothing Then
				fd.NOTES = NOTES.Get(context)
			End If


		End Sub

	End Class
End Namespace

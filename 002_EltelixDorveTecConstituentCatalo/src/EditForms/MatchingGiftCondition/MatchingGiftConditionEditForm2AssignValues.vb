' Copies bound workflow argument values onto a MatchingGiftConditionEditForm2Data object, without
' loading or saving it. It covers the same amount and notes fields as the first edit form. It also
' covers the condition type code id and the match type and revenue type codes. A field changes
' only when its argument has an expression; every other field keeps the value the form data
' already held.
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.MatchingGiftCondition
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Activities
Imports System.Activities.Validation

Namespace EditForms.MatchingGiftCondition

	<ActivityToolboxInfoAttribute(
		GetType(ActivityToolboxInfoAttribute), 
		"Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png",
		"MatchingGiftConditionEditForm2 (Assign Values)")>
	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class MatchingGiftConditionEditForm2AssignValues
	    Inherits FormDataAssignValues(Of MatchingGiftConditionEditForm2Data)

		''' <summary>
		''' A nullable Guid. Binding it to an expression that yields Nothing clears the type code
		''' id, while leaving it unbound keeps the current one.
		''' </summary>
		Public Property MATCHINGGIFTCONDITIONTYPECODEID as InArgument(Of Nullable(Of System.Guid))

		Public Property MATCHINGFACTOR as InArgument(Of Decimal)

		Public Property MINMATCHPERGIFT as InArgument(Of Nullable(Of Decimal))

		Public Property MAXMATCHPERGIFT as InArgument(Of Nullable(Of Decimal))

		Public Property MAXMATCHANNUAL as InArgument(Of Nullable(Of Decimal))

		Public Property MAXMATCHTOTAL as InArgument(Of Nullable(Of Decimal))

		Public Property NOTES as InArgument(Of String)

		''' <summary>
		''' Typed with the enumeration nested in the form-data class, so only that enumeration's
		''' values can be assigned. Because the type isn't nullable, this argument can't clear the
		''' field.
		''' </summary>
		Public Property MATCHTYPECODE as InArgument(Of MatchingGiftConditionEditForm2Data.MATCHTYPECODEVALUES)

		Public Property REVENUETYPECODE as InArgument(Of MatchingGiftConditionEditForm2Data.REVENUETYPECODEVALUES)

		Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As MatchingGiftConditionEditForm2Data)
			' Every block follows the same rule: Get runs only when an expression is bound. For
			' example, with just NOTES and MATCHTYPECODE bound, those two fields change and the
			' other seven stay as they were.
			If Me.MATCHINGGIFTCONDITIONTYPECODEID.Expression IsNot Nothing Then 
				fd.MATCHINGGIFTCONDITIONTYPECODEID = Me.MATCHINGGIFTCONDITIONTYPECODEID.Get(context)
			End If

			If Me.MATCHINGFACTOR.Expression IsNot Nothing Then 
				fd.MATCHINGFACTOR = Me.MATCHINGFACTOR.Get(context)
			End If

			If Me.MINMATCHPERGIFT.Expression IsNot Nothing Then 
				fd.MINMATCHPERGIFT = Me.MINMATCHPERGIFT.Get(context)
			End If

			If Me.MAXMATCHPERGIFT.Expression IsNot Nothing Then 
				fd.MAXMATCHPERGIFT = Me.MAXMATCHPERGIFT.Get(context)
			End If

			If Me.MAXMATCHANNUAL.Expression IsNot Nothing Then 
				fd.MAXMATCHANNUAL = Me.MAXMATCHANNUAL.Get(context)
			End If

			If Me.MAXMATCHTOTAL.Expression IsNot Nothing Then 
				fd.MAXMATCHTOTAL = Me.MAXMATCHTOTAL.Get(context)
			End If

			If Me.NOTES.Expression IsNot Nothing Then 
				fd.NOTES = Me.NOTES.Get(context)
			End If

			If Me.MATCHTYPECODE.Expression IsNot Nothing Then 
				fd.MATCHTYPECODE = Me.MATCHTYPECODE.Get(context)
			End If

			If Me.REVENUETYPECODE.Expression IsNot Nothing Then 
				fd.REVENUETYPECODE = Me.REVENUETYPECODE.Get(context)
			End If
		End Sub
	End Class
End Namespace

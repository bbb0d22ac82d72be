' Writes bound argument values onto a MatchingGiftConditionEditFormData object: the matching
' factor, the per-gift, annual and total limits, and the notes. It neither loads nor saves. Its
' field handling is the same as AssignValuesToFormData in MatchingGiftConditionEditForm, so
' unbound arguments leave their fields as they were.
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.MatchingGiftCondition
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Activities
Imports System.Activities.Validation

Namespace EditForms.MatchingGiftCondition

	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	<ActivityToolboxInfoAttribute(
		GetType(ActivityToolboxInfoAttribute), 
		"Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png",
		"MatchingGiftConditionEditForm (Assign Values)")>
	Public NotInheritable Class MatchingGiftConditionEditFormAssignValues
	    Inherits FormDataAssignValues(Of MatchingGiftConditionEditFormData)

		''' <summary>
		''' Not nullable, so when bound it always writes a number, and the factor can't be cleared
		''' from this activity.
		''' </summary>
		Public Property MATCHINGFACTOR as InArgument(Of Decimal)

		''' <summary>
		''' Nullable limit. An expression that yields Nothing clears the field, which is different
		''' from leaving the argument unbound, where the field is not touched.
		''' </summary>
		Public Property MINMATCHPERGIFT as InArgument(Of Nullable(Of Decimal))

		Public Property MAXMATCHPERGIFT as InArgument(Of Nullable(Of Decimal))

		Public Property MAXMATCHANNUAL as InArgument(Of Nullable(Of Decimal))

		Public Property MAXMATCHTOTAL as InArgument(Of Nullable(Of Decimal))

		Public Property NOTES as InArgument(Of String)

		Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As MatchingGiftConditionEditFormData)
			' Unbound arguments are skipped. For example, with only MAXMATCHTOTAL bound to 5000,
			' that field becomes 5000 and the other five keep their values.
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
		End Sub
	End Class
End Namespace

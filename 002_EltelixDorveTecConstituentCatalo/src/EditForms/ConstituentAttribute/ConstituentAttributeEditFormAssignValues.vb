' Workflow activity that writes bound input arguments onto constituent attribute form data, one
' argument per value slot plus a comment. Each slot is copied independently when its argument has
' an expression, so nothing here stops several differently typed values from being set at once,
' and unbound slots keep their existing values.
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentAttribute

Namespace EditForms.ConstituentAttribute

	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	<Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentAttributeEditForm (Assign Values)")> _
	Public NotInheritable Class ConstituentAttributeEditFormAssignValues
		Inherits Eltelix.DorveTec.Workflow.CatalogActivities.FormDataAssignValues(Of ConstituentAttributeEditFormData)

		Public Property STRINGVALUE As System.Activities.InArgument(Of String)

		Public Property NUMBERVALUE As System.Activities.InArgument(Of System.Nullable(Of Integer))

		Public Property MONEYVALUE As System.Activities.InArgument(Of System.Nullable(Of Decimal))

		Public Property DATEVALUE As System.Activities.InArgument(Of System.Nullable(Of Date))

		''' <summary>
		''' BOOLEANVALUE is typed by the form data's nested BOOLEANVALUEVALUES type rather than
		''' Boolean or a nullable, so the bound expression has to produce that type.
		''' </summary>
		Public Property BOOLEANVALUE As System.Activities.InArgument(Of ConstituentAttributeEditFormData.BOOLEANVALUEVALUES)

		Public Property CODETABLEVALUE As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

		''' <summary>
		''' FuzzyDate and HourMinute values are taken as whole objects from the expression and
		''' assigned directly, not built from parts here.
		''' </summary>
		Public Property FUZZYDATEVALUE As System.Activities.InArgument(Of FuzzyDate)

		Public Property CONSTITUENTIDVALUE As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

		Public Property HOURMINUTEVALUE As System.Activities.InArgument(Of HourMinute)

		Public Property MEMOVALUE As System.Activities.InArgument(Of String)

		Public Property COMMENT As System.Activities.InArgument(Of String)

		''' <summary>
		''' Copies each bound argument to the field of the same name in declaration order; the order
		''' has no effect because no field depends on another.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As ConstituentAttributeEditFormData)

			' For example, with only NUMBERVALUE bound to 5 and COMMENT bound to Nothing,
			' NUMBERVALUE becomes 5, COMMENT is cleared, and the other nine fields stay as they
			' were.
			If Not Me.STRINGVALUE.Expression Is Nothing Then
				fd.STRINGVALUE = Me.STRINGVALUE.Get(context)
			End If

			If Not Me.NUMBERVALUE.Expression Is Nothing Then
				fd.NUMBERVALUE = Me.NUMBERVALUE.Get(context)
			End If

			If Not Me.MONEYVALUE.Expression Is Nothing Then
				fd.MONEYVALUE = Me.MONEYVALUE.Get(context)
			End If

			If Not Me.DATEVALUE.Expression Is Nothing Then
				fd.DATEVALUE = Me.DATEVALUE.Get(context)
			End If

			If Not Me.BOOLEANVALUE.Expression Is Nothing Then
				fd.BOOLEANVALUE = Me.BOOLEANVALUE.Get(context)
			End If

			If Not Me.CODETABLEVALUE.Expression Is Nothing Then
				fd.CODETABLEVALUE = Me.CODETABLEVALUE.Get(context)
			End If

			If Not Me.FUZZYDATEVALUE.Expression Is Nothing Then
				fd.FUZZYDATEVALUE = Me.FUZZYDATEVALUE.Get(context)
			End If

			If Not Me.CONSTITUENTIDVALUE.Expression Is Nothing Then
				fd.CONSTITUENTIDVALUE = Me.CONSTITUENTIDVALUE.Get(context)
			End If

			If Not Me.HOURMINUTEVALUE.Expression Is Nothing Then
				fd.HOURMINUTEVALUE = Me.HOURMINUTEVALUE.Get(context)
			End If

			If Not Me.MEMOVALUE.Expression Is Nothing Then
				fd.MEMOVALUE = Me.MEMOVALUE.Get(context)
			End If

			If Not Me.COMMENT.Expression Is Nothing Then
				fd.COMMENT = Me.COMMENT.Get(context)
			End If

		End Sub
	End Class

End Namespace

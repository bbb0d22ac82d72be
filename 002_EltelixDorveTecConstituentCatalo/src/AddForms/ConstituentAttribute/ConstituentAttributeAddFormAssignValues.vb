' Workflow activity that copies up to fifteen attribute arguments onto an existing
' ConstituentAttributeAddFormData object, skipping any argument left without an expression. There
' are value fields for many kinds of data: text, number, money, date, yes/no, code table, fuzzy
' date, constituent, hour and minute, and memo. Comment, start and end date, and currency fields
' sit beside them. Every bound field is written without checking which kind suits the chosen
' attribute category.
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentAttribute
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports System.Activities

Namespace AddForms.ConstituentAttribute
	<GeneratedCode("BBMetalWeb", "2010.7.1.0"), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentAttributeAddForm (Assign Values)")> _
	Public NotInheritable Class ConstituentAttributeAddFormAssignValues
		Inherits FormDataAssignValues(Of ConstituentAttributeAddFormData)

		Public Property ATTRIBUTECATEGORYID As InArgument(Of Guid?)
		Public Property STRINGVALUE As InArgument(Of String)
		Public Property NUMBERVALUE As InArgument(Of Integer?)
		Public Property MONEYVALUE As InArgument(Of Decimal?)
		Public Property DATEVALUE As InArgument(Of Date?)
		''' <summary>
		''' BOOLEANVALUE takes the enumeration nested in the form data class, not a Boolean. Unlike
		''' the nullable fields, it cannot be set to an empty value.
		''' </summary>
		Public Property BOOLEANVALUE As InArgument(Of ConstituentAttributeAddFormData.BOOLEANVALUEVALUES)
		Public Property CODETABLEVALUE As InArgument(Of Guid?)
		''' <summary>
		''' FuzzyDate and HourMinute values are assigned as given, with no conversion in this
		''' activity.
		''' </summary>
		Public Property FUZZYDATEVALUE As InArgument(Of FuzzyDate)
		Public Property CONSTITUENTIDVALUE As InArgument(Of Guid?)
		Public Property HOURMINUTEVALUE As InArgument(Of HourMinute)
		Public Property MEMOVALUE As InArgument(Of String)
		Public Property COMMENT As InArgument(Of String)
		Public Property STARTDATE As InArgument(Of Date?)
		Public Property ENDDATE As InArgument(Of Date?)
		Public Property CURRENCYID As InArgument(Of Guid?)

		''' <summary>
		''' Each field gets its own independent check, in declaration order. If both STARTDATE and
		''' ENDDATE are bound, both are copied as given, with no check here that the start comes
		''' before the end.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentAttribute.ConstituentAttributeAddFormData)
			If ATTRIBUTECATEGORYID.Expression IsNot Nothing Then
				fd.ATTRIBUTECATEGORYID = ATTRIBUTECATEGORYID.Get(context)
			End If
			If STRINGVALUE.Expression IsNot Nothing Then
				fd.STRINGVALUE = STRINGVALUE.Get(context)
			End If
			If NUMBERVALUE.Expression IsNot Nothing Then
				fd.NUMBERVALUE = NUMBERVALUE.Get(context)
			End If
			If MONEYVALUE.Expression IsNot Nothing Then
				fd.MONEYVALUE = MONEYVALUE.Get(context)
			End If
			If DATEVALUE.Expression IsNot Nothing Then
				fd.DATEVALUE = DATEVALUE.Get(context)
			End If
			If BOOLEANVALUE.Expression IsNot Nothing Then
				fd.BOOLEANVALUE = BOOLEANVALUE.Get(context)
			End If
			If CODETABLEVALUE.Expression IsNot Nothing Then
				fd.CODETABLEVALUE = CODETABLEVALUE.Get(context)
			End If
			If FUZZYDATEVALUE.Expression IsNot Nothing Then
				fd.FUZZYDATEVALUE = FUZZYDATEVALUE.Get(context)
			End If
			If CONSTITUENTIDVALUE.Expression IsNot Nothing Then
				fd.CONSTITUENTIDVALUE = CONSTITUENTIDVALUE.Get(context)
			End If
			If HOURMINUTEVALUE.Expression IsNot Nothing Then
				fd.HOURMINUTEVALUE = HOURMINUTEVALUE.Get(context)
			End If
			If MEMOVALUE.Expression IsNot Nothing Then
				fd.MEMOVALUE = MEMOVALUE.Get(context)
			End If
			If COMMENT.Expression IsNot Nothing Then
				fd.COMMENT = COMMENT.Get(context)
			End If
			If STARTDATE.Expression IsNot Nothing Then
				fd.STARTDATE = STARTDATE.Get(context)
			End If
			If ENDDATE.Expression IsNot Nothing Then
				fd.ENDDATE = ENDDATE.Get(context)
			End If
			If CURRENCYID.Expression IsNot Nothing Then
				fd.CURRENCYID = CURRENCYID.Get(context)
			End If
		End Sub
	End Class
End Namespace

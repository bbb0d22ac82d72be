' Defines two workflow activities that put values into the constituent interaction attribute edit
' form data. The Assign Values activity only copies workflow argument values onto a form data
' object it is given. The edit form activity does the same copy, and it also loads that object
' from the web service for a record ID and reports the catalog spec's name, description and record
' type. Both classes declare the same fourteen input arguments and use the same copy rule. An
' argument is copied only when a workflow expression is bound to it, so an unbound field keeps
' whatever the form data already held.
Option Strict On

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentInteractionAttribute
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.ConstituentInteractionAttribute
''' <summary>
''' This activity has no load override, so the form data passed to its AssignValuesToFormData must
''' come from elsewhere in the workflow.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0"), _
ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentInteractionAttributeEditDataForm (Assign Values)")> _
Public NotInheritable Class ConstituentInteractionAttributeEditDataFormAssignValues
	Inherits Eltelix.DorveTec.Workflow.CatalogActivities.FormDataAssignValues(Of ConstituentInteractionAttributeEditDataFormData)

	''' <summary>
	''' Each argument is optional at design time. Leaving one unbound means the matching form data
	''' field is left untouched, not cleared.
	''' </summary>
	Public Property STRINGVALUE As System.Activities.InArgument(Of String)
	Public Property NUMBERVALUE As System.Activities.InArgument(Of System.Nullable(Of Integer))
	Public Property MONEYVALUE As System.Activities.InArgument(Of System.Nullable(Of Decimal))
	Public Property DATEVALUE As System.Activities.InArgument(Of System.Nullable(Of Date))
	''' <summary>
	''' The argument is typed as the form data's own nested BOOLEANVALUEVALUES type rather than
	''' Boolean, so the value goes into fd.BOOLEANVALUE with no conversion.
	''' </summary>
	Public Property BOOLEANVALUE As System.Activities.InArgument(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentInteractionAttribute.ConstituentInteractionAttributeEditDataFormData.BOOLEANVALUEVALUES)
	Public Property CODETABLEVALUE As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
	Public Property FUZZYDATEVALUE As System.Activities.InArgument(Of FuzzyDate)
	Public Property CONSTITUENTIDVALUE As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
	Public Property HOURMINUTEVALUE As System.Activities.InArgument(Of HourMinute)
	Public Property MEMOVALUE As System.Activities.InArgument(Of String)
	Public Property COMMENT As System.Activities.InArgument(Of String)
	Public Property STARTDATE As System.Activities.InArgument(Of System.Nullable(Of Date))
	Public Property ENDDATE As System.Activities.InArgument(Of System.Nullable(Of Date))
	Public Property CURRENCYID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

	''' <summary>
	''' Each argument's Expression is tested rather than its value, because a bound expression may
	''' yield Nothing and that Nothing must still be written. For example, with COMMENT bound to an
	''' expression that yields Nothing and STARTDATE unbound, fd.COMMENT becomes Nothing while
	''' fd.STARTDATE keeps its earlier value.
	''' </summary>
	Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As ConstituentInteractionAttributeEditDataFormData)
		If Me.STRINGVALUE.Expression IsNot Nothing Then fd.STRINGVALUE = Me.STRINGVALUE.Get(context)
		If Me.NUMBERVALUE.Expression IsNot Nothing Then fd.NUMBERVALUE = Me.NUMBERVALUE.Get(context)
		If Me.MONEYVALUE.Expression IsNot Nothing Then fd.MONEYVALUE = Me.MONEYVALUE.Get(context)
		If Me.DATEVALUE.Expression IsNot Nothing Then fd.DATEVALUE = Me.DATEVALUE.Get(context)
		If Me.BOOLEANVALUE.Expression IsNot Nothing Then fd.BOOLEANVALUE = Me.BOOLEANVALUE.Get(context)
		If Me.CODETABLEVALUE.Expression IsNot Nothing Then fd.CODETABLEVALUE = Me.CODETABLEVALUE.Get(context)
		If Me.FUZZYDATEVALUE.Expression IsNot Nothing Then fd.FUZZYDATEVALUE = Me.FUZZYDATEVALUE.Get(context)
		If Me.CONSTITUENTIDVALUE.Expression IsNot Nothing Then fd.CONSTITUENTIDVALUE = Me.CONSTITUENTIDVALUE.Get(context)
		If Me.HOURMINUTEVALUE.Expression IsNot Nothing Then fd.HOURMINUTEVALUE = Me.HOURMINUTEVALUE.Get(context)
		If Me.MEMOVALUE.Expression IsNot Nothing Then fd.MEMOVALUE = Me.MEMOVALUE.Get(context)
		If Me.COMMENT.Expression IsNot Nothing Then fd.COMMENT = Me.COMMENT.Get(context)
		If Me.STARTDATE.Expression IsNot Nothing Then fd.STARTDATE = Me.STARTDATE.Get(context)
		If Me.ENDDATE.Expression IsNot Nothing Then fd.ENDDATE = Me.ENDDATE.Get(context)
		If Me.CURRENCYID.Expression IsNot Nothing Then fd.CURRENCYID = Me.CURRENCYID.Get(context)
	End Sub

End Class

''' <summary>
''' This is the full edit form activity. It adds a load step on top of the same argument-copy rule,
''' so a loaded value survives for every argument left unbound.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0"), _
System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormDesigner)), _
ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentInteractionAttributeEditDataForm")> _
Public NotInheritable Class ConstituentInteractionAttributeEditDataForm
	Inherits Eltelix.DorveTec.Workflow.CatalogActivities.EditForm(Of ConstituentInteractionAttributeEditDataFormData)

	''' <summary>
	''' These are the same fourteen arguments as in the Assign Values activity. A field added to the
	''' form data becomes settable from a workflow only when it is added to both classes and to both
	''' AssignValuesToFormData bodies.
	''' </summary>
	Public Property STRINGVALUE As System.Activities.InArgument(Of String)
	Public Property NUMBERVALUE As System.Activities.InArgument(Of System.Nullable(Of Integer))
	Public Property MONEYVALUE As System.Activities.InArgument(Of System.Nullable(Of Decimal))
	Public Property DATEVALUE As System.Activities.InArgument(Of System.Nullable(Of Date))
	Public Property BOOLEANVALUE As System.Activities.InArgument(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentInteractionAttribute.ConstituentInteractionAttributeEditDataFormData.BOOLEANVALUEVALUES)
	Public Property CODETABLEVALUE As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
	Public Property FUZZYDATEVALUE As System.Activities.InArgument(Of FuzzyDate)
	Public Property CONSTITUENTIDVALUE As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
	Public Property HOURMINUTEVALUE As System.Activities.InArgument(Of HourMinute)
	Public Property MEMOVALUE As System.Activities.InArgument(Of String)
	Public Property COMMENT As System.Activities.InArgument(Of String)
	Public Property STARTDATE As System.Activities.InArgument(Of System.Nullable(Of Date))
	Public Property ENDDATE As System.Activities.InArgument(Of System.Nullable(Of Date))
	Public Property CURRENCYID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

	''' <summary>
	''' The copy logic matches the Assign Values activity line for line, so the two bodies must
	''' change together for both activities to behave the same.
	''' </summary>
	Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As ConstituentInteractionAttributeEditDataFormData)
		If Me.STRINGVALUE.Expression IsNot Nothing Then fd.STRINGVALUE = Me.STRINGVALUE.Get(context)
		If Me.NUMBERVALUE.Expression IsNot Nothing Then fd.NUMBERVALUE = Me.NUMBERVALUE.Get(context)
		If Me.MONEYVALUE.Expression IsNot Nothing Then fd.MONEYVALUE = Me.MONEYVALUE.Get(context)
		If Me.DATEVALUE.Expression IsNot Nothing Then fd.DATEVALUE = Me.DATEVALUE.Get(context)
		If Me.BOOLEANVALUE.Expression IsNot Nothing Then fd.BOOLEANVALUE = Me.BOOLEANVALUE.Get(context)
		If Me.CODETABLEVALUE.Expression IsNot Nothing Then fd.CODETABLEVALUE = Me.CODETABLEVALUE.Get(context)
		If Me.FUZZYDATEVALUE.Expression IsNot Nothing Then fd.FUZZYDATEVALUE = Me.FUZZYDATEVALUE.Get(context)
		If Me.CONSTITUENTIDVALUE.Expression IsNot Nothing Then fd.CONSTITUENTIDVALUE = Me.CONSTITUENTIDVALUE.Get(context)
		If Me.HOURMINUTEVALUE.Expression IsNot Nothing Then fd.HOURMINUTEVALUE = Me.HOURMINUTEVALUE.Get(context)
		If Me.MEMOVALUE.Expression IsNot Nothing Then fd.MEMOVALUE = Me.MEMOVALUE.Get(context)
		If Me.COMMENT.Expression IsNot Nothing Then fd.COMMENT = Me.COMMENT.Get(context)
		If Me.STARTDATE.Expression IsNot Nothing Then fd.STARTDATE = Me.STARTDATE.Get(context)
		If Me.ENDDATE.Expression IsNot Nothing Then fd.ENDDATE = Me.ENDDATE.Get(context)
		If Me.CURRENCYID.Expression IsNot Nothing Then fd.CURRENCYID = Me.CURRENCYID.Get(context)
	End Sub

	''' <summary>
	''' Delegates to the web API client's shared LoadData with the provider and record ID passed in,
	''' and returns its result unchanged. The context argument is not used here.
	''' </summary>
	Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As ConstituentInteractionAttributeEditDataFormData
		Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentInteractionAttribute.ConstituentInteractionAttributeEditDataForm.LoadData(provider, recordId)
	End Function

	''' <summary>
	''' The catalog name, description and record type are constant strings, so they are the same for
	''' every record this activity handles.
	''' </summary>
	Public Overrides ReadOnly Property CatalogSpecName As String
		Get
			Return "Constituent Interaction Attribute Edit Data Form"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecDescription As String
		Get
			Return "Data form for editing a constituent interaction attribute."
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecRecordType As String
		Get
			Return "Constituent Interaction Attribute"
		End Get
	End Property

End Class

End Namespace

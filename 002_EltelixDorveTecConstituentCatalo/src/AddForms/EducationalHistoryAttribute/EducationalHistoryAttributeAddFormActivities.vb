' Exposes the educational history attribute add form to workflows as two activities whose
' arguments mirror the fields of EducationalHistoryAttributeAddFormData. The first supplies both a
' load step and an assignment step. The load step asks the web API client for the form data of a
' context record. The assignment step copies each bound workflow argument onto that data. The
' second activity has the assignment step alone. Both follow the same rule: an argument with no
' expression leaves its field as it was. Both argument lists and both copy methods name the same
' fields, so a field added to the form data must be added in four places.
Imports System.Activities

Namespace AddForms.EducationalHistoryAttribute

	''' <summary>
	''' A workflow activity for adding an educational history attribute. It overrides the two hooks
	''' of its AddForm base, one that loads the form data and one that applies argument values to
	''' it, and it supplies the catalog strings that describe the form.
	''' </summary>
	<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
	System.ComponentModel.Designer(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.AddFormDesigner)), _
	Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "EducationalHistoryAttributeAddForm")> _
	Public NotInheritable Class EducationalHistoryAttributeAddForm
		Inherits Eltelix.DorveTec.Workflow.CatalogActivities.AddForm(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.EducationalHistoryAttribute.EducationalHistoryAttributeAddFormData)

		''' <summary>
		''' Each argument carries one field value. Value-type fields use nullable types such as
		''' Guid? and Date?, so an expression that yields Nothing passes Nothing through to the
		''' field. BOOLEANVALUE uses the form data's own BOOLEANVALUEVALUES type rather than
		''' Boolean.
		''' </summary>
		Public Property ATTRIBUTECATEGORYID As InArgument(Of Guid?)
		Public Property STRINGVALUE As InArgument(Of String)
		Public Property NUMBERVALUE As InArgument(Of Integer?)
		Public Property MONEYVALUE As InArgument(Of Decimal?)
		Public Property DATEVALUE As InArgument(Of Date?)
		Public Property BOOLEANVALUE As InArgument(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.EducationalHistoryAttribute.EducationalHistoryAttributeAddFormData.BOOLEANVALUEVALUES)
		Public Property CODETABLEVALUE As InArgument(Of Guid?)
		Public Property FUZZYDATEVALUE As InArgument(Of FuzzyDate)
		Public Property CONSTITUENTIDVALUE As InArgument(Of Guid?)
		Public Property HOURMINUTEVALUE As InArgument(Of HourMinute)
		Public Property MEMOVALUE As InArgument(Of String)
		Public Property COMMENT As InArgument(Of String)
		Public Property STARTDATE As InArgument(Of Date?)
		Public Property ENDDATE As InArgument(Of Date?)
		Public Property CURRENCYID As InArgument(Of Guid?)

		''' <summary>
		''' Copies arguments onto the form data field by field, in the same order as the argument
		''' list.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.EducationalHistoryAttribute.EducationalHistoryAttributeAddFormData)

			' An argument is evaluated only when it has an expression; otherwise the field keeps
			' its current value instead of being overwritten with Nothing. For example, if only
			' COMMENT is bound to "Transferred", fd.COMMENT becomes "Transferred" and the other
			' fourteen fields stay unchanged.
			If Me.ATTRIBUTECATEGORYID.Expression IsNot Nothing Then fd.ATTRIBUTECATEGORYID = Me.ATTRIBUTECATEGORYID.Get(context)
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
		''' Loads through the client's shared LoadData method, passing the provider and the context
		''' record ID unchanged. The catalog metadata below declares that context as an Educational
		''' History record.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As WebAPI.DorveTecWebServiceProvider, contextRecordId As String) As WebApiClient.AddForms.EducationalHistoryAttribute.EducationalHistoryAttributeAddFormData
			Return WebApiClient.AddForms.EducationalHistoryAttribute.EducationalHistoryAttributeAddForm.LoadData(provider, contextRecordId)
		End Function


		''' <summary>
		''' The four catalog properties are fixed strings: the form's name, its description, the
		''' record type it adds and the type of its context record.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Educational History Attribute Add Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Data form for adding an educational history attribute"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Educational History Attribute"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return "Educational History"
			End Get
		End Property
	End Class

	''' <summary>
	''' An assign-only activity with the same fifteen arguments as
	''' EducationalHistoryAttributeAddForm. It has no load override and no catalog strings, so it
	''' only copies bound arguments onto the form data its FormDataAssignValues base passes in.
	''' </summary>
	<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
	Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "EducationalHistoryAttributeAddForm (Assign Values)")> _
	Public NotInheritable Class EducationalHistoryAttributeAddFormAssignValues
		Inherits Eltelix.DorveTec.Workflow.CatalogActivities.FormDataAssignValues(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.EducationalHistoryAttribute.EducationalHistoryAttributeAddFormData)

		Public Property ATTRIBUTECATEGORYID As InArgument(Of Guid?)
		Public Property STRINGVALUE As InArgument(Of String)
		Public Property NUMBERVALUE As InArgument(Of Integer?)
		Public Property MONEYVALUE As InArgument(Of Decimal?)
		Public Property DATEVALUE As InArgument(Of Date?)
		Public Property BOOLEANVALUE As InArgument(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.EducationalHistoryAttribute.EducationalHistoryAttributeAddFormData.BOOLEANVALUEVALUES)
		Public Property CODETABLEVALUE As InArgument(Of Guid?)
		Public Property FUZZYDATEVALUE As InArgument(Of FuzzyDate)
		Public Property CONSTITUENTIDVALUE As InArgument(Of Guid?)
		Public Property HOURMINUTEVALUE As InArgument(Of HourMinute)
		Public Property MEMOVALUE As InArgument(Of String)
		Public Property COMMENT As InArgument(Of String)
		Public Property STARTDATE As InArgument(Of Date?)
		Public Property ENDDATE As InArgument(Of Date?)
		Public Property CURRENCYID As InArgument(Of Guid?)

		''' <summary>
		''' Identical to the copy in EducationalHistoryAttributeAddForm, with the same skip-unbound
		''' rule. Keep the two in step so that an argument behaves the same in either activity.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.EducationalHistoryAttribute.EducationalHistoryAttributeAddFormData)

			If Me.ATTRIBUTECATEGORYID.Expression IsNot Nothing Then fd.ATTRIBUTECATEGORYID = Me.ATTRIBUTECATEGORYID.Get(context)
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

End Namespace

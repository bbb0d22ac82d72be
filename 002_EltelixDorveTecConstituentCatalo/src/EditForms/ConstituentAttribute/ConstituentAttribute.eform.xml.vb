' Wraps the constituent attribute edit form as a workflow activity: it loads the form data for a
' record through the web API client, then copies values supplied by the workflow onto that data.
' Each InArgument property mirrors one field of ConstituentAttributeEditFormData.
' AssignValuesToFormData copies only the arguments that are bound, so unbound fields keep whatever
' the load returned. The three catalog properties give fixed text that names the spec, describes
' it and states its record type. The inherited EditForm class decides when the load and assign
' overrides run.
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.ConstituentAttribute
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
	<System.ComponentModel.Designer(GetType(EditFormDesigner))>
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentAttributeEditForm")>
	Public NotInheritable Class ConstituentAttributeEditForm
		Inherits EditForm(Of WebApiClient.EditForms.ConstituentAttribute.ConstituentAttributeEditFormData)

		''' <summary>
		''' Each argument below feeds the form-data field of the same name, and leaving one unbound
		''' in the workflow means that field is not touched.
		''' </summary>
		Public Property STRINGVALUE As System.Activities.InArgument(Of String)
		Public Property NUMBERVALUE As System.Activities.InArgument(Of System.Nullable(Of Integer))
		Public Property MONEYVALUE As System.Activities.InArgument(Of System.Nullable(Of Decimal))
		Public Property DATEVALUE As System.Activities.InArgument(Of System.Nullable(Of DateTime))
		Public Property BOOLEANVALUE As System.Activities.InArgument(Of WebApiClient.EditForms.ConstituentAttribute.ConstituentAttributeEditFormData.BOOLEANVALUEVALUES)
		Public Property CODETABLEVALUE As System.Activities.InArgument(Of System.Nullable(Of Guid))
		Public Property FUZZYDATEVALUE As System.Activities.InArgument(Of FuzzyDate)
		Public Property CONSTITUENTIDVALUE As System.Activities.InArgument(Of System.Nullable(Of Guid))
		Public Property HOURMINUTEVALUE As System.Activities.InArgument(Of HourMinute)
		Public Property MEMOVALUE As System.Activities.InArgument(Of String)
		Public Property COMMENT As System.Activities.InArgument(Of String)

		Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As WebApiClient.EditForms.ConstituentAttribute.ConstituentAttributeEditFormData)

			' An argument counts as supplied only when it has an expression. A bound expression
			' that yields Nothing still overwrites: binding NUMBERVALUE to Nothing clears a loaded
			' 5, while leaving it unbound keeps the 5.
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
		End Sub

		Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, recordId As String) As WebApiClient.EditForms.ConstituentAttribute.ConstituentAttributeEditFormData

			' Loading is delegated entirely to the generated client's LoadData with the given
			' provider and record id, and its result is returned without any field being adjusted
			' here.
			Dim fd As WebApiClient.EditForms.ConstituentAttribute.ConstituentAttributeEditFormData = WebApiClient.EditForms.ConstituentAttribute.ConstituentAttributeEditForm.LoadData(provider, recordId)
			Return fd
		End Function

		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Constituent Attribute Edit Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Edits an attribute on a constituent record."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Constituent Attribute"
			End Get
		End Property

	End Class

End Namespace

' Splits the second constituent attribute edit form into three workflow activities that share the
' ConstituentAttributeEditForm2Data type: one loads the data for a record, one copies workflow
' values onto a data object, and one stands for saving it. Because all three use the same data
' type, a data object from the load activity can be passed to the assign activity and then to the
' save activity. The load and save activities report the same catalog name, description and record
' type, so they describe the same form spec. Compared with the first edit form, this data carries
' three more fields: start date, end date and currency id.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.ConstituentAttribute

	''' <summary>
	''' The load activity's only logic beyond its catalog text is fetching the form data for a
	''' record id.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")>
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "ConstituentAttributeEditForm2 (Load)")>
	<System.ComponentModel.Designer(GetType(EditFormLoadDesigner))>
	Public NotInheritable Class ConstituentAttributeEditForm2Load
		Inherits EditFormLoad(Of WebApiClient.EditForms.ConstituentAttribute.ConstituentAttributeEditForm2Data)

		Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, recordId As String) As WebApiClient.EditForms.ConstituentAttribute.ConstituentAttributeEditForm2Data
			' Fetching is left entirely to the generated client's LoadData for this form, called
			' with the supplied provider and record id, and the result is returned as is.
			Dim fd As WebApiClient.EditForms.ConstituentAttribute.ConstituentAttributeEditForm2Data = WebApiClient.EditForms.ConstituentAttribute.ConstituentAttributeEditForm2.LoadData(provider, recordId)
			Return fd
		End Function


        ''' <summary>
        ''' These three values match the save activity's word for word, and changing one side alone
        ''' would make the pair report different specs.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Constituent Attribute Edit Form 2"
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

	''' <summary>
	''' The save activity overrides nothing but its catalog text, so all of its save behaviour comes
	''' from the inherited EditFormSave class.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentAttributeEditForm2 (Save)")>
	<System.ComponentModel.Designer(GetType(EditFormSaveDesigner))>
	Public NotInheritable Class ConstituentAttributeEditForm2Save
		Inherits EditFormSave(Of WebApiClient.EditForms.ConstituentAttribute.ConstituentAttributeEditForm2Data)

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Constituent Attribute Edit Form 2"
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

	''' <summary>
	''' Edits an attribute on a constituent record.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
	<Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentAttributeEditForm2 (Assign Values)")>
	Public NotInheritable Class ConstituentAttributeEditForm2AssignValues
		Inherits Eltelix.DorveTec.Workflow.CatalogActivities.FormDataAssignValues(Of WebApiClient.EditForms.ConstituentAttribute.ConstituentAttributeEditForm2Data)

		''' <summary>
		''' Each argument maps to the same-named field of the form data. Only arguments bound to an
		''' expression are written, so an unbound one leaves the existing field value in place.
		''' </summary>
		Public Property STRINGVALUE As System.Activities.InArgument(Of String)
		Public Property NUMBERVALUE As System.Activities.InArgument(Of System.Nullable(Of Integer))
		Public Property MONEYVALUE As System.Activities.InArgument(Of System.Nullable(Of Decimal))
		Public Property DATEVALUE As System.Activities.InArgument(Of System.Nullable(Of DateTime))
		Public Property BOOLEANVALUE As System.Activities.InArgument(Of WebApiClient.EditForms.ConstituentAttribute.ConstituentAttributeEditForm2Data.BOOLEANVALUEVALUES)
		Public Property CODETABLEVALUE As System.Activities.InArgument(Of System.Nullable(Of Guid))
		Public Property FUZZYDATEVALUE As System.Activities.InArgument(Of FuzzyDate)
		Public Property CONSTITUENTIDVALUE As System.Activities.InArgument(Of System.Nullable(Of Guid))
		Public Property HOURMINUTEVALUE As System.Activities.InArgument(Of HourMinute)
		Public Property MEMOVALUE As System.Activities.InArgument(Of String)
		Public Property COMMENT As System.Activities.InArgument(Of String)
		''' <summary>
		''' Start date, end date and currency id exist only on this second form's data and have no
		''' matching arguments in the first edit form.
		''' </summary>
		Public Property STARTDATE As System.Activities.InArgument(Of System.Nullable(Of DateTime))
		Public Property ENDDATE As System.Activities.InArgument(Of System.Nullable(Of DateTime))
		Public Property CURRENCYID As System.Activities.InArgument(Of System.Nullable(Of Guid))

		Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As WebApiClient.EditForms.ConstituentAttribute.ConstituentAttributeEditForm2Data)

			' The Expression check is what separates unset from empty: binding MEMOVALUE to
			' Nothing writes Nothing over a loaded memo, while leaving it unbound keeps the memo.
			' Fields are written in declaration order, each independently of the others.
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
			' The date range is copied without any comparison here, so an end date earlier than
			' the start date passes through unchanged.
			If Me.STARTDATE.Expression IsNot Nothing Then fd.STARTDATE = Me.STARTDATE.Get(context)
			If Me.ENDDATE.Expression IsNot Nothing Then fd.ENDDATE = Me.ENDDATE.Get(context)
			If Me.CURRENCYID.Expression IsNot Nothing Then fd.CURRENCYID = Me.CURRENCYID.Get(context)
		End Sub

	End Class

End Namespace

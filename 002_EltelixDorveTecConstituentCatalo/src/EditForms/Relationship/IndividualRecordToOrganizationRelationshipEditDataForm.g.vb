Namespace EditForms.Relationship

	''' <summary>
	''' Individual Record To Organization Relationship Edit Data Form
	''' </summary>
	''' <remarks>
	''' Designer generated object.
	''' </remarks>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
    Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "IndividualRecordToOrganizationRelationshipEditDataForm"), _
    System.ComponentModel.Designer(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditFormDesigner))> _
	Public NotInheritable Class IndividualRecordToOrganizationRelationshipEditDataForm
		Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditForm(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship.IndividualRecordToOrganizationRelationshipEditDataFormData)

		''' <summary>
		''' Assigns data form values to properties.
		''' </summary>
		''' <param name="context">The context of this activity instance.</param>
		''' <param name="fd">The data form data.</param>
		Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship.IndividualRecordToOrganizationRelationshipEditDataFormData)
			If Me.RECIPROCALTYPECODEID.Expression IsNot Nothing Then
				fd.RECIPROCALTYPECODEID = Me.RECIPROCALTYPECODEID.Get(context)
			End If
			If Me.RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then
				fd.RELATIONSHIPTYPECODEID = Me.RELATIONSHIPTYPECODEID.Get(context)
			End If
			If Me.RELATIONSHIPSTARTDATE.Expression IsNot Nothing Then
				fd.RELATIONSHIPSTARTDATE = Me.RELATIONSHIPSTARTDATE.Get(context)
			End If
			If Me.RELATIONSHIPENDDATE.Expression IsNot Nothing Then
				fd.RELATIONSHIPENDDATE = Me.RELATIONSHIPENDDATE.Get(context)
			End If
			If Me.ISCONTACT.Expression IsNot Nothing Then
				fd.ISCONTACT = Me.ISCONTACT.Get(context)
			End If
			If Me.ISPRIMARYCONTACT.Expression IsNot Nothing Then
				fd.ISPRIMARYCONTACT = Me.ISPRIMARYCONTACT.Get(context)
			End If
			If Me.CONTACTTYPECODEID.Expression IsNot Nothing Then
				fd.CONTACTTYPECODEID = Me.CONTACTTYPECODEID.Get(context)
			End If
			If Me.POSITION.Expression IsNot Nothing Then
				fd.POSITION = Me.POSITION.Get(context)
			End If
			If Me.ISPRIMARYBUSINESS.Expression IsNot Nothing Then
				fd.ISPRIMARYBUSINESS = Me.ISPRIMARYBUSINESS.Get(context)
			End If
			If Me.ISMATCHINGGIFTRELATIONSHIP.Expression IsNot Nothing Then
				fd.ISMATCHINGGIFTRELATIONSHIP = Me.ISMATCHINGGIFTRELATIONSHIP.Get(context)
			End If
			If Me.RELATIONADDRESSID.Expression IsNot Nothing Then
				fd.RELATIONADDRESSID = Me.RELATIONADDRESSID.Get(context)
			End If
			If Me.ADDADDRESS.Expression IsNot Nothing Then
				fd.ADDADDRESS = Me.ADDADDRESS.Get(context)
			End If
			If Me.EDITADDRESS.Expression IsNot Nothing Then
				fd.EDITADDRESS = Me.EDITADDRESS.Get(context)
			End If
			If Me.ADDRESSTYPECODEID.Expression IsNot Nothing Then
				fd.ADDRESSTYPECODEID = Me.ADDRESSTYPECODEID.Get(context)
			End If
			If Me.ADDRESSBLOCK.Expression IsNot Nothing Then
				fd.ADDRESSBLOCK = Me.ADDRESSBLOCK.Get(context)
			End If
			If Me.CITY.Expression IsNot Nothing Then
				fd.CITY = Me.CITY.Get(context)
			End If
			If Me.STATEID.Expression IsNot Nothing Then
				fd.STATEID = Me.STATEID.Get(context)
			End If
			If Me.POSTCODE.Expression IsNot Nothing Then
				fd.POSTCODE = Me.POSTCODE.Get(context)
			End If
			If Me.COUNTRYID.Expression IsNot Nothing Then
				fd.COUNTRYID = Me.COUNTRYID.Get(context)
			End If
			If Me.CART.Expression IsNot Nothing Then
				fd.CART = Me.CART.Get(context)
			End If
			If Me.DPC.Expression IsNot Nothing Then
				fd.DPC = Me.DPC.Get(context)
			End If
			If Me.LOT.Expression IsNot Nothing Then
				fd.LOT = Me.LOT.Get(context)
			End If
			If Me.STARTDATE.Expression IsNot Nothing Then
				fd.STARTDATE = Me.STARTDATE.Get(context)
			End If
			If Me.ENDDATE.Expression IsNot Nothing Then
				fd.ENDDATE = Me.ENDDATE.Get(context)
			End If
			If Me.PRIMARY.Expression IsNot Nothing Then
				fd.PRIMARY = Me.PRIMARY.Get(context)
			End If
			If Me.DONOTMAIL.Expression IsNot Nothing Then
				fd.DONOTMAIL = Me.DONOTMAIL.Get(context)
			End If
			If Me.UPDATEMATCHINGSPOUSEADDRESSES.Expression IsNot Nothing Then
				fd.UPDATEMATCHINGSPOUSEADDRESSES = Me.UPDATEMATCHINGSPOUSEADDRESSES.Get(context)
			End If
			If Me.OMITFROMVALIDATION.Expression IsNot Nothing Then
				fd.OMITFROMVALIDATION = Me.OMITFROMVALIDATION.Get(context)
			End If
			If Me.COUNTYCODEID.Expression IsNot Nothing Then
				fd.COUNTYCODEID = Me.COUNTYCODEID.Get(context)
			End If
			If Me.CONGRESSIONALDISTRICTCODEID.Expression IsNot Nothing Then
				fd.CONGRESSIONALDISTRICTCODEID = Me.CONGRESSIONALDISTRICTCODEID.Get(context)
			End If
			If Me.STATEHOUSEDISTRICTCODEID.Expression IsNot Nothing Then
				fd.STATEHOUSEDISTRICTCODEID = Me.STATEHOUSEDISTRICTCODEID.Get(context)
			End If
			If Me.STATESENATEDISTRICTCODEID.Expression IsNot Nothing Then
				fd.STATESENATEDISTRICTCODEID = Me.STATESENATEDISTRICTCODEID.Get(context)
			End If
			If Me.LOCALPRECINCTCODEID.Expression IsNot Nothing Then
				fd.LOCALPRECINCTCODEID = Me.LOCALPRECINCTCODEID.Get(context)
			End If
			If Me.INFOSOURCECODEID.Expression IsNot Nothing Then
				fd.INFOSOURCECODEID = Me.INFOSOURCECODEID.Get(context)
			End If
			If Me.REGIONCODEID.Expression IsNot Nothing Then
				fd.REGIONCODEID = Me.REGIONCODEID.Get(context)
			End If
			If Me.LASTVALIDATIONATTEMPTDATE.Expression IsNot Nothing Then
				fd.LASTVALIDATIONATTEMPTDATE = Me.LASTVALIDATIONATTEMPTDATE.Get(context)
			End If
			If Me.VALIDATIONMESSAGE.Expression IsNot Nothing Then
				fd.VALIDATIONMESSAGE = Me.VALIDATIONMESSAGE.Get(context)
			End If
			If Me.CERTIFICATIONDATA.Expression IsNot Nothing Then
				fd.CERTIFICATIONDATA = Me.CERTIFICATIONDATA.Get(context)
			End If
			If Me.UPDATECONTACTS.Expression IsNot Nothing Then
				fd.UPDATECONTACTS = Me.UPDATECONTACTS.Get(context)
			End If
			If Me.DONOTMAILREASONCODEID.Expression IsNot Nothing Then
				fd.DONOTMAILREASONCODEID = Me.DONOTMAILREASONCODEID.Get(context)
			End If
			If Me.INFOSOURCECOMMENTS.Expression IsNot Nothing Then
				fd.INFOSOURCECOMMENTS = Me.INFOSOURCECOMMENTS.Get(context)
			End If
			If Me.COMMENTS.Expression IsNot Nothing Then
				fd.COMMENTS = Me.COMMENTS.Get(context)
			End If
			If Me.RELATIONPHONEID.Expression IsNot Nothing Then
				fd.RELATIONPHONEID = Me.RELATIONPHONEID.Get(context)
			End If
			If Me.ADDPHONE.Expression IsNot Nothing Then
				fd.ADDPHONE = Me.ADDPHONE.Get(context)
			End If
			If Me.EDITPHONE.Expression IsNot Nothing Then
				fd.EDITPHONE = Me.EDITPHONE.Get(context)
			End If
			If Me.PHONETYPECODEID.Expression IsNot Nothing Then
				fd.PHONETYPECODEID = Me.PHONETYPECODEID.Get(context)
			End If
			If Me.NUMBER.Expression IsNot Nothing Then
				fd.NUMBER = Me.NUMBER.Get(context)
			End If
			If Me.PHONECOUNTRYID.Expression IsNot Nothing Then
				fd.PHONECOUNTRYID = Me.PHONECOUNTRYID.Get(context)
			End If
			If Me.PHONESTARTTIME.Expression IsNot Nothing Then
				fd.PHONESTARTTIME = Me.PHONESTARTTIME.Get(context)
			End If
			If Me.PHONEENDTIME.Expression IsNot Nothing Then
				fd.PHONEENDTIME = Me.PHONEENDTIME.Get(context)
			End If
			If Me.PHONESTARTDATE.Expression IsNot Nothing Then
				fd.PHONESTARTDATE = Me.PHONESTARTDATE.Get(context)
			End If
			If Me.PHONEENDDATE.Expression IsNot Nothing Then
				fd.PHONEENDDATE = Me.PHONEENDDATE.Get(context)
			End If
			If Me.PHONEPRIMARY.Expression IsNot Nothing Then
				fd.PHONEPRIMARY = Me.PHONEPRIMARY.Get(context)
			End If
			If Me.DONOTCALL.Expression IsNot Nothing Then
				fd.DONOTCALL = Me.DONOTCALL.Get(context)
			End If
			If Me.DONOTCALLREASONCODEID.Expression IsNot Nothing Then
				fd.DONOTCALLREASONCODEID = Me.DONOTCALLREASONCODEID.Get(context)
			End If
			If Me.PHONEISCONFIDENTIAL.Expression IsNot Nothing Then
				fd.PHONEISCONFIDENTIAL = Me.PHONEISCONFIDENTIAL.Get(context)
			End If
			If Me.PHONEINFOSOURCECODEID.Expression IsNot Nothing Then
				fd.PHONEINFOSOURCECODEID = Me.PHONEINFOSOURCECODEID.Get(context)
			End If
			If Me.PHONEINFOSOURCECOMMENTS.Expression IsNot Nothing Then
				fd.PHONEINFOSOURCECOMMENTS = Me.PHONEINFOSOURCECOMMENTS.Get(context)
			End If
			If Me.RELATIONEMAILADDRESSID.Expression IsNot Nothing Then
				fd.RELATIONEMAILADDRESSID = Me.RELATIONEMAILADDRESSID.Get(context)
			End If
			If Me.ADDEMAILADDRESS.Expression IsNot Nothing Then
				fd.ADDEMAILADDRESS = Me.ADDEMAILADDRESS.Get(context)
			End If
			If Me.EDITEMAILADDRESS.Expression IsNot Nothing Then
				fd.EDITEMAILADDRESS = Me.EDITEMAILADDRESS.Get(context)
			End If
			If Me.EMAILADDRESSTYPECODEID.Expression IsNot Nothing Then
				fd.EMAILADDRESSTYPECODEID = Me.EMAILADDRESSTYPECODEID.Get(context)
			End If
			If Me.EMAILADDRESS.Expression IsNot Nothing Then
				fd.EMAILADDRESS = Me.EMAILADDRESS.Get(context)
			End If
			If Me.EMAILADDRESSPRIMARY.Expression IsNot Nothing Then
				fd.EMAILADDRESSPRIMARY = Me.EMAILADDRESSPRIMARY.Get(context)
			End If
			If Me.DONOTEMAIL.Expression IsNot Nothing Then
				fd.DONOTEMAIL = Me.DONOTEMAIL.Get(context)
			End If
			If Me.EMAILADDRESSINFOSOURCECODEID.Expression IsNot Nothing Then
				fd.EMAILADDRESSINFOSOURCECODEID = Me.EMAILADDRESSINFOSOURCECODEID.Get(context)
			End If
			If Me.EMAILADDRESSINFOSOURCECOMMENTS.Expression IsNot Nothing Then
				fd.EMAILADDRESSINFOSOURCECOMMENTS = Me.EMAILADDRESSINFOSOURCECOMMENTS.Get(context)
			End If
		End Sub

		''' <summary>
		''' Loads the data form's data.
		''' </summary>
		''' <param name="context">The context of this activity instance.</param>
		''' <param name="provider">The service provider to use when accessing the API.</param>
		''' <param name="recordId">The id of the record being edited.</param>
		''' <returns>The data form's data.</returns>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship.IndividualRecordToOrganizationRelationshipEditDataFormData
			Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship.IndividualRecordToOrganizationRelationshipEditDataForm.LoadData(provider, recordId)
		End Function

#Region "Arguments"
		Public Property RECIPROCALTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

		Public Property RELATIONSHIPTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

		Public Property RELATIONSHIPSTARTDATE As System.Activities.InArgument(Of System.Nullable(Of Date))

		Public Property RELATIONSHIPENDDATE As System.Activities.InArgument(Of System.Nullable(Of Date))

		Public Property ISCONTACT As System.Activities.InArgument(Of System.Nullable(Of Boolean))

		Public Property ISPRIMARYCONTACT As System.Activities.InArgument(Of System.Nullable(Of Boolean))

		Public Property CONTACTTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

		Public Property POSITION As System.Activities.InArgument(Of String)

		Public Property ISPRIMARYBUSINESS As System.Activities.InArgument(Of System.Nullable(Of Boolean))

		Public Property ISMATCHINGGIFTRELATIONSHIP As System.Activities.InArgument(Of System.Nullable(Of Boolean))

		Public Property RELATIONADDRESSID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

		Public Property ADDADDRESS As System.Activities.InArgument(Of System.Nullable(Of Boolean))

		Public Property EDITADDRESS As System.Activities.InArgument(Of System.Nullable(Of Boolean))

		Public Property ADDRESSTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

		Public Property ADDRESSBLOCK As System.Activities.InArgument(Of String)

		Public Property CITY As System.Activities.InArgument(Of String)

		Public Property STATEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

		Public Property POSTCODE As System.Activities.InArgument(Of String)

		Public Property COUNTRYID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

		Public Property CART As System.Activities.InArgument(Of String)

		Public Property DPC As System.Activities.InArgument(Of String)

		Public Property LOT As System.Activities.InArgument(Of String)

		Public Property STARTDATE As System.Activities.InArgument(Of MonthDay)

		Public Property ENDDATE As System.Activities.InArgument(Of MonthDay)

		Public Property [PRIMARY] As System.Activities.InArgument(Of System.Nullable(Of Boolean))

		Public Property DONOTMAIL As System.Activities.InArgument(Of System.Nullable(Of Boolean))

		Public Property UPDATEMATCHINGSPOUSEADDRESSES As System.Activities.InArgument(Of System.Nullable(Of Boolean))

		Public Property OMITFROMVALIDATION As System.Activities.InArgument(Of System.Nullable(Of Boolean))

		Public Property COUNTYCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

		Public Property CONGRESSIONALDISTRICTCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

		Public Property STATEHOUSEDISTRICTCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

		Public Property STATESENATEDISTRICTCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

		Public Property LOCALPRECINCTCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

		Public Property INFOSOURCECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

		Public Property REGIONCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

		Public Property LASTVALIDATIONATTEMPTDATE As System.Activities.InArgument(Of System.Nullable(Of System.DateTime))

		Public Property VALIDATIONMESSAGE As System.Activities.InArgument(Of String)

		Public Property CERTIFICATIONDATA As System.Activities.InArgument(Of System.Nullable(Of Integer))

		Public Property UPDATECONTACTS As System.Activities.InArgument(Of System.Nullable(Of Boolean))

		Public Property DONOTMAILREASONCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

		Public Property INFOSOURCECOMMENTS As System.Activities.InArgument(Of String)

		Public Property COMMENTS As System.Activities.InArgument(Of String)

		Public Property RELATIONPHONEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

		Public Property ADDPHONE As System.Activities.InArgument(Of System.Nullable(Of Boolean))

		Public Property EDITPHONE As System.Activities.InArgument(Of System.Nullable(Of Boolean))

		Public Property PHONETYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

		Public Property [NUMBER] As System.Activities.InArgument(Of String)

		Public Property PHONECOUNTRYID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

		Public Property PHONESTARTTIME As System.Activities.InArgument(Of HourMinute)

		Public Property PHONEENDTIME As System.Activities.InArgument(Of HourMinute)

		Public Property PHONESTARTDATE As System.Activities.InArgument(Of System.Nullable(Of System.DateTime))

		Public Property PHONEENDDATE As System.Activities.InArgument(Of System.Nullable(Of System.DateTime))

		Public Property PHONEPRIMARY As System.Activities.InArgument(Of System.Nullable(Of Boolean))

		Public Property DONOTCALL As System.Activities.InArgument(Of System.Nullable(Of Boolean))

		Public Property DONOTCALLREASONCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

		Public Property PHONEISCONFIDENTIAL As System.Activities.InArgument(Of System.Nullable(Of Boolean))

		Public Property PHONEINFOSOURCECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

		Public Property PHONEINFOSOURCECOMMENTS As System.Activities.InArgument(Of String)

		Public Property RELATIONEMAILADDRESSID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

		Public Property ADDEMAILADDRESS As System.Activities.InArgument(Of System.Nullable(Of Boolean))

		Public Property EDITEMAILADDRESS As System.Activities.InArgument(Of System.Nullable(Of Boolean))

		Public Property EMAILADDRESSTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

		Public Property EMAILADDRESS As System.Activities.InArgument(Of String)

		Public Property EMAILADDRESSPRIMARY As System.Activities.InArgument(Of System.Nullable(Of Boolean))

		Public Property DONOTEMAIL As System.Activities.InArgument(Of System.Nullable(Of Boolean))

		Public Property EMAILADDRESSINFOSOURCECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

		Public Property EMAILADDRESSINFOSOURCECOMMENTS As System.Activities.InArgument(Of String)

#End Region

		''' <summary>
		''' Gets the name of this activity.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Individual Record To Organization Relationship Edit Data Form"
			End Get
		End Property

		''' <summary>
		''' Gets the description of this activity.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "This form is used to edit a individual/faculty relationship to an organization."
			End Get
		End Property

		''' <summary>
		''' Gets the record type that this activity is specifically designed to create or edit.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Relationship"
			End Get
		End Property
	End Class


End Namespace

Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship

Namespace AddForms.Relationship
	''' <summary>
	''' Workflow step that fills the organization-to-individual relationship add form from optional
	''' designer arguments. The nullable argument types let a binding pass an explicit Nothing,
	''' which is different from leaving the argument unbound. A new field needs both a property and
	''' a matching block below; a property without a block can be bound in the designer but never
	''' reaches the form.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "OrganizationRecordToIndividualRelationshipAddDataForm (Assign Values)")>
	Public NotInheritable Class OrganizationRecordToIndividualRelationshipAddDataFormAssignValues
		Inherits FormDataAssignValues(Of OrganizationRecordToIndividualRelationshipAddDataFormData)

		''' <summary>
		''' Data type: Guid
		''' </summary>
		Public Property RECIPROCALCONSTITUENTID As InArgument(Of Guid?)

		''' <summary>
		''' Data type: Guid
		''' </summary>
		Public Property RECIPROCALTYPECODEID As InArgument(Of Guid?)

		''' <summary>
		''' Data type: Guid
		''' </summary>
		Public Property RELATIONSHIPTYPECODEID As InArgument(Of Guid?)

		''' <summary>
		''' Data type: Boolean
		''' </summary>
		Public Property ISCONTACT As InArgument(Of Boolean?)

		''' <summary>
		''' Data type: Boolean
		''' </summary>
		Public Property ISPRIMARYCONTACT As InArgument(Of Boolean?)

		''' <summary>
		''' Data type: Guid
		''' </summary>
		Public Property CONTACTTYPECODEID As InArgument(Of Guid?)

		''' <summary>
		''' Data type: Date
		''' </summary>
		Public Property RELATIONSHIPSTARTDATE As InArgument(Of Date?)

		''' <summary>
		''' Data type: Date
		''' </summary>
		Public Property RELATIONSHIPENDDATE As InArgument(Of Date?)

		''' <summary>
		''' Data type: String
		''' </summary>
		Public Property POSITION As InArgument(Of String)

		''' <summary>
		''' Data type: Boolean
		''' </summary>
		Public Property ISPRIMARYBUSINESS As InArgument(Of Boolean?)

		''' <summary>
		''' Data type: Boolean
		''' </summary>
		Public Property ADDADDRESS As InArgument(Of Boolean?)

		''' <summary>
		''' Data type: Guid
		''' </summary>
		Public Property ADDRESSTYPECODEID As InArgument(Of Guid?)

		''' <summary>
		''' Data type: String
		''' </summary>
		Public Property ADDRESSBLOCK As InArgument(Of String)

		''' <summary>
		''' Data type: String
		''' </summary>
		Public Property CITY As InArgument(Of String)

		''' <summary>
		''' Data type: Guid
		''' </summary>
		Public Property STATEID As InArgument(Of Guid?)

		''' <summary>
		''' Data type: String
		''' </summary>
		Public Property POSTCODE As InArgument(Of String)

		''' <summary>
		''' Data type: Guid
		''' </summary>
		Public Property COUNTRYID As InArgument(Of Guid?)

		''' <summary>
		''' Data type: Boolean
		''' </summary>
		Public Property DONOTMAIL As InArgument(Of Boolean?)

		''' <summary>
		''' Data type: String
		''' </summary>
		Public Property CART As InArgument(Of String)

		''' <summary>
		''' Data type: String
		''' </summary>
		Public Property LOT As InArgument(Of String)

		''' <summary>
		''' Data type: String
		''' </summary>
		Public Property DPC As InArgument(Of String)

		''' <summary>
		''' Data type: MonthDay
		''' </summary>
		Public Property STARTDATE As InArgument(Of MonthDay)

		''' <summary>
		''' Data type: MonthDay
		''' </summary>
		Public Property ENDDATE As InArgument(Of MonthDay)

		''' <summary>
		''' Data type: Boolean
		''' </summary>
		Public Property PRIMARY As InArgument(Of Boolean?)

		''' <summary>
		''' Data type: Boolean
		''' </summary>
		Public Property UPDATEMATCHINGSPOUSEADDRESSES As InArgument(Of Boolean?)

		''' <summary>
		''' Data type: Boolean
		''' </summary>
		Public Property OMITFROMVALIDATION As InArgument(Of Boolean?)

		''' <summary>
		''' Data type: Guid
		''' </summary>
		Public Property COUNTYCODEID As InArgument(Of Guid?)

		''' <summary>
		''' Data type: Guid
		''' </summary>
		Public Property CONGRESSIONALDISTRICTCODEID As InArgument(Of Guid?)

		''' <summary>
		''' Data type: Guid
		''' </summary>
		Public Property STATEHOUSEDISTRICTCODEID As InArgument(Of Guid?)

		''' <summary>
		''' Data type: Guid
		''' </summary>
		Public Property STATESENATEDISTRICTCODEID As InArgument(Of Guid?)

		''' <summary>
		''' Data type: Guid
		''' </summary>
		Public Property LOCALPRECINCTCODEID As InArgument(Of Guid?)

		''' <summary>
		''' Data type: Guid
		''' </summary>
		Public Property INFOSOURCECODEID As InArgument(Of Guid?)

		''' <summary>
		''' Data type: Guid
		''' </summary>
		Public Property REGIONCODEID As InArgument(Of Guid?)

		''' <summary>
		''' Data type: Date
		''' </summary>
		Public Property LASTVALIDATIONATTEMPTDATE As InArgument(Of Date?)

		''' <summary>
		''' Data type: String
		''' </summary>
		Public Property VALIDATIONMESSAGE As InArgument(Of String)

		''' <summary>
		''' Data type: Integer
		''' </summary>
		Public Property CERTIFICATIONDATA As InArgument(Of Integer?)

		''' <summary>
		''' Data type: Guid
		''' </summary>
		Public Property DONOTMAILREASONCODEID As InArgument(Of Guid?)

		''' <summary>
		''' Data type: Guid
		''' </summary>
		Public Property JOBCATEGORYCODEID As InArgument(Of Guid?)

		''' <summary>
		''' Data type: Boolean
		''' </summary>
		Public Property REPLACERELATIONSHIP As InArgument(Of Boolean?)

		''' <summary>
		''' Data type: Guid
		''' </summary>
		Public Property REPLACEMENTRELATIONSHIPID As InArgument(Of Guid?)

		''' <summary>
		''' Data type: String
		''' </summary>
		Public Property INFOSOURCECOMMENTS As InArgument(Of String)

		''' <summary>
		''' Data type: String
		''' </summary>
		Public Property COMMENTS As InArgument(Of String)

		''' <summary>
		''' Data type: Boolean
		''' </summary>
		Public Property ADDPHONE As InArgument(Of Boolean?)

		''' <summary>
		''' Data type: Guid
		''' </summary>
		Public Property PHONETYPECODEID As InArgument(Of Guid?)

		''' <summary>
		''' Data type: String
		''' </summary>
		Public Property NUMBER As InArgument(Of String)

		''' <summary>
		''' Data type: Guid
		''' </summary>
		Public Property PHONECOUNTRYID As InArgument(Of Guid?)

		''' <summary>
		''' Data type: HourMinute
		''' </summary>
		Public Property PHONESTARTTIME As InArgument(Of HourMinute)

		''' <summary>
		''' Data type: HourMinute
		''' </summary>
		Public Property PHONEENDTIME As InArgument(Of HourMinute)

		''' <summary>
		''' Data type: Date
		''' </summary>
		Public Property PHONESTARTDATE As InArgument(Of Date?)

		''' <summary>
		''' Data type: Boolean
		''' </summary>
		Public Property PHONEPRIMARY As InArgument(Of Boolean?)

		''' <summary>
		''' Data type: Boolean
		''' </summary>
		Public Property DONOTCALL As InArgument(Of Boolean?)

		''' <summary>
		''' Data type: Guid
		''' </summary>
		Public Property DONOTCALLREASONCODEID As InArgument(Of Guid?)

		''' <summary>
		''' Data type: Boolean
		''' </summary>
		Public Property PHONEISCONFIDENTIAL As InArgument(Of Boolean?)

		''' <summary>
		''' Data type: Guid
		''' </summary>
		Public Property PHONEINFOSOURCECODEID As InArgument(Of Guid?)

		''' <summary>
		''' Data type: String
		''' </summary>
		Public Property PHONEINFOSOURCECOMMENTS As InArgument(Of String)

		''' <summary>
		''' Data type: Boolean
		''' </summary>
		Public Property ADDEMAILADDRESS As InArgument(Of Boolean?)

		''' <summary>
		''' Data type: Guid
		''' </summary>
		Public Property EMAILADDRESSTYPECODEID As InArgument(Of Guid?)

		''' <summary>
		''' Data type: String
		''' </summary>
		Public Property EMAILADDRESS As InArgument(Of String)

		''' <summary>
		''' Data type: Boolean
		''' </summary>
		Public Property EMAILADDRESSPRIMARY As InArgument(Of Boolean?)

		''' <summary>
		''' Data type: Boolean
		''' </summary>
		Public Property DONOTEMAIL As InArgument(Of Boolean?)

		''' <summary>
		''' Data type: Guid
		''' </summary>
		Public Property EMAILADDRESSINFOSOURCECODEID As InArgument(Of Guid?)

		''' <summary>
		''' Data type: String
		''' </summary>
		Public Property EMAILADDRESSINFOSOURCECOMMENTS As InArgument(Of String)

		''' <summary>
		''' Copies each bound argument onto the form data passed in by the base class. An argument
		''' counts as supplied when its Expression is set, not when its value is non-null. So a
		''' binding that evaluates to Nothing still overwrites the field with Nothing. An argument
		''' left unbound leaves the field exactly as fd already held it.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As OrganizationRecordToIndividualRelationshipAddDataFormData)
			' An unbound argument is never evaluated, so its field keeps its prior value. The
			' blocks are independent: each writes a different field and none reads another, so
			' their order has no effect.
			If RECIPROCALCONSTITUENTID.Expression IsNot Nothing Then
				fd.RECIPROCALCONSTITUENTID = RECIPROCALCONSTITUENTID.Get(context)
			End If
			If RECIPROCALTYPECODEID.Expression IsNot Nothing Then
				fd.RECIPROCALTYPECODEID = RECIPROCALTYPECODEID.Get(context)
			End If
			If RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then
				fd.RELATIONSHIPTYPECODEID = RELATIONSHIPTYPECODEID.Get(context)
			End If
			If ISCONTACT.Expression IsNot Nothing Then
				fd.ISCONTACT = ISCONTACT.Get(context)
			End If
			If ISPRIMARYCONTACT.Expression IsNot Nothing Then
				fd.ISPRIMARYCONTACT = ISPRIMARYCONTACT.Get(context)
			End If
			If CONTACTTYPECODEID.Expression IsNot Nothing Then
				fd.CONTACTTYPECODEID = CONTACTTYPECODEID.Get(context)
			End If
			' RELATIONSHIPSTARTDATE and RELATIONSHIPENDDATE are copied as given. Nothing here
			' compares them, so an end before a start passes through unchanged.
			If RELATIONSHIPSTARTDATE.Expression IsNot Nothing Then
				fd.RELATIONSHIPSTARTDATE = RELATIONSHIPSTARTDATE.Get(context)
			End If
			If RELATIONSHIPENDDATE.Expression IsNot Nothing Then
				fd.RELATIONSHIPENDDATE = RELATIONSHIPENDDATE.Get(context)
			End If
			' String arguments are copied as given. An empty string and Nothing both reach the
			' form unchanged, with no trimming.
			If POSITION.Expression IsNot Nothing Then
				fd.POSITION = POSITION.Get(context)
			End If
			If ISPRIMARYBUSINESS.Expression IsNot Nothing Then
				fd.ISPRIMARYBUSINESS = ISPRIMARYBUSINESS.Get(context)
			End If
			' ADDADDRESS is copied like any other field and is not consulted here. The address
			' fields below are copied whether it is True, False or unbound; any rule tying them
			' together is left to whatever consumes fd.
			If ADDADDRESS.Expression IsNot Nothing Then
				fd.ADDADDRESS = ADDADDRESS.Get(context)
			End If
			If ADDRESSTYPECODEID.Expression IsNot Nothing Then
				fd.ADDRESSTYPECODEID = ADDRESSTYPECODEID.Get(context)
			End If
			If ADDRESSBLOCK.Expression IsNot Nothing Then
				fd.ADDRESSBLOCK = ADDRESSBLOCK.Get(context)
			End If
			If CITY.Expression IsNot Nothing Then
				fd.CITY = CITY.Get(context)
			End If
			If STATEID.Expression IsNot Nothing Then
				fd.STATEID = STATEID.Get(context)
			End If
			If POSTCODE.Expression IsNot Nothing Then
				fd.POSTCODE = POSTCODE.Get(context)
			End If
			If COUNTRYID.Expression IsNot Nothing Then
				fd.COUNTRYID = COUNTRYID.Get(context)
			End If
			' DONOTMAIL and DONOTMAILREASONCODEID are copied independently, so either can be set
			' without the other.
			If DONOTMAIL.Expression IsNot Nothing Then
				fd.DONOTMAIL = DONOTMAIL.Get(context)
			End If
			If CART.Expression IsNot Nothing Then
				fd.CART = CART.Get(context)
			End If
			If LOT.Expression IsNot Nothing Then
				fd.LOT = LOT.Get(context)
			End If
			If DPC.Expression IsNot Nothing Then
				fd.DPC = DPC.Get(context)
			End If
			' STARTDATE and ENDDATE are MonthDay values copied as given, with no comparison
			' between them in this step.
			If STARTDATE.Expression IsNot Nothing Then
				fd.STARTDATE = STARTDATE.Get(context)
			End If
			If ENDDATE.Expression IsNot Nothing Then
				fd.ENDDATE = ENDDATE.Get(context)
			End If
			' PRIMARY, PHONEPRIMARY and EMAILADDRESSPRIMARY are separate fields. Setting one here
			' does not change the others.
			If PRIMARY.Expression IsNot Nothing Then
				fd.PRIMARY = PRIMARY.Get(context)
			End If
			If UPDATEMATCHINGSPOUSEADDRESSES.Expression IsNot Nothing Then
				fd.UPDATEMATCHINGSPOUSEADDRESSES = UPDATEMATCHINGSPOUSEADDRESSES.Get(context)
			End If
			' OMITFROMVALIDATION, LASTVALIDATIONATTEMPTDATE and VALIDATIONMESSAGE are copied as
			' supplied; this step performs no validation of its own.
			If OMITFROMVALIDATION.Expression IsNot Nothing Then
				fd.OMITFROMVALIDATION = OMITFROMVALIDATION.Get(context)
			End If
			If COUNTYCODEID.Expression IsNot Nothing Then
				fd.COUNTYCODEID = COUNTYCODEID.Get(context)
			End If
			If CONGRESSIONALDISTRICTCODEID.Expression IsNot Nothing Then
				fd.CONGRESSIONALDISTRICTCODEID = CONGRESSIONALDISTRICTCODEID.Get(context)
			End If
			If STATEHOUSEDISTRICTCODEID.Expression IsNot Nothing Then
				fd.STATEHOUSEDISTRICTCODEID = STATEHOUSEDISTRICTCODEID.Get(context)
			End If
			If STATESENATEDISTRICTCODEID.Expression IsNot Nothing Then
				fd.STATESENATEDISTRICTCODEID = STATESENATEDISTRICTCODEID.Get(context)
			End If
			If LOCALPRECINCTCODEID.Expression IsNot Nothing Then
				fd.LOCALPRECINCTCODEID = LOCALPRECINCTCODEID.Get(context)
			End If
			If INFOSOURCECODEID.Expression IsNot Nothing Then
				fd.INFOSOURCECODEID = INFOSOURCECODEID.Get(context)
			End If
			If REGIONCODEID.Expression IsNot Nothing Then
				fd.REGIONCODEID = REGIONCODEID.Get(context)
			End If
			If LASTVALIDATIONATTEMPTDATE.Expression IsNot Nothing Then
				fd.LASTVALIDATIONATTEMPTDATE = LASTVALIDATIONATTEMPTDATE.Get(context)
			End If
			If VALIDATIONMESSAGE.Expression IsNot Nothing Then
				fd.VALIDATIONMESSAGE = VALIDATIONMESSAGE.Get(context)
			End If
			' CERTIFICATIONDATA is passed through unchanged; no range is applied here.
			If CERTIFICATIONDATA.Expression IsNot Nothing Then
				fd.CERTIFICATIONDATA = CERTIFICATIONDATA.Get(context)
			End If
			If DONOTMAILREASONCODEID.Expression IsNot Nothing Then
				fd.DONOTMAILREASONCODEID = DONOTMAILREASONCODEID.Get(context)
			End If
			If JOBCATEGORYCODEID.Expression IsNot Nothing Then
				fd.JOBCATEGORYCODEID = JOBCATEGORYCODEID.Get(context)
			End If
			If REPLACERELATIONSHIP.Expression IsNot Nothing Then
				fd.REPLACERELATIONSHIP = REPLACERELATIONSHIP.Get(context)
			End If
			' REPLACEMENTRELATIONSHIPID is copied whether or not REPLACERELATIONSHIP is bound or
			' True; this step does not pair them.
			If REPLACEMENTRELATIONSHIPID.Expression IsNot Nothing Then
				fd.REPLACEMENTRELATIONSHIPID = REPLACEMENTRELATIONSHIPID.Get(context)
			End If
			If INFOSOURCECOMMENTS.Expression IsNot Nothing Then
				fd.INFOSOURCECOMMENTS = INFOSOURCECOMMENTS.Get(context)
			End If
			If COMMENTS.Expression IsNot Nothing Then
				fd.COMMENTS = COMMENTS.Get(context)
			End If
			' ADDPHONE does not gate the phone fields that follow. For example, binding NUMBER
			' without binding ADDPHONE still sets NUMBER on the form.
			If ADDPHONE.Expression IsNot Nothing Then
				fd.ADDPHONE = ADDPHONE.Get(context)
			End If
			If PHONETYPECODEID.Expression IsNot Nothing Then
				fd.PHONETYPECODEID = PHONETYPECODEID.Get(context)
			End If
			If NUMBER.Expression IsNot Nothing Then
				fd.NUMBER = NUMBER.Get(context)
			End If
			If PHONECOUNTRYID.Expression IsNot Nothing Then
				fd.PHONECOUNTRYID = PHONECOUNTRYID.Get(context)
			End If
			' PHONESTARTTIME and PHONEENDTIME are HourMinute values copied as given; this step
			' does not compare them.
			If PHONESTARTTIME.Expression IsNot Nothing Then
				fd.PHONESTARTTIME = PHONESTARTTIME.Get(context)
			End If
			If PHONEENDTIME.Expression IsNot Nothing Then
				fd.PHONEENDTIME = PHONEENDTIME.Get(context)
			End If
			If PHONESTARTDATE.Expression IsNot Nothing Then
				fd.PHONESTARTDATE = PHONESTARTDATE.Get(context)
			End If
			If PHONEPRIMARY.Expression IsNot Nothing Then
				fd.PHONEPRIMARY = PHONEPRIMARY.Get(context)
			End If
			' DONOTCALL and DONOTCALLREASONCODEID are copied independently of each other.
			If DONOTCALL.Expression IsNot Nothing Then
				fd.DONOTCALL = DONOTCALL.Get(context)
			End If
			If DONOTCALLREASONCODEID.Expression IsNot Nothing Then
				fd.DONOTCALLREASONCODEID = DONOTCALLREASONCODEID.Get(context)
			End If
			If PHONEISCONFIDENTIAL.Expression IsNot Nothing Then
				fd.PHONEISCONFIDENTIAL = PHONEISCONFIDENTIAL.Get(context)
			End If
			If PHONEINFOSOURCECODEID.Expression IsNot Nothing Then
				fd.PHONEINFOSOURCECODEID = PHONEINFOSOURCECODEID.Get(context)
			End If
			If PHONEINFOSOURCECOMMENTS.Expression IsNot Nothing Then
				fd.PHONEINFOSOURCECOMMENTS = PHONEINFOSOURCECOMMENTS.Get(context)
			End If
			' ADDEMAILADDRESS is likewise not consulted. The email fields below are copied on
			' their own bindings alone.
			If ADDEMAILADDRESS.Expression IsNot Nothing Then
				fd.ADDEMAILADDRESS = ADDEMAILADDRESS.Get(context)
			End If
			If EMAILADDRESSTYPECODEID.Expression IsNot Nothing Then
				fd.EMAILADDRESSTYPECODEID = EMAILADDRESSTYPECODEID.Get(context)
			End If
			If EMAILADDRESS.Expression IsNot Nothing Then
				fd.EMAILADDRESS = EMAILADDRESS.Get(context)
			End If
			If EMAILADDRESSPRIMARY.Expression IsNot Nothing Then
				fd.EMAILADDRESSPRIMARY = EMAILADDRESSPRIMARY.Get(context)
			End If
			If DONOTEMAIL.Expression IsNot Nothing Then
				fd.DONOTEMAIL = DONOTEMAIL.Get(context)
			End If
			If EMAILADDRESSINFOSOURCECODEID.Expression IsNot Nothing Then
				fd.EMAILADDRESSINFOSOURCECODEID = EMAILADDRESSINFOSOURCECODEID.Get(context)
			End If
			If EMAILADDRESSINFOSOURCECOMMENTS.Expression IsNot Nothing Then
				fd.EMAILADDRESSINFOSOURCECOMMENTS = EMAILADDRESSINFOSOURCECOMMENTS.Get(context)
			End If
		End Sub

	End Class
End Namespace

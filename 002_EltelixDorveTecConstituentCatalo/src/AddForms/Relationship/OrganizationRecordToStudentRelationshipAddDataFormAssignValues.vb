' Exposes the fields of an organization-to-student relationship add form as workflow input
' arguments and copies them into an OrganizationRecordToStudentRelationshipAddDataFormData
' instance. Each public property is an InArgument that a workflow author can bind to an
' expression, and a property left unbound carries no expression. AssignValuesToFormData overrides
' the hook declared on FormDataAssignValues and writes only the bound arguments into the form data
' it receives, so unbound fields keep whatever value that object already held. The properties fall
' into groups: the relationship itself, an optional address, an optional phone and an optional
' email address. The copy method handles them in the same order as they are declared.
#Region "Namespaces"

Imports System.Activities
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship
Imports Eltelix.DorveTec.Workflow.CatalogActivities

#End Region

Namespace AddForms.Relationship

	''' <summary>
	''' The toolbox attribute pairs an embedded icon resource name with the label the designer shows
	''' for this activity. The class is NotInheritable, so any change to which fields are copied has
	''' to be made here rather than in a subclass. The form data type fixed by the generic base
	''' argument must expose a settable member for every property below.
	''' </summary>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "OrganizationRecordToStudentRelationshipAddDataForm (Assign Values)")> _
Public NotInheritable Class OrganizationRecordToStudentRelationshipAddDataFormAssignValues : Inherits FormDataAssignValues(Of OrganizationRecordToStudentRelationshipAddDataFormData)

#Region "Public Properties"
		#Region "RECIPROCALCONSTITUENTID Property"

		''' <summary>
		''' The reciprocal and relationship type fields are Guid?, so a bound expression can supply
		''' Nothing on purpose. That is distinct from leaving the argument unbound, which the copy
		''' method treats as not touching the field.
		''' </summary>
		Public Property RECIPROCALCONSTITUENTID As InArgument(Of Guid?)

		#End Region
		#Region "RECIPROCALTYPECODEID Property"

		Public Property RECIPROCALTYPECODEID As InArgument(Of Guid?)

		#End Region
		#Region "RELATIONSHIPTYPECODEID Property"

		Public Property RELATIONSHIPTYPECODEID As InArgument(Of Guid?)

		#End Region
		#Region "ISCONTACT Property"

		''' <summary>
		''' ISCONTACT, ISPRIMARYCONTACT and CONTACTTYPECODEID are passed through independently. This
		''' class does not enforce any dependency between them, such as requiring a contact type
		''' only when ISCONTACT is True.
		''' </summary>
		Public Property ISCONTACT As InArgument(Of Boolean?)

		#End Region
		#Region "ISPRIMARYCONTACT Property"

		Public Property ISPRIMARYCONTACT As InArgument(Of Boolean?)

		#End Region
		#Region "CONTACTTYPECODEID Property"

		Public Property CONTACTTYPECODEID As InArgument(Of Guid?)

		#End Region
		#Region "RELATIONSHIPSTARTDATE Property"

		''' <summary>
		''' RELATIONSHIPSTARTDATE and RELATIONSHIPENDDATE are copied as given, and no ordering
		''' between start and end is checked here.
		''' </summary>
		Public Property RELATIONSHIPSTARTDATE As InArgument(Of DateTime?)

		#End Region
		#Region "RELATIONSHIPENDDATE Property"

		Public Property RELATIONSHIPENDDATE As InArgument(Of DateTime?)

		#End Region
		#Region "POSITION Property"

		Public Property POSITION As InArgument(Of String)

		#End Region
		#Region "ISPRIMARYBUSINESS Property"

		Public Property ISPRIMARYBUSINESS As InArgument(Of Boolean?)

		#End Region
		#Region "ADDADDRESS Property"

		''' <summary>
		''' ADDADDRESS starts the address fields. The copy step writes each bound address field
		''' whether or not ADDADDRESS is True, so setting it to False does not clear address values
		''' bound alongside it.
		''' </summary>
		Public Property ADDADDRESS As InArgument(Of Boolean?)

		#End Region
		#Region "ADDRESSTYPECODEID Property"

		Public Property ADDRESSTYPECODEID As InArgument(Of Guid?)

		#End Region
		#Region "ADDRESSBLOCK Property"

		Public Property ADDRESSBLOCK As InArgument(Of String)

		#End Region
		#Region "CITY Property"

		Public Property CITY As InArgument(Of String)

		#End Region
		#Region "STATEID Property"

		Public Property STATEID As InArgument(Of Guid?)

		#End Region
		#Region "POSTCODE Property"

		Public Property POSTCODE As InArgument(Of String)

		#End Region
		#Region "COUNTRYID Property"

		Public Property COUNTRYID As InArgument(Of Guid?)

		#End Region
		#Region "DONOTMAIL Property"

		''' <summary>
		''' DONOTMAIL is paired with DONOTMAILREASONCODEID further down. The two are set
		''' independently, so a reason can be bound while DONOTMAIL is False or unbound.
		''' </summary>
		Public Property DONOTMAIL As InArgument(Of Boolean?)

		#End Region
		#Region "CART Property"

		Public Property CART As InArgument(Of String)

		#End Region
		#Region "LOT Property"

		Public Property LOT As InArgument(Of String)

		#End Region
		#Region "DPC Property"

		Public Property DPC As InArgument(Of String)

		#End Region
		#Region "STARTDATE Property"

		''' <summary>
		''' STARTDATE and ENDDATE are typed as MonthDay rather than wrapped in Nullable like the
		''' other date fields, so they are copied exactly as the bound expression yields them.
		''' </summary>
		Public Property STARTDATE As InArgument(Of MonthDay)

		#End Region
		#Region "ENDDATE Property"

		Public Property ENDDATE As InArgument(Of MonthDay)

		#End Region
		#Region "PRIMARY Property"

		Public Property PRIMARY As InArgument(Of Boolean?)

		#End Region
		#Region "UPDATEMATCHINGSPOUSEADDRESSES Property"

		Public Property UPDATEMATCHINGSPOUSEADDRESSES As InArgument(Of Boolean?)

		#End Region
		#Region "OMITFROMVALIDATION Property"

		Public Property OMITFROMVALIDATION As InArgument(Of Boolean?)

		#End Region
		#Region "COUNTYCODEID Property"

		Public Property COUNTYCODEID As InArgument(Of Guid?)

		#End Region
		#Region "CONGRESSIONALDISTRICTCODEID Property"

		Public Property CONGRESSIONALDISTRICTCODEID As InArgument(Of Guid?)

		#End Region
		#Region "STATEHOUSEDISTRICTCODEID Property"

		Public Property STATEHOUSEDISTRICTCODEID As InArgument(Of Guid?)

		#End Region
		#Region "STATESENATEDISTRICTCODEID Property"

		Public Property STATESENATEDISTRICTCODEID As InArgument(Of Guid?)

		#End Region
		#Region "LOCALPRECINCTCODEID Property"

		Public Property LOCALPRECINCTCODEID As InArgument(Of Guid?)

		#End Region
		#Region "INFOSOURCECODEID Property"

		Public Property INFOSOURCECODEID As InArgument(Of Guid?)

		#End Region
		#Region "REGIONCODEID Property"

		Public Property REGIONCODEID As InArgument(Of Guid?)

		#End Region
		#Region "LASTVALIDATIONATTEMPTDATE Property"

		Public Property LASTVALIDATIONATTEMPTDATE As InArgument(Of DateTime?)

		#End Region
		#Region "VALIDATIONMESSAGE Property"

		Public Property VALIDATIONMESSAGE As InArgument(Of String)

		#End Region
		#Region "CERTIFICATIONDATA Property"

		''' <summary>
		''' CERTIFICATIONDATA is the only integer-valued argument, and its value is copied unchanged
		''' with no range check.
		''' </summary>
		Public Property CERTIFICATIONDATA As InArgument(Of Integer?)

		#End Region
		#Region "DONOTMAILREASONCODEID Property"

		Public Property DONOTMAILREASONCODEID As InArgument(Of Guid?)

		#End Region
		#Region "JOBCATEGORYCODEID Property"

		Public Property JOBCATEGORYCODEID As InArgument(Of Guid?)

		#End Region
		#Region "REPLACERELATIONSHIP Property"

		''' <summary>
		''' REPLACERELATIONSHIP and REPLACEMENTRELATIONSHIPID are independent arguments. Nothing in
		''' this class requires the ID to be bound when the flag is True.
		''' </summary>
		Public Property REPLACERELATIONSHIP As InArgument(Of Boolean?)

		#End Region
		#Region "REPLACEMENTRELATIONSHIPID Property"

		Public Property REPLACEMENTRELATIONSHIPID As InArgument(Of Guid?)

		#End Region
		#Region "INFOSOURCECOMMENTS Property"

		Public Property INFOSOURCECOMMENTS As InArgument(Of String)

		#End Region
		#Region "COMMENTS Property"

		Public Property COMMENTS As InArgument(Of String)

		#End Region
		#Region "ADDPHONE Property"

		''' <summary>
		''' ADDPHONE starts the phone fields, which run through PHONEINFOSOURCECOMMENTS. As with the
		''' address flag, each bound phone field is copied regardless of ADDPHONE.
		''' </summary>
		Public Property ADDPHONE As InArgument(Of Boolean?)

		#End Region
		#Region "PHONETYPECODEID Property"

		Public Property PHONETYPECODEID As InArgument(Of Guid?)

		#End Region
		#Region "NUMBER Property"

		Public Property NUMBER As InArgument(Of String)

		#End Region
		#Region "PHONECOUNTRYID Property"

		Public Property PHONECOUNTRYID As InArgument(Of Guid?)

		#End Region
		#Region "PHONESTARTTIME Property"

		''' <summary>
		''' PHONESTARTTIME and PHONEENDTIME use HourMinute and are copied as given, with no check
		''' that the end time follows the start.
		''' </summary>
		Public Property PHONESTARTTIME As InArgument(Of HourMinute)

		#End Region
		#Region "PHONEENDTIME Property"

		Public Property PHONEENDTIME As InArgument(Of HourMinute)

		#End Region
		#Region "PHONESTARTDATE Property"

		Public Property PHONESTARTDATE As InArgument(Of DateTime?)

		#End Region
		#Region "PHONEPRIMARY Property"

		Public Property PHONEPRIMARY As InArgument(Of Boolean?)

		#End Region
		#Region "DONOTCALL Property"

		Public Property DONOTCALL As InArgument(Of Boolean?)

		#End Region
		#Region "DONOTCALLREASONCODEID Property"

		Public Property DONOTCALLREASONCODEID As InArgument(Of Guid?)

		#End Region
		#Region "PHONEISCONFIDENTIAL Property"

		Public Property PHONEISCONFIDENTIAL As InArgument(Of Boolean?)

		#End Region
		#Region "PHONEINFOSOURCECODEID Property"

		Public Property PHONEINFOSOURCECODEID As InArgument(Of Guid?)

		#End Region
		#Region "PHONEINFOSOURCECOMMENTS Property"

		Public Property PHONEINFOSOURCECOMMENTS As InArgument(Of String)

		#End Region
		#Region "ADDEMAILADDRESS Property"

		''' <summary>
		''' ADDEMAILADDRESS starts the email fields, which end at EMAILADDRESSINFOSOURCECOMMENTS.
		''' Each bound email field is copied whatever this flag evaluates to.
		''' </summary>
		Public Property ADDEMAILADDRESS As InArgument(Of Boolean?)

		#End Region
		#Region "EMAILADDRESSTYPECODEID Property"

		Public Property EMAILADDRESSTYPECODEID As InArgument(Of Guid?)

		#End Region
		#Region "EMAILADDRESS Property"

		Public Property EMAILADDRESS As InArgument(Of String)

		#End Region
		#Region "EMAILADDRESSPRIMARY Property"

		Public Property EMAILADDRESSPRIMARY As InArgument(Of Boolean?)

		#End Region
		#Region "DONOTEMAIL Property"

		Public Property DONOTEMAIL As InArgument(Of Boolean?)

		#End Region
		#Region "EMAILADDRESSINFOSOURCECODEID Property"

		Public Property EMAILADDRESSINFOSOURCECODEID As InArgument(Of Guid?)

		#End Region
		#Region "EMAILADDRESSINFOSOURCECOMMENTS Property"

		Public Property EMAILADDRESSINFOSOURCECOMMENTS As InArgument(Of String)

		#End Region

#End Region

#Region "Protected Methods"

		#Region "AssignValuesToFormData Method"

		''' <summary>
		''' Copies bound argument values into fd, one field per argument, and reads each value
		''' through the supplied context, so it works only while this activity is executing. A null
		''' Expression means the argument was left unbound, so that field is skipped and keeps its
		''' prior value. A bound expression that evaluates to Nothing still assigns Nothing. For
		''' example, if fd.CITY already holds a value and CITY is unbound, fd.CITY is unchanged. If
		''' CITY is bound to an expression yielding Nothing, fd.CITY becomes Nothing.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As OrganizationRecordToStudentRelationshipAddDataFormData)
			' Checking Expression rather than the evaluated value separates "not bound" from
			' "bound to Nothing". Testing the value instead would make it impossible to clear a
			' field deliberately from the workflow.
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
			If RELATIONSHIPSTARTDATE.Expression IsNot Nothing Then
			fd.RELATIONSHIPSTARTDATE = RELATIONSHIPSTARTDATE.Get(context)
			End If
			If RELATIONSHIPENDDATE.Expression IsNot Nothing Then
			fd.RELATIONSHIPENDDATE = RELATIONSHIPENDDATE.Get(context)
			End If
			If POSITION.Expression IsNot Nothing Then
			fd.POSITION = POSITION.Get(context)
			End If
			If ISPRIMARYBUSINESS.Expression IsNot Nothing Then
			fd.ISPRIMARYBUSINESS = ISPRIMARYBUSINESS.Get(context)
			End If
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
			If STARTDATE.Expression IsNot Nothing Then
			fd.STARTDATE = STARTDATE.Get(context)
			End If
			If ENDDATE.Expression IsNot Nothing Then
			fd.ENDDATE = ENDDATE.Get(context)
			End If
			If PRIMARY.Expression IsNot Nothing Then
			fd.PRIMARY = PRIMARY.Get(context)
			End If
			If UPDATEMATCHINGSPOUSEADDRESSES.Expression IsNot Nothing Then
			fd.UPDATEMATCHINGSPOUSEADDRESSES = UPDATEMATCHINGSPOUSEADDRESSES.Get(context)
			End If
			' OMITFROMVALIDATION and the later validation fields (LASTVALIDATIONATTEMPTDATE,
			' VALIDATIONMESSAGE, CERTIFICATIONDATA) are copied as separate values. This method
			' does not derive any one of them from another.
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
			If CERTIFICATIONDATA.Expression IsNot Nothing Then
			fd.CERTIFICATIONDATA = CERTIFICATIONDATA.Get(context)
			End If
			If DONOTMAILREASONCODEID.Expression IsNot Nothing Then
			fd.DONOTMAILREASONCODEID = DONOTMAILREASONCODEID.Get(context)
			End If
			If JOBCATEGORYCODEID.Expression IsNot Nothing Then
			fd.JOBCATEGORYCODEID = JOBCATEGORYCODEID.Get(context)
			End If
			' The replacement pair is copied flag first, but each assignment reads only its own
			' argument, so the shown code does not depend on that order.
			If REPLACERELATIONSHIP.Expression IsNot Nothing Then
			fd.REPLACERELATIONSHIP = REPLACERELATIONSHIP.Get(context)
			End If
			If REPLACEMENTRELATIONSHIPID.Expression IsNot Nothing Then
			fd.REPLACEMENTRELATIONSHIPID = REPLACEMENTRELATIONSHIPID.Get(context)
			End If
			If INFOSOURCECOMMENTS.Expression IsNot Nothing Then
			fd.INFOSOURCECOMMENTS = INFOSOURCECOMMENTS.Get(context)
			End If
			If COMMENTS.Expression IsNot Nothing Then
			fd.COMMENTS = COMMENTS.Get(context)
			End If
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
			' The email group is copied last. An argument added to the class is copied only if a
			' matching guarded assignment is added to this method, because nothing here enumerates
			' the properties automatically.
			If EMAILADDRESSINFOSOURCECOMMENTS.Expression IsNot Nothing Then
			fd.EMAILADDRESSINFOSOURCECOMMENTS = EMAILADDRESSINFOSOURCECOMMENTS.Get(context)
			End If
		End Sub

		#End Region

#End Region

	End Class

End Namespace

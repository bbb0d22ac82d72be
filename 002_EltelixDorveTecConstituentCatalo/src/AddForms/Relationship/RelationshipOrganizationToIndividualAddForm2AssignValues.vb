' Defines a workflow activity that copies values from workflow arguments onto a
' RelationshipOrganizationToIndividualAddForm2Data object. Each public InArgument property matches
' a member of that data type with the same name, and the overridden AssignValuesToFormData reads
' them one after another in declaration order. The inherited FormDataAssignValues base supplies
' the activity context and the data instance, so when the copy runs and what is done with the data
' afterwards are decided there. Only arguments that have an expression attached are copied; the
' others leave their data member as it was.
Imports System.CodeDom.Compiler
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship

Namespace AddForms.Relationship

	''' <summary>
	''' ActivityToolboxInfo gives the designer toolbox an icon resource name and the label shown for
	''' this activity, so the label users see does not follow the class name. GeneratedCode is the
	''' standard marker that code-analysis tools use to treat the class as tool-produced.
	''' </summary>
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
		"Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", _
		"RelationshipOrganizationToIndividualAddForm2 (Assign Values)")> _
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class RelationshipOrganizationToIndividualAddForm2AssignValues
	Inherits FormDataAssignValues(Of RelationshipOrganizationToIndividualAddForm2Data)

	''' <summary>
	''' These properties describe the relationship itself: the reciprocal constituent, the
	''' relationship and reciprocal type codes, and the contact and business flags. Guid, Date and
	''' Boolean values are wrapped in Nullable, so a bound expression can pass Nothing as a real
	''' value rather than a default such as False.
	''' </summary>
	Public Property RECIPROCALCONSTITUENTID() As InArgument(Of System.Nullable(Of Guid))
	Public Property RECIPROCALTYPECODEID() As InArgument(Of System.Nullable(Of Guid))
	Public Property RELATIONSHIPTYPECODEID() As InArgument(Of System.Nullable(Of Guid))
	Public Property ISCONTACT() As InArgument(Of System.Nullable(Of Boolean))
	Public Property ISPRIMARYCONTACT() As InArgument(Of System.Nullable(Of Boolean))
	Public Property CONTACTTYPECODEID() As InArgument(Of System.Nullable(Of Guid))
	Public Property RELATIONSHIPSTARTDATE() As InArgument(Of System.Nullable(Of Date))
	Public Property RELATIONSHIPENDDATE() As InArgument(Of System.Nullable(Of Date))
	Public Property POSITION() As InArgument(Of String)
	Public Property ISPRIMARYBUSINESS() As InArgument(Of System.Nullable(Of Boolean))
	Public Property ISMATCHINGGIFTRELATIONSHIP() As InArgument(Of System.Nullable(Of Boolean))
	''' <summary>
	''' ADDADDRESS is declared next to the address fields it goes with, but nothing in this class
	''' reads its value. All these fields are copied whether it ends up True, False or Nothing.
	''' </summary>
	Public Property ADDADDRESS() As InArgument(Of System.Nullable(Of Boolean))
	Public Property ADDRESSTYPECODEID() As InArgument(Of System.Nullable(Of Guid))
	Public Property ADDRESSBLOCK() As InArgument(Of String)
	Public Property CITY() As InArgument(Of String)
	Public Property STATEID() As InArgument(Of System.Nullable(Of Guid))
	Public Property POSTCODE() As InArgument(Of String)
	Public Property COUNTRYID() As InArgument(Of System.Nullable(Of Guid))
	Public Property DONOTMAIL() As InArgument(Of System.Nullable(Of Boolean))
	Public Property CART() As InArgument(Of String)
	Public Property LOT() As InArgument(Of String)
	Public Property DPC() As InArgument(Of String)
	''' <summary>
	''' STARTDATE and ENDDATE take MonthDay values rather than full dates. They are passed through
	''' exactly as evaluated, and nothing here compares them.
	''' </summary>
	Public Property STARTDATE() As InArgument(Of MonthDay)
	Public Property ENDDATE() As InArgument(Of MonthDay)
	''' <summary>
	''' The brackets make PRIMARY an escaped identifier. The name itself is still PRIMARY, which is
	''' why the method writes to fd.PRIMARY without brackets after the dot.
	''' </summary>
	Public Property [PRIMARY]() As InArgument(Of System.Nullable(Of Boolean))
	Public Property UPDATEMATCHINGSPOUSEADDRESSES() As InArgument(Of System.Nullable(Of Boolean))
	Public Property OMITFROMVALIDATION() As InArgument(Of System.Nullable(Of Boolean))
	Public Property COUNTYCODEID() As InArgument(Of System.Nullable(Of Guid))
	Public Property CONGRESSIONALDISTRICTCODEID() As InArgument(Of System.Nullable(Of Guid))
	Public Property STATEHOUSEDISTRICTCODEID() As InArgument(Of System.Nullable(Of Guid))
	Public Property STATESENATEDISTRICTCODEID() As InArgument(Of System.Nullable(Of Guid))
	Public Property LOCALPRECINCTCODEID() As InArgument(Of System.Nullable(Of Guid))
	Public Property INFOSOURCECODEID() As InArgument(Of System.Nullable(Of Guid))
	Public Property REGIONCODEID() As InArgument(Of System.Nullable(Of Guid))
	Public Property LASTVALIDATIONATTEMPTDATE() As InArgument(Of System.Nullable(Of Date))
	Public Property VALIDATIONMESSAGE() As InArgument(Of String)
	Public Property CERTIFICATIONDATA() As InArgument(Of System.Nullable(Of Integer))
	Public Property DONOTMAILREASONCODEID() As InArgument(Of System.Nullable(Of Guid))
	Public Property JOBCATEGORYCODEID() As InArgument(Of System.Nullable(Of Guid))
	Public Property CAREERLEVELCODEID() As InArgument(Of System.Nullable(Of Guid))
	Public Property REPLACERELATIONSHIP() As InArgument(Of System.Nullable(Of Boolean))
	Public Property REPLACEMENTRELATIONSHIPID() As InArgument(Of System.Nullable(Of Guid))
	Public Property INFOSOURCECOMMENTS() As InArgument(Of String)
	Public Property COMMENTS() As InArgument(Of String)
	Public Property JOBSCHEDULECODEID() As InArgument(Of System.Nullable(Of Guid))
	Public Property JOBDEPARTMENT() As InArgument(Of String)
	Public Property JOBDIVISION() As InArgument(Of String)
	Public Property JOBRESPONSIBILITY() As InArgument(Of String)
	Public Property ISPRIVATERECORD() As InArgument(Of System.Nullable(Of Boolean))
	''' <summary>
	''' Phone fields follow the same pattern as the address fields: ADDPHONE travels alongside them
	''' without controlling whether they are copied. PHONESTARTTIME and PHONEENDTIME use HourMinute
	''' rather than a Nullable type.
	''' </summary>
	Public Property ADDPHONE() As InArgument(Of System.Nullable(Of Boolean))
	Public Property PHONETYPECODEID() As InArgument(Of System.Nullable(Of Guid))
	Public Property NUMBER() As InArgument(Of String)
	Public Property PHONECOUNTRYID() As InArgument(Of System.Nullable(Of Guid))
	Public Property PHONESTARTTIME() As InArgument(Of HourMinute)
	Public Property PHONEENDTIME() As InArgument(Of HourMinute)
	Public Property PHONESTARTDATE() As InArgument(Of System.Nullable(Of Date))
	Public Property PHONEPRIMARY() As InArgument(Of System.Nullable(Of Boolean))
	Public Property DONOTCALL() As InArgument(Of System.Nullable(Of Boolean))
	Public Property DONOTCALLREASONCODEID() As InArgument(Of System.Nullable(Of Guid))
	Public Property PHONEISCONFIDENTIAL() As InArgument(Of System.Nullable(Of Boolean))
	Public Property PHONEINFOSOURCECODEID() As InArgument(Of System.Nullable(Of Guid))
	Public Property PHONEINFOSOURCECOMMENTS() As InArgument(Of String)
	''' <summary>
	''' Email fields repeat the same pattern. ADDEMAILADDRESS is copied like any other value and
	''' does not decide whether the fields after it are written.
	''' </summary>
	Public Property ADDEMAILADDRESS() As InArgument(Of System.Nullable(Of Boolean))
	Public Property EMAILADDRESSTYPECODEID() As InArgument(Of System.Nullable(Of Guid))
	Public Property EMAILADDRESS() As InArgument(Of String)
	Public Property EMAILADDRESSPRIMARY() As InArgument(Of System.Nullable(Of Boolean))
	Public Property DONOTEMAIL() As InArgument(Of System.Nullable(Of Boolean))
	Public Property EMAILADDRESSINFOSOURCECODEID() As InArgument(Of System.Nullable(Of Guid))
	Public Property EMAILADDRESSINFOSOURCECOMMENTS() As InArgument(Of String)
	''' <summary>
	''' The soft-credit existence flags are Nullable(Of Boolean), but the two match factors below
	''' are plain Decimal. A bound factor can therefore never carry Nothing to fd, only a number.
	''' </summary>
	Public Property PRIMARYSOFTCREDITRELATIONSHIPEXISTS() As InArgument(Of System.Nullable(Of Boolean))
	Public Property PRIMARYSOFTCREDITMATCHFACTOR() As InArgument(Of Decimal)
	Public Property RECIPROCALSOFTCREDITRELATIONSHIPEXISTS() As InArgument(Of System.Nullable(Of Boolean))
	Public Property RECIPROCALSOFTCREDITMATCHFACTOR() As InArgument(Of Decimal)
	Public Property PRIMARYRECOGNITIONTYPECODEID() As InArgument(Of System.Nullable(Of Guid))
	Public Property RECIPROCALRECOGNITIONTYPECODEID() As InArgument(Of System.Nullable(Of Guid))

	''' <summary>
	''' The base class calls this with the running context and the data instance to fill. For each
	''' argument, Expression IsNot Nothing tests whether an expression was attached. Only then is
	''' the argument evaluated with Get(context) and written to the same-named member of fd. For
	''' example, if RELATIONSHIPTYPECODEID is bound to an expression that yields Nothing,
	''' fd.RELATIONSHIPTYPECODEID becomes Nothing. If the argument has no expression,
	''' fd.RELATIONSHIPTYPECODEID keeps whatever value fd arrived with. Each statement reads only
	''' its own argument and writes a different member, so their order has no effect on the result.
	''' </summary>
	Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As RelationshipOrganizationToIndividualAddForm2Data)

		' Get evaluates the argument against the context passed in, so every evaluation happens
		' here during execution. Values are read fresh each time the activity runs, not cached on
		' the activity.
		If RECIPROCALCONSTITUENTID.Expression IsNot Nothing Then fd.RECIPROCALCONSTITUENTID = RECIPROCALCONSTITUENTID.Get(context)
		If RECIPROCALTYPECODEID.Expression IsNot Nothing Then fd.RECIPROCALTYPECODEID = RECIPROCALTYPECODEID.Get(context)
		If RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then fd.RELATIONSHIPTYPECODEID = RELATIONSHIPTYPECODEID.Get(context)
		If ISCONTACT.Expression IsNot Nothing Then fd.ISCONTACT = ISCONTACT.Get(context)
		If ISPRIMARYCONTACT.Expression IsNot Nothing Then fd.ISPRIMARYCONTACT = ISPRIMARYCONTACT.Get(context)
		If CONTACTTYPECODEID.Expression IsNot Nothing Then fd.CONTACTTYPECODEID = CONTACTTYPECODEID.Get(context)
		If RELATIONSHIPSTARTDATE.Expression IsNot Nothing Then fd.RELATIONSHIPSTARTDATE = RELATIONSHIPSTARTDATE.Get(context)
		If RELATIONSHIPENDDATE.Expression IsNot Nothing Then fd.RELATIONSHIPENDDATE = RELATIONSHIPENDDATE.Get(context)
		If POSITION.Expression IsNot Nothing Then fd.POSITION = POSITION.Get(context)
		If ISPRIMARYBUSINESS.Expression IsNot Nothing Then fd.ISPRIMARYBUSINESS = ISPRIMARYBUSINESS.Get(context)
		If ISMATCHINGGIFTRELATIONSHIP.Expression IsNot Nothing Then fd.ISMATCHINGGIFTRELATIONSHIP = ISMATCHINGGIFTRELATIONSHIP.Get(context)
		' The address group starts here. If ADDADDRESS is bound to False while CITY and POSTCODE
		' are also bound, all three are still written to fd, because no statement looks at
		' another's value.
		If ADDADDRESS.Expression IsNot Nothing Then fd.ADDADDRESS = ADDADDRESS.Get(context)
		If ADDRESSTYPECODEID.Expression IsNot Nothing Then fd.ADDRESSTYPECODEID = ADDRESSTYPECODEID.Get(context)
		If ADDRESSBLOCK.Expression IsNot Nothing Then fd.ADDRESSBLOCK = ADDRESSBLOCK.Get(context)
		If CITY.Expression IsNot Nothing Then fd.CITY = CITY.Get(context)
		If STATEID.Expression IsNot Nothing Then fd.STATEID = STATEID.Get(context)
		If POSTCODE.Expression IsNot Nothing Then fd.POSTCODE = POSTCODE.Get(context)
		If COUNTRYID.Expression IsNot Nothing Then fd.COUNTRYID = COUNTRYID.Get(context)
		If DONOTMAIL.Expression IsNot Nothing Then fd.DONOTMAIL = DONOTMAIL.Get(context)
		If CART.Expression IsNot Nothing Then fd.CART = CART.Get(context)
		If LOT.Expression IsNot Nothing Then fd.LOT = LOT.Get(context)
		If DPC.Expression IsNot Nothing Then fd.DPC = DPC.Get(context)
		' The two MonthDay values are copied independently. An end earlier than the start, or an
		' end without a start, reaches fd unchanged.
		If STARTDATE.Expression IsNot Nothing Then fd.STARTDATE = STARTDATE.Get(context)
		If ENDDATE.Expression IsNot Nothing Then fd.ENDDATE = ENDDATE.Get(context)
		If [PRIMARY].Expression IsNot Nothing Then fd.PRIMARY = [PRIMARY].Get(context)
		If UPDATEMATCHINGSPOUSEADDRESSES.Expression IsNot Nothing Then fd.UPDATEMATCHINGSPOUSEADDRESSES = UPDATEMATCHINGSPOUSEADDRESSES.Get(context)
		' OMITFROMVALIDATION, LASTVALIDATIONATTEMPTDATE and VALIDATIONMESSAGE are copied as plain
		' values. This activity performs no validation of its own and does not set any of them
		' itself.
		If OMITFROMVALIDATION.Expression IsNot Nothing Then fd.OMITFROMVALIDATION = OMITFROMVALIDATION.Get(context)
		If COUNTYCODEID.Expression IsNot Nothing Then fd.COUNTYCODEID = COUNTYCODEID.Get(context)
		If CONGRESSIONALDISTRICTCODEID.Expression IsNot Nothing Then fd.CONGRESSIONALDISTRICTCODEID = CONGRESSIONALDISTRICTCODEID.Get(context)
		If STATEHOUSEDISTRICTCODEID.Expression IsNot Nothing Then fd.STATEHOUSEDISTRICTCODEID = STATEHOUSEDISTRICTCODEID.Get(context)
		If STATESENATEDISTRICTCODEID.Expression IsNot Nothing Then fd.STATESENATEDISTRICTCODEID = STATESENATEDISTRICTCODEID.Get(context)
		If LOCALPRECINCTCODEID.Expression IsNot Nothing Then fd.LOCALPRECINCTCODEID = LOCALPRECINCTCODEID.Get(context)
		If INFOSOURCECODEID.Expression IsNot Nothing Then fd.INFOSOURCECODEID = INFOSOURCECODEID.Get(context)
		If REGIONCODEID.Expression IsNot Nothing Then fd.REGIONCODEID = REGIONCODEID.Get(context)
		If LASTVALIDATIONATTEMPTDATE.Expression IsNot Nothing Then fd.LASTVALIDATIONATTEMPTDATE = LASTVALIDATIONATTEMPTDATE.Get(context)
		If VALIDATIONMESSAGE.Expression IsNot Nothing Then fd.VALIDATIONMESSAGE = VALIDATIONMESSAGE.Get(context)
		If CERTIFICATIONDATA.Expression IsNot Nothing Then fd.CERTIFICATIONDATA = CERTIFICATIONDATA.Get(context)
		If DONOTMAILREASONCODEID.Expression IsNot Nothing Then fd.DONOTMAILREASONCODEID = DONOTMAILREASONCODEID.Get(context)
		If JOBCATEGORYCODEID.Expression IsNot Nothing Then fd.JOBCATEGORYCODEID = JOBCATEGORYCODEID.Get(context)
		If CAREERLEVELCODEID.Expression IsNot Nothing Then fd.CAREERLEVELCODEID = CAREERLEVELCODEID.Get(context)
		' This flag is copied separately from the ID on the next line. If only REPLACERELATIONSHIP
		' is bound to True, fd ends up with the flag set and REPLACEMENTRELATIONSHIPID left at its
		' previous value.
		If REPLACERELATIONSHIP.Expression IsNot Nothing Then fd.REPLACERELATIONSHIP = REPLACERELATIONSHIP.Get(context)
		If REPLACEMENTRELATIONSHIPID.Expression IsNot Nothing Then fd.REPLACEMENTRELATIONSHIPID = REPLACEMENTRELATIONSHIPID.Get(context)
		If INFOSOURCECOMMENTS.Expression IsNot Nothing Then fd.INFOSOURCECOMMENTS = INFOSOURCECOMMENTS.Get(context)
		If COMMENTS.Expression IsNot Nothing Then fd.COMMENTS = COMMENTS.Get(context)
		If JOBSCHEDULECODEID.Expression IsNot Nothing Then fd.JOBSCHEDULECODEID = JOBSCHEDULECODEID.Get(context)
		If JOBDEPARTMENT.Expression IsNot Nothing Then fd.JOBDEPARTMENT = JOBDEPARTMENT.Get(context)
		If JOBDIVISION.Expression IsNot Nothing Then fd.JOBDIVISION = JOBDIVISION.Get(context)
		If JOBRESPONSIBILITY.Expression IsNot Nothing Then fd.JOBRESPONSIBILITY = JOBRESPONSIBILITY.Get(context)
		If ISPRIVATERECORD.Expression IsNot Nothing Then fd.ISPRIVATERECORD = ISPRIVATERECORD.Get(context)
		' The phone group starts here. As with addresses, PHONETYPECODEID, NUMBER and the rest are
		' written whether ADDPHONE is True, False, Nothing or unbound.
		If ADDPHONE.Expression IsNot Nothing Then fd.ADDPHONE = ADDPHONE.Get(context)
		If PHONETYPECODEID.Expression IsNot Nothing Then fd.PHONETYPECODEID = PHONETYPECODEID.Get(context)
		If NUMBER.Expression IsNot Nothing Then fd.NUMBER = NUMBER.Get(context)
		If PHONECOUNTRYID.Expression IsNot Nothing Then fd.PHONECOUNTRYID = PHONECOUNTRYID.Get(context)
		' The HourMinute values are copied without checking that PHONESTARTTIME comes before
		' PHONEENDTIME, or that either one is set when the other is.
		If PHONESTARTTIME.Expression IsNot Nothing Then fd.PHONESTARTTIME = PHONESTARTTIME.Get(context)
		If PHONEENDTIME.Expression IsNot Nothing Then fd.PHONEENDTIME = PHONEENDTIME.Get(context)
		If PHONESTARTDATE.Expression IsNot Nothing Then fd.PHONESTARTDATE = PHONESTARTDATE.Get(context)
		If PHONEPRIMARY.Expression IsNot Nothing Then fd.PHONEPRIMARY = PHONEPRIMARY.Get(context)
		' DONOTCALL and DONOTCALLREASONCODEID are independent here. A reason code can be written
		' while DONOTCALL is False or unbound, and the reverse.
		If DONOTCALL.Expression IsNot Nothing Then fd.DONOTCALL = DONOTCALL.Get(context)
		If DONOTCALLREASONCODEID.Expression IsNot Nothing Then fd.DONOTCALLREASONCODEID = DONOTCALLREASONCODEID.Get(context)
		If PHONEISCONFIDENTIAL.Expression IsNot Nothing Then fd.PHONEISCONFIDENTIAL = PHONEISCONFIDENTIAL.Get(context)
		If PHONEINFOSOURCECODEID.Expression IsNot Nothing Then fd.PHONEINFOSOURCECODEID = PHONEINFOSOURCECODEID.Get(context)
		If PHONEINFOSOURCECOMMENTS.Expression IsNot Nothing Then fd.PHONEINFOSOURCECOMMENTS = PHONEINFOSOURCECOMMENTS.Get(context)
		' The email group starts here and behaves like the phone group. ADDEMAILADDRESS is only
		' one more copied value, and EMAILADDRESS text is passed through without any format check.
		If ADDEMAILADDRESS.Expression IsNot Nothing Then fd.ADDEMAILADDRESS = ADDEMAILADDRESS.Get(context)
		If EMAILADDRESSTYPECODEID.Expression IsNot Nothing Then fd.EMAILADDRESSTYPECODEID = EMAILADDRESSTYPECODEID.Get(context)
		If EMAILADDRESS.Expression IsNot Nothing Then fd.EMAILADDRESS = EMAILADDRESS.Get(context)
		If EMAILADDRESSPRIMARY.Expression IsNot Nothing Then fd.EMAILADDRESSPRIMARY = EMAILADDRESSPRIMARY.Get(context)
		If DONOTEMAIL.Expression IsNot Nothing Then fd.DONOTEMAIL = DONOTEMAIL.Get(context)
		If EMAILADDRESSINFOSOURCECODEID.Expression IsNot Nothing Then fd.EMAILADDRESSINFOSOURCECODEID = EMAILADDRESSINFOSOURCECODEID.Get(context)
		If EMAILADDRESSINFOSOURCECOMMENTS.Expression IsNot Nothing Then fd.EMAILADDRESSINFOSOURCECOMMENTS = EMAILADDRESSINFOSOURCECOMMENTS.Get(context)
		If PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then fd.PRIMARYSOFTCREDITRELATIONSHIPEXISTS = PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Get(context)
		' Because the argument type is Decimal, a bound factor always writes a number. For
		' example, an expression evaluating to 0.5 stores 0.5, and an expression evaluating to 0
		' stores 0. No range is enforced here.
		If PRIMARYSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then fd.PRIMARYSOFTCREDITMATCHFACTOR = PRIMARYSOFTCREDITMATCHFACTOR.Get(context)
		If RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then fd.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Get(context)
		If RECIPROCALSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then fd.RECIPROCALSOFTCREDITMATCHFACTOR = RECIPROCALSOFTCREDITMATCHFACTOR.Get(context)
		If PRIMARYRECOGNITIONTYPECODEID.Expression IsNot Nothing Then fd.PRIMARYRECOGNITIONTYPECODEID = PRIMARYRECOGNITIONTYPECODEID.Get(context)
		' This is the last mapping. A property added above needs a matching line in this method,
		' or its bound value will never reach fd. A member of fd with no property here is never
		' changed by this activity.
		If RECIPROCALRECOGNITIONTYPECODEID.Expression IsNot Nothing Then fd.RECIPROCALRECOGNITIONTYPECODEID = RECIPROCALRECOGNITIONTYPECODEID.Get(context)

	End Sub

End Class

End Namespace

Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentBatchRow

Namespace EditForms.ConstituentBatchRow

	''' <summary>
	''' Sealed activity that copies workflow arguments into the ConstituentBatchRowEditForm8Data
	''' instance handed in by the FormDataAssignValues base class. To support a new form field, add
	''' both an argument property and a matching line in AssignValuesToFormData. A property with no
	''' matching line is never copied.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
	<Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentBatchRowEditForm8 (Assign Values)")> _
	Public NotInheritable Class ConstituentBatchRowEditForm8AssignValues
		Inherits FormDataAssignValues(Of ConstituentBatchRowEditForm8Data)


#Region " Constructor "

#End Region

#Region " Arguments "

		''' <summary>
		''' Each argument feeds the form data property of the same name and type. An argument left
		''' unbound keeps whatever value fd already holds for that field, so a workflow changes only
		''' the fields it binds. This argument and the other enum-typed ones (GENDERCODE,
		''' SPOUSE_GENDERCODE, EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE) are not nullable, so a
		''' bound one always writes an enum value.
		''' </summary>
		Public Property ISORGANIZATION As InArgument(Of ConstituentBatchRowEditForm8Data.ISORGANIZATIONVALUES)
		''' <summary>
		''' KEYNAME is a plain String argument. Binding it to an expression that yields Nothing
		''' writes Nothing into fd.KEYNAME, which differs from leaving it unbound. No trimming,
		''' casing or length check is made in this activity.
		''' </summary>
		Public Property KEYNAME As InArgument(Of String)
		''' <summary>
		''' FIRSTNAME, MIDDLENAME, MAIDENNAME and NICKNAME are separate arguments with no link to
		''' KEYNAME here. Binding one name part leaves the others as fd held them, and nothing
		''' builds a full name from them.
		''' </summary>
		Public Property FIRSTNAME As InArgument(Of String)
		Public Property MIDDLENAME As InArgument(Of String)
		Public Property MAIDENNAME As InArgument(Of String)
		Public Property NICKNAME As InArgument(Of String)
		''' <summary>
		''' Nullable(Of Guid) lets a bound expression clear a code ID. Binding it to Nothing writes
		''' Nothing into the field, which is not the same as leaving the argument unbound.
		''' </summary>
		Public Property TITLECODEID As InArgument(Of Nullable(Of Guid))
		''' <summary>
		''' Like the other code ID arguments, SUFFIXCODEID is handed over as a bare Guid. This
		''' activity does not look it up or check that it names an existing code.
		''' </summary>
		Public Property SUFFIXCODEID As InArgument(Of Nullable(Of Guid))
		''' <summary>
		''' BIRTHDATE is copied as the bound FuzzyDate value. No comparison against DECEASEDDATE or
		''' the current date is made here.
		''' </summary>
		Public Property BIRTHDATE As InArgument(Of FuzzyDate)
		''' <summary>
		''' A bound expression can cast any integer into GENDERCODEVALUES, including one that
		''' matches no declared member. The assignment writes it without an Enum.IsDefined check.
		''' </summary>
		Public Property GENDERCODE As InArgument(Of ConstituentBatchRowEditForm8Data.GENDERCODEVALUES)
		''' <summary>
		''' The web address is copied as text. No URL format check is made in this activity.
		''' </summary>
		Public Property WEBADDRESS As InArgument(Of String)
		''' <summary>
		''' INDUSTRYCODEID, PARENTCORPID, NUMEMPLOYEES and NUMSUBSIDIARIES are not gated on
		''' ISORGANIZATION. When bound, they are written whether the row is flagged as an
		''' organization or not.
		''' </summary>
		Public Property INDUSTRYCODEID As InArgument(Of Nullable(Of Guid))
		Public Property PARENTCORPID As InArgument(Of Nullable(Of Guid))
		''' <summary>
		''' Counts are passed through as given. No range check is made here, so zero or negative
		''' values reach the form data unchanged.
		''' </summary>
		Public Property NUMEMPLOYEES As InArgument(Of Nullable(Of Integer))
		Public Property NUMSUBSIDIARIES As InArgument(Of Nullable(Of Integer))
		''' <summary>
		''' The ADDRESS_ arguments form a flat set rather than one address object, and each part
		''' keeps its own binding check. A new address part needs both a new argument here and a new
		''' guarded line in AssignValuesToFormData.
		''' </summary>
		Public Property ADDRESS_ADDRESSTYPECODEID As InArgument(Of Nullable(Of Guid))
		''' <summary>
		''' ADDRESS_COUNTRYID and ADDRESS_STATEID are written independently. No consistency check
		''' between country and state is made in this activity.
		''' </summary>
		Public Property ADDRESS_COUNTRYID As InArgument(Of Nullable(Of Guid))
		Public Property ADDRESS_ADDRESSBLOCK As InArgument(Of String)
		Public Property ADDRESS_CITY As InArgument(Of String)
		Public Property ADDRESS_STATEID As InArgument(Of Nullable(Of Guid))
		''' <summary>
		''' The post code is a String, so leading zeros and letters pass through unchanged. No
		''' format check is applied.
		''' </summary>
		Public Property ADDRESS_POSTCODE As InArgument(Of String)
		''' <summary>
		''' Nullable(Of Boolean) flags can arrive as True, False, or Nothing when bound to an
		''' expression that yields Nothing. Each of the three is written as is.
		''' </summary>
		Public Property ADDRESS_DONOTMAIL As InArgument(Of Nullable(Of Boolean))
		''' <summary>
		''' ADDRESS_COUNTYCODEID and the district, precinct, info source and region code IDs that
		''' follow are all Nullable(Of Guid). They follow the same bind-or-keep rule as the other
		''' code IDs.
		''' </summary>
		Public Property ADDRESS_COUNTYCODEID As InArgument(Of Nullable(Of Guid))
		''' <summary>
		''' ADDRESS_OMITFROMVALIDATION is stored as a flag only. This activity runs no address
		''' validation, whatever its value.
		''' </summary>
		Public Property ADDRESS_OMITFROMVALIDATION As InArgument(Of Nullable(Of Boolean))
		Public Property ADDRESS_CONGRESSIONALDISTRICTCODEID As InArgument(Of Nullable(Of Guid))
		Public Property ADDRESS_STATEHOUSEDISTRICTCODEID As InArgument(Of Nullable(Of Guid))
		Public Property ADDRESS_STATESENATEDISTRICTCODEID As InArgument(Of Nullable(Of Guid))
		Public Property ADDRESS_LOCALPRECINCTCODEID As InArgument(Of Nullable(Of Guid))
		Public Property ADDRESS_INFOSOURCECODEID As InArgument(Of Nullable(Of Guid))
		Public Property ADDRESS_REGIONCODEID As InArgument(Of Nullable(Of Guid))
		''' <summary>
		''' A Nullable(Of Date) value is written as it comes, with its time part and Kind untouched.
		''' No time zone conversion happens here.
		''' </summary>
		Public Property ADDRESS_LASTVALIDATIONATTEMPTDATE As InArgument(Of Nullable(Of Date))
		Public Property ADDRESS_VALIDATIONMESSAGE As InArgument(Of String)
		''' <summary>
		''' ADDRESS_CERTIFICATIONDATA is copied as a Nullable(Of Integer) without a range check.
		''' This activity gives the number no meaning of its own.
		''' </summary>
		Public Property ADDRESS_CERTIFICATIONDATA As InArgument(Of Nullable(Of Integer))
		''' <summary>
		''' The email type code and the email address text are two arguments. Binding the address
		''' alone leaves the type code as it was, and the address text gets no format check here.
		''' </summary>
		Public Property EMAILADDRESS_EMAILADDRESSTYPECODEID As InArgument(Of Nullable(Of Guid))
		Public Property EMAILADDRESS_EMAILADDRESS As InArgument(Of String)
		''' <summary>
		''' CUSTOMIDENTIFIER is copied as given. No uniqueness check against other rows is made in
		''' this activity.
		''' </summary>
		Public Property CUSTOMIDENTIFIER As InArgument(Of String)
		Public Property SEQUENCE As InArgument(Of Nullable(Of Integer))
		''' <summary>
		''' ADDRESS_CART, ADDRESS_DPC and ADDRESS_LOT are free-text strings. Each is written under
		''' its own binding check with no parsing.
		''' </summary>
		Public Property ADDRESS_CART As InArgument(Of String)
		Public Property ADDRESS_DPC As InArgument(Of String)
		Public Property ADDRESS_LOT As InArgument(Of String)
		Public Property ADDRESS_STARTDATE As InArgument(Of MonthDay)
		Public Property ADDRESS_ENDDATE As InArgument(Of MonthDay)
		''' <summary>
		''' The addressee and the salutation each take a type code ID and a function ID as two
		''' separate arguments. Binding only one of a pair leaves the other as fd held it, and
		''' nothing here checks that the two agree.
		''' </summary>
		Public Property PRIMARYADDRESSEE_NAMEFORMATTYPECODEID As InArgument(Of Nullable(Of Guid))
		Public Property PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID As InArgument(Of Nullable(Of Guid))
		Public Property PRIMARYSALUTATION_NAMEFORMATTYPECODEID As InArgument(Of Nullable(Of Guid))
		Public Property PRIMARYSALUTATION_NAMEFORMATFUNCTIONID As InArgument(Of Nullable(Of Guid))
		''' <summary>
		''' ISDECEASED has three states: True, False, or Nothing from an expression that yields
		''' Nothing. Each is written as is when bound.
		''' </summary>
		Public Property ISDECEASED As InArgument(Of Nullable(Of Boolean))
		Public Property DECEASEDDATE As InArgument(Of FuzzyDate)
		''' <summary>
		''' The EDUCATIONALHISTORY_ arguments fill one education entry on the row, and each is
		''' copied under its own check. For example, binding only the institution ID changes that
		''' field and keeps the degree, dates and status codes.
		''' </summary>
		Public Property EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID As InArgument(Of Nullable(Of Guid))
		Public Property EDUCATIONALHISTORY_ISPRIMARYRECORD As InArgument(Of Nullable(Of Boolean))
		''' <summary>
		''' This is the only educational-history argument of an enum type. A bound integer cast into
		''' EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES is written even if it matches no
		''' declared member.
		''' </summary>
		Public Property EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE As InArgument(Of ConstituentBatchRowEditForm8Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES)
		''' <summary>
		''' The class year is a plain integer with no range check. For example, a bound value of 95
		''' is written as 95 and is not widened to a four-digit year.
		''' </summary>
		Public Property EDUCATIONALHISTORY_CLASSOF As InArgument(Of Nullable(Of Integer))
		Public Property EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID As InArgument(Of Nullable(Of Guid))
		Public Property EDUCATIONALHISTORY_STARTDATE As InArgument(Of FuzzyDate)
		''' <summary>
		''' SPOUSEID and the SPOUSE_ fields are declared as one block, but each is copied under its
		''' own check. None of them depends on ISORGANIZATION or on any other argument.
		''' </summary>
		Public Property SPOUSEID As InArgument(Of Nullable(Of Guid))
		Public Property SPOUSE_RELATIONSHIPTYPECODEID As InArgument(Of Nullable(Of Guid))
		Public Property SPOUSE_RECIPROCALTYPECODEID As InArgument(Of Nullable(Of Guid))
		Public Property SPOUSE_KEYNAME As InArgument(Of String)
		Public Property SPOUSE_FIRSTNAME As InArgument(Of String)
		Public Property SPOUSE_MIDDLENAME As InArgument(Of String)
		Public Property SPOUSE_MAIDENNAME As InArgument(Of String)
		Public Property SPOUSE_NICKNAME As InArgument(Of String)
		Public Property SPOUSE_TITLECODEID As InArgument(Of Nullable(Of Guid))
		Public Property SPOUSE_SUFFIXCODEID As InArgument(Of Nullable(Of Guid))
		''' <summary>
		''' SPOUSE_GENDERCODE uses its own enum type, SPOUSE_GENDERCODEVALUES, which is distinct
		''' from GENDERCODEVALUES. Like GENDERCODE, it cannot hold Nothing.
		''' </summary>
		Public Property SPOUSE_GENDERCODE As InArgument(Of ConstituentBatchRowEditForm8Data.SPOUSE_GENDERCODEVALUES)
		Public Property SPOUSE_BIRTHDATE As InArgument(Of FuzzyDate)
		''' <summary>
		''' The spouse email type code and address text are separate arguments. They are independent
		''' of the constituent's own EMAILADDRESS_ pair.
		''' </summary>
		Public Property SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID As InArgument(Of Nullable(Of Guid))
		Public Property SPOUSE_EMAILADDRESS_EMAILADDRESS As InArgument(Of String)
		''' <summary>
		''' The SPOUSE_COPY_ flags are copied like every other field. Nothing in this activity
		''' copies the address, phone number or email address to the spouse.
		''' </summary>
		Public Property SPOUSE_COPY_ADDRESS As InArgument(Of Nullable(Of Boolean))
		Public Property SPOUSE_COPY_PHONENUMBER As InArgument(Of Nullable(Of Boolean))
		Public Property SPOUSE_COPY_EMAILADDRESS As InArgument(Of Nullable(Of Boolean))
		''' <summary>
		''' PRIMARYBUSINESSID and the PRIMARYBUSINESS_ fields are copied without cross checks. A
		''' workflow can bind an ID, a key name, or both, and this activity writes whichever are
		''' bound.
		''' </summary>
		Public Property PRIMARYBUSINESSID As InArgument(Of Nullable(Of Guid))
		Public Property PRIMARYBUSINESS_RELATIONSHIPTYPECODEID As InArgument(Of Nullable(Of Guid))
		Public Property PRIMARYBUSINESS_RECIPROCALTYPECODEID As InArgument(Of Nullable(Of Guid))
		Public Property PRIMARYBUSINESS_KEYNAME As InArgument(Of String)
		''' <summary>
		''' The business phone type code and number are separate arguments. The number is copied as
		''' text with no format check.
		''' </summary>
		Public Property PRIMARYBUSINESS_PHONE_PHONETYPECODEID As InArgument(Of Nullable(Of Guid))
		Public Property PRIMARYBUSINESS_PHONE_NUMBER As InArgument(Of String)
		Public Property PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID As InArgument(Of Nullable(Of Guid))
		Public Property PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS As InArgument(Of String)
		Public Property PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID As InArgument(Of Nullable(Of Guid))
		Public Property PRIMARYBUSINESS_ADDRESS_COUNTRYID As InArgument(Of Nullable(Of Guid))
		Public Property PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK As InArgument(Of String)
		Public Property PRIMARYBUSINESS_ADDRESS_CITY As InArgument(Of String)
		Public Property PRIMARYBUSINESS_ADDRESS_STATEID As InArgument(Of Nullable(Of Guid))
		Public Property PRIMARYBUSINESS_ADDRESS_POSTCODE As InArgument(Of String)
		Public Property PRIMARYBUSINESS_ADDRESS_CART As InArgument(Of String)
		Public Property PRIMARYBUSINESS_ADDRESS_DPC As InArgument(Of String)
		Public Property PRIMARYBUSINESS_ADDRESS_LOT As InArgument(Of String)
		''' <summary>
		''' PRIMARYBUSINESS_ADDRESS_DONOTMAIL is separate from ADDRESS_DONOTMAIL, and setting one
		''' never changes the other.
		''' </summary>
		Public Property PRIMARYBUSINESS_ADDRESS_DONOTMAIL As InArgument(Of Nullable(Of Boolean))
		Public Property PRIMARYBUSINESS_INDUSTRYCODEID As InArgument(Of Nullable(Of Guid))
		''' <summary>
		''' The business employee and subsidiary counts are passed through like the constituent's
		''' own, with no range check. They have no link to NUMEMPLOYEES or NUMSUBSIDIARIES.
		''' </summary>
		Public Property PRIMARYBUSINESS_NUMEMPLOYEES As InArgument(Of Nullable(Of Integer))
		Public Property PRIMARYBUSINESS_NUMSUBSIDIARIES As InArgument(Of Nullable(Of Integer))
		Public Property PRIMARYBUSINESS_WEBADDRESS As InArgument(Of String)
		Public Property PRIMARYBUSINESS_PARENTCORPID As InArgument(Of Nullable(Of Guid))
		''' <summary>
		''' CONSTIT_SECURITY_ATTRIBUTEID is copied like any other ID. This activity neither checks
		''' nor applies it.
		''' </summary>
		Public Property CONSTIT_SECURITY_ATTRIBUTEID As InArgument(Of Nullable(Of Guid))
		''' <summary>
		''' GROUPTYPEID, GROUPSTARTDATE and GROUPDESCRIPTION are written whenever bound. They are
		''' not gated on ISORGANIZATION or on each other.
		''' </summary>
		Public Property GROUPTYPEID As InArgument(Of Nullable(Of Guid))
		Public Property GROUPSTARTDATE As InArgument(Of Nullable(Of Date))
		Public Property GROUPDESCRIPTION As InArgument(Of String)
		''' <summary>
		''' The do-not-mail reason code IDs are declared apart from the matching flags. Setting a
		''' reason does not set ADDRESS_DONOTMAIL or PRIMARYBUSINESS_ADDRESS_DONOTMAIL, and setting
		''' a flag does not clear a reason.
		''' </summary>
		Public Property ADDRESS_DONOTMAILREASONCODEID As InArgument(Of Nullable(Of Guid))
		Public Property PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID As InArgument(Of Nullable(Of Guid))
		''' <summary>
		''' These later EDUCATIONALHISTORY_ arguments are declared away from the earlier ones but
		''' follow the same bind-or-keep rule. Declaration order has no effect on which fields are
		''' copied.
		''' </summary>
		Public Property EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID As InArgument(Of Nullable(Of Guid))
		Public Property EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID As InArgument(Of Nullable(Of Guid))
		Public Property EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID As InArgument(Of Nullable(Of Guid))
		Public Property EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID As InArgument(Of Nullable(Of Guid))
		Public Property EDUCATIONALHISTORY_PREFERREDCLASSYEAR As InArgument(Of Nullable(Of Integer))
		Public Property EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID As InArgument(Of Nullable(Of Guid))
		''' <summary>
		''' EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE shares a prefix with
		''' EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID, yet each is bound and written on its own.
		''' </summary>
		Public Property EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE As InArgument(Of FuzzyDate)
		Public Property EDUCATIONALHISTORY_COMMENT As InArgument(Of String)
		Public Property EDUCATIONALHISTORY_DATEGRADUATED As InArgument(Of FuzzyDate)
		Public Property EDUCATIONALHISTORY_DATELEFT As InArgument(Of FuzzyDate)
		Public Property EDUCATIONALHISTORY_LEVELCODEID As InArgument(Of Nullable(Of Guid))
		Public Property EDUCATIONALHISTORY_REASONCODEID As InArgument(Of Nullable(Of Guid))
		''' <summary>
		''' ISPRIMARYORGANIZATION and PRIMARYBUSINESS_ISPRIMARYORGANIZATION are both Nullable(Of
		''' Boolean). Each can be written as True, False or Nothing when bound.
		''' </summary>
		Public Property PRIMARYBUSINESS_ISPRIMARYORGANIZATION As InArgument(Of Nullable(Of Boolean))
		Public Property ISPRIMARYORGANIZATION As InArgument(Of Nullable(Of Boolean))
		''' <summary>
		''' Assigned last, but every line reads only its own argument and writes only its own field.
		''' The order of the lines does not change which values are read.
		''' </summary>
		Public Property CONSTITUENT_SITEID As InArgument(Of Nullable(Of Guid))

#End Region

		''' <summary>
		''' Called by the base class with the form data to fill. Argument values can only be read
		''' through this context while the activity executes, so every read happens here.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As ConstituentBatchRowEditForm8Data)
			' The Expression check is what makes each field optional. InArgument.Get returns the
			' type's default when nothing is bound. Without the check, every unbound argument
			' would overwrite its field: a String or Nullable field with Nothing, and an enum
			' field such as ISORGANIZATION with the member whose value is 0. With the check, a
			' workflow that binds only KEYNAME changes KEYNAME and leaves all other fields as they
			' were.
			If ISORGANIZATION.Expression IsNot Nothing Then fd.ISORGANIZATION = ISORGANIZATION.Get(context)
			' Each line has the same shape: test this argument's Expression, read its value for
			' the current execution through Get with the context, and assign it to the field of
			' the same name. Changing one line affects only that field.
			If KEYNAME.Expression IsNot Nothing Then fd.KEYNAME = KEYNAME.Get(context)
			If FIRSTNAME.Expression IsNot Nothing Then fd.FIRSTNAME = FIRSTNAME.Get(context)
			If MIDDLENAME.Expression IsNot Nothing Then fd.MIDDLENAME = MIDDLENAME.Get(context)
			If MAIDENNAME.Expression IsNot Nothing Then fd.MAIDENNAME = MAIDENNAME.Get(context)
			If NICKNAME.Expression IsNot Nothing Then fd.NICKNAME = NICKNAME.Get(context)
			If TITLECODEID.Expression IsNot Nothing Then fd.TITLECODEID = TITLECODEID.Get(context)
			If SUFFIXCODEID.Expression IsNot Nothing Then fd.SUFFIXCODEID = SUFFIXCODEID.Get(context)
			' FuzzyDate arguments go through the same check. An unbound one keeps the existing
			' date rather than writing the type's default.
			If BIRTHDATE.Expression IsNot Nothing Then fd.BIRTHDATE = BIRTHDATE.Get(context)
			If GENDERCODE.Expression IsNot Nothing Then fd.GENDERCODE = GENDERCODE.Get(context)
			If WEBADDRESS.Expression IsNot Nothing Then fd.WEBADDRESS = WEBADDRESS.Get(context)
			If INDUSTRYCODEID.Expression IsNot Nothing Then fd.INDUSTRYCODEID = INDUSTRYCODEID.Get(context)
			If PARENTCORPID.Expression IsNot Nothing Then fd.PARENTCORPID = PARENTCORPID.Get(context)
			' NUMEMPLOYEES and NUMSUBSIDIARIES are read and written as Nullable(Of Integer). A
			' bound Nothing therefore clears the count rather than setting it to 0.
			If NUMEMPLOYEES.Expression IsNot Nothing Then fd.NUMEMPLOYEES = NUMEMPLOYEES.Get(context)
			If NUMSUBSIDIARIES.Expression IsNot Nothing Then fd.NUMSUBSIDIARIES = NUMSUBSIDIARIES.Get(context)
			' Address parts are written one line at a time, so fd can end up with a mix of old and
			' new parts. For example, binding only ADDRESS_CITY and ADDRESS_POSTCODE replaces
			' those two and keeps the existing block, state and country.
			If ADDRESS_ADDRESSTYPECODEID.Expression IsNot Nothing Then fd.ADDRESS_ADDRESSTYPECODEID = ADDRESS_ADDRESSTYPECODEID.Get(context)
			If ADDRESS_COUNTRYID.Expression IsNot Nothing Then fd.ADDRESS_COUNTRYID = ADDRESS_COUNTRYID.Get(context)
			If ADDRESS_ADDRESSBLOCK.Expression IsNot Nothing Then fd.ADDRESS_ADDRESSBLOCK = ADDRESS_ADDRESSBLOCK.Get(context)
			If ADDRESS_CITY.Expression IsNot Nothing Then fd.ADDRESS_CITY = ADDRESS_CITY.Get(context)
			If ADDRESS_STATEID.Expression IsNot Nothing Then fd.ADDRESS_STATEID = ADDRESS_STATEID.Get(context)
			If ADDRESS_POSTCODE.Expression IsNot Nothing Then fd.ADDRESS_POSTCODE = ADDRESS_POSTCODE.Get(context)
			' ADDRESS_DONOTMAIL is written as True, False or Nothing. This line does not touch
			' ADDRESS_DONOTMAILREASONCODEID, which is assigned much later under its own check.
			If ADDRESS_DONOTMAIL.Expression IsNot Nothing Then fd.ADDRESS_DONOTMAIL = ADDRESS_DONOTMAIL.Get(context)
			If ADDRESS_COUNTYCODEID.Expression IsNot Nothing Then fd.ADDRESS_COUNTYCODEID = ADDRESS_COUNTYCODEID.Get(context)
			If ADDRESS_OMITFROMVALIDATION.Expression IsNot Nothing Then fd.ADDRESS_OMITFROMVALIDATION = ADDRESS_OMITFROMVALIDATION.Get(context)
			If ADDRESS_CONGRESSIONALDISTRICTCODEID.Expression IsNot Nothing Then fd.ADDRESS_CONGRESSIONALDISTRICTCODEID = ADDRESS_CONGRESSIONALDISTRICTCODEID.Get(context)
			If ADDRESS_STATEHOUSEDISTRICTCODEID.Expression IsNot Nothing Then fd.ADDRESS_STATEHOUSEDISTRICTCODEID = ADDRESS_STATEHOUSEDISTRICTCODEID.Get(context)
			If ADDRESS_STATESENATEDISTRICTCODEID.Expression IsNot Nothing Then fd.ADDRESS_STATESENATEDISTRICTCODEID = ADDRESS_STATESENATEDISTRICTCODEID.Get(context)
			If ADDRESS_LOCALPRECINCTCODEID.Expression IsNot Nothing Then fd.ADDRESS_LOCALPRECINCTCODEID = ADDRESS_LOCALPRECINCTCODEID.Get(context)
			If ADDRESS_INFOSOURCECODEID.Expression IsNot Nothing Then fd.ADDRESS_INFOSOURCECODEID = ADDRESS_INFOSOURCECODEID.Get(context)
			If ADDRESS_REGIONCODEID.Expression IsNot Nothing Then fd.ADDRESS_REGIONCODEID = ADDRESS_REGIONCODEID.Get(context)
			' The last validation date and message are copied whatever ADDRESS_OMITFROMVALIDATION
			' holds. No line here reads one field to decide another.
			If ADDRESS_LASTVALIDATIONATTEMPTDATE.Expression IsNot Nothing Then fd.ADDRESS_LASTVALIDATIONATTEMPTDATE = ADDRESS_LASTVALIDATIONATTEMPTDATE.Get(context)
			If ADDRESS_VALIDATIONMESSAGE.Expression IsNot Nothing Then fd.ADDRESS_VALIDATIONMESSAGE = ADDRESS_VALIDATIONMESSAGE.Get(context)
			If ADDRESS_CERTIFICATIONDATA.Expression IsNot Nothing Then fd.ADDRESS_CERTIFICATIONDATA = ADDRESS_CERTIFICATIONDATA.Get(context)
			' The email type code is written before the address text, but the two writes are
			' independent. Either can happen without the other.
			If EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression IsNot Nothing Then fd.EMAILADDRESS_EMAILADDRESSTYPECODEID = EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
			If EMAILADDRESS_EMAILADDRESS.Expression IsNot Nothing Then fd.EMAILADDRESS_EMAILADDRESS = EMAILADDRESS_EMAILADDRESS.Get(context)
			If CUSTOMIDENTIFIER.Expression IsNot Nothing Then fd.CUSTOMIDENTIFIER = CUSTOMIDENTIFIER.Get(context)
			' SEQUENCE is copied as given. No ordering or uniqueness across batch rows is enforced
			' here, so duplicate values pass through.
			If SEQUENCE.Expression IsNot Nothing Then fd.SEQUENCE = SEQUENCE.Get(context)
			If ADDRESS_CART.Expression IsNot Nothing Then fd.ADDRESS_CART = ADDRESS_CART.Get(context)
			If ADDRESS_DPC.Expression IsNot Nothing Then fd.ADDRESS_DPC = ADDRESS_DPC.Get(context)
			If ADDRESS_LOT.Expression IsNot Nothing Then fd.ADDRESS_LOT = ADDRESS_LOT.Get(context)
			' ADDRESS_STARTDATE and ADDRESS_ENDDATE are assigned independently. Nothing here
			' checks one against the other, and binding only one leaves the other unchanged.
			If ADDRESS_STARTDATE.Expression IsNot Nothing Then fd.ADDRESS_STARTDATE = ADDRESS_STARTDATE.Get(context)
			If ADDRESS_ENDDATE.Expression IsNot Nothing Then fd.ADDRESS_ENDDATE = ADDRESS_ENDDATE.Get(context)
			' The four name format IDs are written in addressee-then-salutation order. No line
			' reads a field that another writes, so swapping them would give the same result.
			If PRIMARYADDRESSEE_NAMEFORMATTYPECODEID.Expression IsNot Nothing Then fd.PRIMARYADDRESSEE_NAMEFORMATTYPECODEID = PRIMARYADDRESSEE_NAMEFORMATTYPECODEID.Get(context)
			If PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID.Expression IsNot Nothing Then fd.PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID = PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID.Get(context)
			If PRIMARYSALUTATION_NAMEFORMATTYPECODEID.Expression IsNot Nothing Then fd.PRIMARYSALUTATION_NAMEFORMATTYPECODEID = PRIMARYSALUTATION_NAMEFORMATTYPECODEID.Get(context)
			If PRIMARYSALUTATION_NAMEFORMATFUNCTIONID.Expression IsNot Nothing Then fd.PRIMARYSALUTATION_NAMEFORMATFUNCTIONID = PRIMARYSALUTATION_NAMEFORMATFUNCTIONID.Get(context)
			' ISDECEASED and DECEASEDDATE are separate fields. Setting either one does not set or
			' clear the other here.
			If ISDECEASED.Expression IsNot Nothing Then fd.ISDECEASED = ISDECEASED.Get(context)
			If DECEASEDDATE.Expression IsNot Nothing Then fd.DECEASEDDATE = DECEASEDDATE.Get(context)
			' Educational history fields are split into two runs of lines: this one and a later
			' run starting with EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID. Both runs use the
			' same check and write disjoint fields.
			If EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID = EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID.Get(context)
			If EDUCATIONALHISTORY_ISPRIMARYRECORD.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_ISPRIMARYRECORD = EDUCATIONALHISTORY_ISPRIMARYRECORD.Get(context)
			If EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE = EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE.Get(context)
			If EDUCATIONALHISTORY_CLASSOF.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_CLASSOF = EDUCATIONALHISTORY_CLASSOF.Get(context)
			If EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID = EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID.Get(context)
			If EDUCATIONALHISTORY_STARTDATE.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_STARTDATE = EDUCATIONALHISTORY_STARTDATE.Get(context)
			' SPOUSEID and the SPOUSE_ name fields are written independently. Binding both is not
			' rejected in this activity, and neither clears the other.
			If SPOUSEID.Expression IsNot Nothing Then fd.SPOUSEID = SPOUSEID.Get(context)
			' The relationship and reciprocal type code IDs are copied as separate values. Nothing
			' here derives one from the other.
			If SPOUSE_RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then fd.SPOUSE_RELATIONSHIPTYPECODEID = SPOUSE_RELATIONSHIPTYPECODEID.Get(context)
			If SPOUSE_RECIPROCALTYPECODEID.Expression IsNot Nothing Then fd.SPOUSE_RECIPROCALTYPECODEID = SPOUSE_RECIPROCALTYPECODEID.Get(context)
			If SPOUSE_KEYNAME.Expression IsNot Nothing Then fd.SPOUSE_KEYNAME = SPOUSE_KEYNAME.Get(context)
			If SPOUSE_FIRSTNAME.Expression IsNot Nothing Then fd.SPOUSE_FIRSTNAME = SPOUSE_FIRSTNAME.Get(context)
			If SPOUSE_MIDDLENAME.Expression IsNot Nothing Then fd.SPOUSE_MIDDLENAME = SPOUSE_MIDDLENAME.Get(context)
			If SPOUSE_MAIDENNAME.Expression IsNot Nothing Then fd.SPOUSE_MAIDENNAME = SPOUSE_MAIDENNAME.Get(context)
			If SPOUSE_NICKNAME.Expression IsNot Nothing Then fd.SPOUSE_NICKNAME = SPOUSE_NICKNAME.Get(context)
			If SPOUSE_TITLECODEID.Expression IsNot Nothing Then fd.SPOUSE_TITLECODEID = SPOUSE_TITLECODEID.Get(context)
			If SPOUSE_SUFFIXCODEID.Expression IsNot Nothing Then fd.SPOUSE_SUFFIXCODEID = SPOUSE_SUFFIXCODEID.Get(context)
			' SPOUSE_GENDERCODE is assigned from its own argument and is not derived from
			' GENDERCODE.
			If SPOUSE_GENDERCODE.Expression IsNot Nothing Then fd.SPOUSE_GENDERCODE = SPOUSE_GENDERCODE.Get(context)
			If SPOUSE_BIRTHDATE.Expression IsNot Nothing Then fd.SPOUSE_BIRTHDATE = SPOUSE_BIRTHDATE.Get(context)
			If SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression IsNot Nothing Then fd.SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID = SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
			If SPOUSE_EMAILADDRESS_EMAILADDRESS.Expression IsNot Nothing Then fd.SPOUSE_EMAILADDRESS_EMAILADDRESS = SPOUSE_EMAILADDRESS_EMAILADDRESS.Get(context)
			' The copy flags are only stored. No line in this method reads them, so they do not
			' change which other fields are assigned.
			If SPOUSE_COPY_ADDRESS.Expression IsNot Nothing Then fd.SPOUSE_COPY_ADDRESS = SPOUSE_COPY_ADDRESS.Get(context)
			If SPOUSE_COPY_PHONENUMBER.Expression IsNot Nothing Then fd.SPOUSE_COPY_PHONENUMBER = SPOUSE_COPY_PHONENUMBER.Get(context)
			If SPOUSE_COPY_EMAILADDRESS.Expression IsNot Nothing Then fd.SPOUSE_COPY_EMAILADDRESS = SPOUSE_COPY_EMAILADDRESS.Get(context)
			' The same holds for PRIMARYBUSINESSID, PRIMARYBUSINESS_KEYNAME and the rest of the
			' business block. Each field is written only when its own argument is bound.
			If PRIMARYBUSINESSID.Expression IsNot Nothing Then fd.PRIMARYBUSINESSID = PRIMARYBUSINESSID.Get(context)
			If PRIMARYBUSINESS_RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_RELATIONSHIPTYPECODEID = PRIMARYBUSINESS_RELATIONSHIPTYPECODEID.Get(context)
			If PRIMARYBUSINESS_RECIPROCALTYPECODEID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_RECIPROCALTYPECODEID = PRIMARYBUSINESS_RECIPROCALTYPECODEID.Get(context)
			If PRIMARYBUSINESS_KEYNAME.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_KEYNAME = PRIMARYBUSINESS_KEYNAME.Get(context)
			' The business phone pair is written only here. This activity has no phone argument
			' for the constituent itself.
			If PRIMARYBUSINESS_PHONE_PHONETYPECODEID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_PHONE_PHONETYPECODEID = PRIMARYBUSINESS_PHONE_PHONETYPECODEID.Get(context)
			If PRIMARYBUSINESS_PHONE_NUMBER.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_PHONE_NUMBER = PRIMARYBUSINESS_PHONE_NUMBER.Get(context)
			If PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID = PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
			If PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS = PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS.Get(context)
			' The business address lines mirror the constituent's ADDRESS_ lines but write
			' separate fields, so binding one address never changes the other.
			If PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID = PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID.Get(context)
			If PRIMARYBUSINESS_ADDRESS_COUNTRYID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ADDRESS_COUNTRYID = PRIMARYBUSINESS_ADDRESS_COUNTRYID.Get(context)
			If PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK = PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK.Get(context)
			If PRIMARYBUSINESS_ADDRESS_CITY.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ADDRESS_CITY = PRIMARYBUSINESS_ADDRESS_CITY.Get(context)
			If PRIMARYBUSINESS_ADDRESS_STATEID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ADDRESS_STATEID = PRIMARYBUSINESS_ADDRESS_STATEID.Get(context)
			If PRIMARYBUSINESS_ADDRESS_POSTCODE.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ADDRESS_POSTCODE = PRIMARYBUSINESS_ADDRESS_POSTCODE.Get(context)
			If PRIMARYBUSINESS_ADDRESS_CART.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ADDRESS_CART = PRIMARYBUSINESS_ADDRESS_CART.Get(context)
			If PRIMARYBUSINESS_ADDRESS_DPC.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ADDRESS_DPC = PRIMARYBUSINESS_ADDRESS_DPC.Get(context)
			If PRIMARYBUSINESS_ADDRESS_LOT.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ADDRESS_LOT = PRIMARYBUSINESS_ADDRESS_LOT.Get(context)
			If PRIMARYBUSINESS_ADDRESS_DONOTMAIL.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ADDRESS_DONOTMAIL = PRIMARYBUSINESS_ADDRESS_DONOTMAIL.Get(context)
			If PRIMARYBUSINESS_INDUSTRYCODEID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_INDUSTRYCODEID = PRIMARYBUSINESS_INDUSTRYCODEID.Get(context)
			' Business counts are copied like the constituent's own, including zero, negative or
			' Nothing values.
			If PRIMARYBUSINESS_NUMEMPLOYEES.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_NUMEMPLOYEES = PRIMARYBUSINESS_NUMEMPLOYEES.Get(context)
			If PRIMARYBUSINESS_NUMSUBSIDIARIES.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_NUMSUBSIDIARIES = PRIMARYBUSINESS_NUMSUBSIDIARIES.Get(context)
			If PRIMARYBUSINESS_WEBADDRESS.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_WEBADDRESS = PRIMARYBUSINESS_WEBADDRESS.Get(context)
			If PRIMARYBUSINESS_PARENTCORPID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_PARENTCORPID = PRIMARYBUSINESS_PARENTCORPID.Get(context)
			' The security attribute ID is assigned like any other Guid field. No line here checks
			' or uses it.
			If CONSTIT_SECURITY_ATTRIBUTEID.Expression IsNot Nothing Then fd.CONSTIT_SECURITY_ATTRIBUTEID = CONSTIT_SECURITY_ATTRIBUTEID.Get(context)
			If GROUPTYPEID.Expression IsNot Nothing Then fd.GROUPTYPEID = GROUPTYPEID.Get(context)
			' GROUPSTARTDATE is a Nullable(Of Date), so binding it to Nothing clears the date.
			' Leaving it unbound keeps the current value.
			If GROUPSTARTDATE.Expression IsNot Nothing Then fd.GROUPSTARTDATE = GROUPSTARTDATE.Get(context)
			' GROUPDESCRIPTION text is copied as given, with no length check in this method.
			If GROUPDESCRIPTION.Expression IsNot Nothing Then fd.GROUPDESCRIPTION = GROUPDESCRIPTION.Get(context)
			' The two do-not-mail reason IDs are assigned here, well after their flags. Each line
			' touches only its own field, so this split placement changes nothing.
			If ADDRESS_DONOTMAILREASONCODEID.Expression IsNot Nothing Then fd.ADDRESS_DONOTMAILREASONCODEID = ADDRESS_DONOTMAILREASONCODEID.Get(context)
			If PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID = PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID.Get(context)
			If EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID = EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID.Get(context)
			If EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID = EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID.Get(context)
			If EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID = EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID.Get(context)
			If EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID = EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID.Get(context)
			' The preferred class year is a separate Nullable(Of Integer) from
			' EDUCATIONALHISTORY_CLASSOF. Setting one leaves the other as it was.
			If EDUCATIONALHISTORY_PREFERREDCLASSYEAR.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_PREFERREDCLASSYEAR = EDUCATIONALHISTORY_PREFERREDCLASSYEAR.Get(context)
			If EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID = EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID.Get(context)
			If EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE = EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE.Get(context)
			If EDUCATIONALHISTORY_COMMENT.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_COMMENT = EDUCATIONALHISTORY_COMMENT.Get(context)
			' The graduation date and the date left are written independently. No order between
			' them, or against EDUCATIONALHISTORY_STARTDATE, is checked.
			If EDUCATIONALHISTORY_DATEGRADUATED.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_DATEGRADUATED = EDUCATIONALHISTORY_DATEGRADUATED.Get(context)
			If EDUCATIONALHISTORY_DATELEFT.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_DATELEFT = EDUCATIONALHISTORY_DATELEFT.Get(context)
			If EDUCATIONALHISTORY_LEVELCODEID.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_LEVELCODEID = EDUCATIONALHISTORY_LEVELCODEID.Get(context)
			If EDUCATIONALHISTORY_REASONCODEID.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_REASONCODEID = EDUCATIONALHISTORY_REASONCODEID.Get(context)
			If PRIMARYBUSINESS_ISPRIMARYORGANIZATION.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ISPRIMARYORGANIZATION = PRIMARYBUSINESS_ISPRIMARYORGANIZATION.Get(context)
			' ISPRIMARYORGANIZATION and PRIMARYBUSINESS_ISPRIMARYORGANIZATION are separate fields.
			' Setting one never touches the other.
			If ISPRIMARYORGANIZATION.Expression IsNot Nothing Then fd.ISPRIMARYORGANIZATION = ISPRIMARYORGANIZATION.Get(context)
			' After this line the method returns. fd then holds every bound value plus its earlier
			' value in each unbound field, and no field is reset or validated here.
			If CONSTITUENT_SITEID.Expression IsNot Nothing Then fd.CONSTITUENT_SITEID = CONSTITUENT_SITEID.Get(context)
		End Sub
	End Class
End Namespace

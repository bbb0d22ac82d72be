Imports System
Imports System.CodeDom.Compiler
Imports System.Activities
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports form = Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.ConstituentBatchRowCommitAddForm
Imports fd = Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.ConstituentBatchRowCommitAddFormData

Namespace AddForms.Constituent
	''' <summary>
	''' Workflow activity that fills the constituent add-form's data from whichever inputs the
	''' workflow binds. The class is NotInheritable, so add inputs here rather than in a subclass.
	''' The toolbox attribute's icon resource name and the designer type are looked up by the
	''' workflow designer.
	''' </summary>
	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),
		ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentBatchRowCommitAddForm"),
		System.ComponentModel.Designer(GetType(AddFormDesigner))>
	Public NotInheritable Class ConstituentBatchRowCommitAddForm
		Inherits AddForm(Of fd)
		''' <summary>
		''' Each property feeds the field of the same name on fd. A property left unbound in the
		''' workflow leaves that field as fd already holds it, so every input is optional at this
		''' level.
		''' </summary>
		Public Property BATCHNUMBER As InArgument(Of String)
		''' <summary>
		''' Enum-typed inputs such as this one are not Nullable. When bound, they always write an
		''' enum member and cannot clear the field. To keep the form's own value, leave them
		''' unbound.
		''' </summary>
		Public Property ISORGANIZATION As InArgument(Of fd.ISORGANIZATIONVALUES)
		''' <summary>
		''' KEYNAME is the first plain String input. It is read only in its block in
		''' AssignValuesToFormData, and its value is copied there without trimming, a length check
		''' or a case change.
		''' </summary>
		Public Property KEYNAME As InArgument(Of String)
		''' <summary>
		''' FIRSTNAME and the other personal name parts are copied whatever ISORGANIZATION holds. An
		''' organization row with a bound FIRSTNAME still carries that value into fd.
		''' </summary>
		Public Property FIRSTNAME As InArgument(Of String)
		''' <summary>
		''' MIDDLENAME, MAIDENNAME and NICKNAME are independent String inputs. Binding one never
		''' fills or clears another.
		''' </summary>
		Public Property MIDDLENAME As InArgument(Of String)
		Public Property MAIDENNAME As InArgument(Of String)
		Public Property NICKNAME As InArgument(Of String)
		''' <summary>
		''' Unlike the enum inputs, the code-ID inputs are Nullable(Of Guid). Binding an expression
		''' that yields Nothing is how a workflow clears one of these fields on fd.
		''' </summary>
		Public Property TITLECODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property SUFFIXCODEID As InArgument(Of System.Nullable(Of Guid))
		''' <summary>
		''' BIRTHDATE is a FuzzyDate rather than a DateTime. The bound expression's value reaches fd
		''' unconverted, and it is not compared with DECEASEDDATE.
		''' </summary>
		Public Property BIRTHDATE As InArgument(Of FuzzyDate)
		''' <summary>
		''' GENDERCODE is enum-typed, so the rule stated on ISORGANIZATION applies: once bound, it
		''' always writes a member of fd.GENDERCODEVALUES.
		''' </summary>
		Public Property GENDERCODE As InArgument(Of fd.GENDERCODEVALUES)
		''' <summary>
		''' WEBADDRESS is passed to fd as given, with no format check in this activity.
		''' </summary>
		Public Property WEBADDRESS As InArgument(Of String)
		''' <summary>
		''' INDUSTRYCODEID, PARENTCORPID, NUMEMPLOYEES and NUMSUBSIDIARIES are copied whatever
		''' ISORGANIZATION holds.
		''' </summary>
		Public Property INDUSTRYCODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property PARENTCORPID As InArgument(Of System.Nullable(Of Guid))
		''' <summary>
		''' NUMEMPLOYEES is Nullable(Of Int32) and has no range check. For example, a bound value of
		''' -3 reaches fd.NUMEMPLOYEES unchanged.
		''' </summary>
		Public Property NUMEMPLOYEES As InArgument(Of System.Nullable(Of Int32))
		Public Property NUMSUBSIDIARIES As InArgument(Of System.Nullable(Of Int32))
		''' <summary>
		''' Each ADDRESS_ input maps to one flat field on fd, with no nested address object. Every
		''' part of the address is bound and copied on its own.
		''' </summary>
		Public Property ADDRESS_ADDRESSTYPECODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property ADDRESS_COUNTRYID As InArgument(Of System.Nullable(Of Guid))
		Public Property ADDRESS_ADDRESSBLOCK As InArgument(Of String)
		Public Property ADDRESS_CITY As InArgument(Of String)
		Public Property ADDRESS_STATEID As InArgument(Of System.Nullable(Of Guid))
		Public Property ADDRESS_POSTCODE As InArgument(Of String)
		''' <summary>
		''' ADDRESS_DONOTMAIL is Nullable(Of Boolean). Its reason is the separate
		''' ADDRESS_DONOTMAILREASONCODEID input, and nothing here makes one depend on the other.
		''' </summary>
		Public Property ADDRESS_DONOTMAIL As InArgument(Of System.Nullable(Of Boolean))
		Public Property ADDRESS_COUNTYCODEID As InArgument(Of System.Nullable(Of Guid))
		''' <summary>
		''' ADDRESS_OMITFROMVALIDATION is only copied as a flag, since this activity performs no
		''' address validation of its own.
		''' </summary>
		Public Property ADDRESS_OMITFROMVALIDATION As InArgument(Of System.Nullable(Of Boolean))
		Public Property ADDRESS_CONGRESSIONALDISTRICTCODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property ADDRESS_STATEHOUSEDISTRICTCODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property ADDRESS_STATESENATEDISTRICTCODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property ADDRESS_LOCALPRECINCTCODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property ADDRESS_INFOSOURCECODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property ADDRESS_REGIONCODEID As InArgument(Of System.Nullable(Of Guid))
		''' <summary>
		''' This is a Nullable(Of DateTime), not a FuzzyDate, so the time of day in the bound value
		''' is kept as supplied.
		''' </summary>
		Public Property ADDRESS_LASTVALIDATIONATTEMPTDATE As InArgument(Of System.Nullable(Of DateTime))
		Public Property ADDRESS_VALIDATIONMESSAGE As InArgument(Of String)
		''' <summary>
		''' ADDRESS_CERTIFICATIONDATA is a Nullable(Of Int32) copied as is. This activity gives the
		''' number no meaning and checks no range.
		''' </summary>
		Public Property ADDRESS_CERTIFICATIONDATA As InArgument(Of System.Nullable(Of Int32))
		''' <summary>
		''' The e-mail type code and the e-mail address are separate inputs. Binding one without the
		''' other is accepted here.
		''' </summary>
		Public Property EMAILADDRESS_EMAILADDRESSTYPECODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property EMAILADDRESS_EMAILADDRESS As InArgument(Of String)
		''' <summary>
		''' CUSTOMIDENTIFIER is a String copied as given. No uniqueness or format check happens in
		''' this activity.
		''' </summary>
		Public Property CUSTOMIDENTIFIER As InArgument(Of String)
		Public Property VALIDATEONLY As InArgument(Of System.Nullable(Of Boolean))
		Public Property ADDRESS_CART As InArgument(Of String)
		Public Property ADDRESS_DPC As InArgument(Of String)
		Public Property ADDRESS_LOT As InArgument(Of String)
		''' <summary>
		''' ADDRESS_STARTDATE and ADDRESS_ENDDATE are MonthDay values. They are not compared here,
		''' so an end that falls before the start is passed through.
		''' </summary>
		Public Property ADDRESS_STARTDATE As InArgument(Of MonthDay)
		Public Property ADDRESS_ENDDATE As InArgument(Of MonthDay)
		''' <summary>
		''' The addressee and salutation settings come in pairs of a type code ID and a function ID.
		''' Each half is copied alone, so binding one leaves the other as fd holds it.
		''' </summary>
		Public Property PRIMARYADDRESSEE_NAMEFORMATTYPECODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID As InArgument(Of System.Nullable(Of Guid))
		Public Property PRIMARYSALUTATION_NAMEFORMATTYPECODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property PRIMARYSALUTATION_NAMEFORMATFUNCTIONID As InArgument(Of System.Nullable(Of Guid))
		''' <summary>
		''' ISDECEASED and DECEASEDDATE are independent inputs. Binding DECEASEDDATE does not set
		''' ISDECEASED, and binding ISDECEASED to False does not clear the date.
		''' </summary>
		Public Property ISDECEASED As InArgument(Of System.Nullable(Of Boolean))
		Public Property DECEASEDDATE As InArgument(Of FuzzyDate)
		''' <summary>
		''' The EDUCATIONALHISTORY_ inputs fill flat fields on fd that hold a single value each, not
		''' a list of entries.
		''' </summary>
		Public Property EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID As InArgument(Of System.Nullable(Of Guid))
		Public Property EDUCATIONALHISTORY_ISPRIMARYRECORD As InArgument(Of System.Nullable(Of Boolean))
		Public Property EDUCATIONALHISTORY_EDUCATIONALHISTORYTYPECODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property EDUCATIONALHISTORY_EDUCATIONALHISTORYSTATUSCODEID As InArgument(Of System.Nullable(Of Guid))
		''' <summary>
		''' This input is enum-typed, so the ISORGANIZATION rule applies: once bound, it always
		''' writes a member of its values enum.
		''' </summary>
		Public Property EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE As InArgument(Of fd.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES)
		''' <summary>
		''' EDUCATIONALHISTORY_CLASSOF is a Nullable(Of Int32) with no range check. For instance,
		''' 1995 and 0 are both written exactly as given.
		''' </summary>
		Public Property EDUCATIONALHISTORY_CLASSOF As InArgument(Of System.Nullable(Of Int32))
		Public Property EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID As InArgument(Of System.Nullable(Of Guid))
		''' <summary>
		''' A plain Decimal, unlike the Nullable inputs around it. A bound expression always
		''' supplies a number, so "no GPA" can only be expressed by leaving this input unbound.
		''' </summary>
		Public Property EDUCATIONALHISTORY_GPA As InArgument(Of Decimal)
		''' <summary>
		''' The start and end FuzzyDate inputs are not compared with each other or with
		''' DATEGRADUATED or DATELEFT.
		''' </summary>
		Public Property EDUCATIONALHISTORY_STARTDATE As InArgument(Of FuzzyDate)
		Public Property EDUCATIONALHISTORY_ENDDATE As InArgument(Of FuzzyDate)
		Public Property EDUCATIONALHISTORY_KNOWNNAME As InArgument(Of String)
		Public Property EDUCATIONALHISTORY_FRATERNITY As InArgument(Of String)
		''' <summary>
		''' SPOUSEID is a Nullable(Of Guid). The SPOUSE_ name, gender and birth date inputs that
		''' follow are separate fields on fd, not values read from that ID.
		''' </summary>
		Public Property SPOUSEID As InArgument(Of System.Nullable(Of Guid))
		Public Property SPOUSE_RELATIONSHIPTYPECODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property SPOUSE_RECIPROCALTYPECODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property SPOUSE_KEYNAME As InArgument(Of String)
		Public Property SPOUSE_FIRSTNAME As InArgument(Of String)
		Public Property SPOUSE_MIDDLENAME As InArgument(Of String)
		Public Property SPOUSE_MAIDENNAME As InArgument(Of String)
		Public Property SPOUSE_NICKNAME As InArgument(Of String)
		Public Property SPOUSE_TITLECODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property SPOUSE_SUFFIXCODEID As InArgument(Of System.Nullable(Of Guid))
		''' <summary>
		''' SPOUSE_GENDERCODE follows the enum rule on ISORGANIZATION. It is set independently of
		''' GENDERCODE.
		''' </summary>
		Public Property SPOUSE_GENDERCODE As InArgument(Of fd.SPOUSE_GENDERCODEVALUES)
		Public Property SPOUSE_BIRTHDATE As InArgument(Of FuzzyDate)
		Public Property SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property SPOUSE_EMAILADDRESS_EMAILADDRESS As InArgument(Of String)
		''' <summary>
		''' The SPOUSE_COPY_ flags are only written to fd. This activity itself copies no address,
		''' phone or e-mail data to the spouse.
		''' </summary>
		Public Property SPOUSE_COPY_ADDRESS As InArgument(Of System.Nullable(Of Boolean))
		Public Property SPOUSE_COPY_PHONENUMBER As InArgument(Of System.Nullable(Of Boolean))
		Public Property SPOUSE_COPY_EMAILADDRESS As InArgument(Of System.Nullable(Of Boolean))
		''' <summary>
		''' The PRIMARYBUSINESS_ inputs parallel the constituent's own organization and address
		''' fields under their own prefix. Each one writes only its prefixed field on fd.
		''' </summary>
		Public Property PRIMARYBUSINESSID As InArgument(Of System.Nullable(Of Guid))
		Public Property PRIMARYBUSINESS_RELATIONSHIPTYPECODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property PRIMARYBUSINESS_RECIPROCALTYPECODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property PRIMARYBUSINESS_KEYNAME As InArgument(Of String)
		''' <summary>
		''' The primary-business phone type and number are the only phone inputs this activity has.
		''' The constituent and spouse have no phone fields here.
		''' </summary>
		Public Property PRIMARYBUSINESS_PHONE_PHONETYPECODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property PRIMARYBUSINESS_PHONE_NUMBER As InArgument(Of String)
		Public Property PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS As InArgument(Of String)
		Public Property PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property PRIMARYBUSINESS_ADDRESS_COUNTRYID As InArgument(Of System.Nullable(Of Guid))
		Public Property PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK As InArgument(Of String)
		Public Property PRIMARYBUSINESS_ADDRESS_CITY As InArgument(Of String)
		Public Property PRIMARYBUSINESS_ADDRESS_STATEID As InArgument(Of System.Nullable(Of Guid))
		Public Property PRIMARYBUSINESS_ADDRESS_POSTCODE As InArgument(Of String)
		''' <summary>
		''' CART, DPC and LOT exist for both the constituent address and the primary-business
		''' address. Each is a String copied without a format check.
		''' </summary>
		Public Property PRIMARYBUSINESS_ADDRESS_CART As InArgument(Of String)
		Public Property PRIMARYBUSINESS_ADDRESS_DPC As InArgument(Of String)
		Public Property PRIMARYBUSINESS_ADDRESS_LOT As InArgument(Of String)
		Public Property PRIMARYBUSINESS_ADDRESS_DONOTMAIL As InArgument(Of System.Nullable(Of Boolean))
		Public Property PRIMARYBUSINESS_INDUSTRYCODEID As InArgument(Of System.Nullable(Of Guid))
		''' <summary>
		''' PRIMARYBUSINESS_NUMEMPLOYEES is not range-checked, just like NUMEMPLOYEES. It is
		''' unrelated to that field even when both are bound.
		''' </summary>
		Public Property PRIMARYBUSINESS_NUMEMPLOYEES As InArgument(Of System.Nullable(Of Int32))
		Public Property PRIMARYBUSINESS_NUMSUBSIDIARIES As InArgument(Of System.Nullable(Of Int32))
		Public Property PRIMARYBUSINESS_WEBADDRESS As InArgument(Of String)
		Public Property PRIMARYBUSINESS_PARENTCORPID As InArgument(Of System.Nullable(Of Guid))
		''' <summary>
		''' CONSTIT_SECURITY_ATTRIBUTEID is a Nullable(Of Guid) handled like the code IDs. No
		''' permission check happens in this activity.
		''' </summary>
		Public Property CONSTIT_SECURITY_ATTRIBUTEID As InArgument(Of System.Nullable(Of Guid))
		''' <summary>
		''' The three GROUP inputs are independent fields. GROUPSTARTDATE is a Nullable(Of
		''' DateTime), not a FuzzyDate like the educational dates.
		''' </summary>
		Public Property GROUPTYPEID As InArgument(Of System.Nullable(Of Guid))
		Public Property GROUPSTARTDATE As InArgument(Of System.Nullable(Of DateTime))
		Public Property GROUPDESCRIPTION As InArgument(Of String)
		''' <summary>
		''' This second run of EDUCATIONALHISTORY_ inputs writes to the same flat
		''' educational-history fields group as the run above. The split is only declaration order
		''' and does not change the result.
		''' </summary>
		Public Property EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID As InArgument(Of System.Nullable(Of Guid))
		Public Property EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID As InArgument(Of System.Nullable(Of Guid))
		Public Property EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID As InArgument(Of System.Nullable(Of Guid))
		''' <summary>
		''' PREFERREDCLASSYEAR is separate from CLASSOF. Neither is derived from or checked against
		''' the other, so a row may bind 2001 and 2002 for them.
		''' </summary>
		Public Property EDUCATIONALHISTORY_PREFERREDCLASSYEAR As InArgument(Of System.Nullable(Of Int32))
		Public Property EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE As InArgument(Of FuzzyDate)
		Public Property EDUCATIONALHISTORY_COMMENT As InArgument(Of String)
		''' <summary>
		''' DATEGRADUATED and DATELEFT are independent FuzzyDate inputs, and both may be bound at
		''' once.
		''' </summary>
		Public Property EDUCATIONALHISTORY_DATEGRADUATED As InArgument(Of FuzzyDate)
		Public Property EDUCATIONALHISTORY_DATELEFT As InArgument(Of FuzzyDate)
		Public Property EDUCATIONALHISTORY_LEVELCODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property EDUCATIONALHISTORY_REASONCODEID As InArgument(Of System.Nullable(Of Guid))
		''' <summary>
		''' Both do-not-mail reason inputs are declared last, and their assignments sit at the end
		''' of AssignValuesToFormData. Each pairs by name with a DONOTMAIL flag but is copied on its
		''' own.
		''' </summary>
		Public Property ADDRESS_DONOTMAILREASONCODEID As InArgument(Of System.Nullable(Of Guid))
		Public Property PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID As InArgument(Of System.Nullable(Of Guid))

		''' <summary>
		''' Copies each bound input onto fd, one field per statement. No statement reads another
		''' field, so the order of the blocks has no effect on the result. Inside this body, fd
		''' names the form-data instance being filled, not the imported type alias it shares a name
		''' with.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As fd)
			' The test is on Expression, not on the evaluated value. An unbound input is skipped
			' and fd keeps its current value. A bound input whose expression yields Nothing still
			' overwrites the field with Nothing. Keep this pattern when adding inputs, or unbound
			' inputs will wipe values fd already has.
			If BATCHNUMBER.Expression IsNot Nothing Then
				' Get evaluates the bound expression against this activity's context. It is only
				' valid while the activity is executing, which is why every read uses the context
				' passed in.
				fd.BATCHNUMBER = BATCHNUMBER.Get(context)
			End If
			' No later statement reads fd.ISORGANIZATION. Setting it first has no effect on how
			' the name or organization fields below are written.
			If ISORGANIZATION.Expression IsNot Nothing Then
				fd.ISORGANIZATION = ISORGANIZATION.Get(context)
			End If
			' Get runs only inside the If, so a bound expression is evaluated at most once per
			' call. An unbound one is never evaluated.
			If KEYNAME.Expression IsNot Nothing Then
				fd.KEYNAME = KEYNAME.Get(context)
			End If
			' Suppose FIRSTNAME is bound to "Ann" and MIDDLENAME is unbound. Then fd ends with
			' FIRSTNAME "Ann" and MIDDLENAME as it was before this call.
			If FIRSTNAME.Expression IsNot Nothing Then
				fd.FIRSTNAME = FIRSTNAME.Get(context)
			End If
			If MIDDLENAME.Expression IsNot Nothing Then
				fd.MIDDLENAME = MIDDLENAME.Get(context)
			End If
			If MAIDENNAME.Expression IsNot Nothing Then
				fd.MAIDENNAME = MAIDENNAME.Get(context)
			End If
			If NICKNAME.Expression IsNot Nothing Then
				fd.NICKNAME = NICKNAME.Get(context)
			End If
			' The Guid is stored as given. Nothing here checks that it names a known title code.
			If TITLECODEID.Expression IsNot Nothing Then
				fd.TITLECODEID = TITLECODEID.Get(context)
			End If
			If SUFFIXCODEID.Expression IsNot Nothing Then
				fd.SUFFIXCODEID = SUFFIXCODEID.Get(context)
			End If
			' The BIRTHDATE value is written without comparing it to today or to DECEASEDDATE.
			If BIRTHDATE.Expression IsNot Nothing Then
				fd.BIRTHDATE = BIRTHDATE.Get(context)
			End If
			If GENDERCODE.Expression IsNot Nothing Then
				' GENDERCODE follows the enum rule above. Binding it always sets a member, even
				' for an organization record, because nothing here looks at ISORGANIZATION.
				fd.GENDERCODE = GENDERCODE.Get(context)
			End If
			If WEBADDRESS.Expression IsNot Nothing Then
				fd.WEBADDRESS = WEBADDRESS.Get(context)
			End If
			' The organization fields are written even when ISORGANIZATION holds the value for an
			' individual, because only the Expression test decides.
			If INDUSTRYCODEID.Expression IsNot Nothing Then
				fd.INDUSTRYCODEID = INDUSTRYCODEID.Get(context)
			End If
			If PARENTCORPID.Expression IsNot Nothing Then
				fd.PARENTCORPID = PARENTCORPID.Get(context)
			End If
			' For example, a bound value of 250 is stored as 250, and a bound Nothing clears the
			' field.
			If NUMEMPLOYEES.Expression IsNot Nothing Then
				fd.NUMEMPLOYEES = NUMEMPLOYEES.Get(context)
			End If
			If NUMSUBSIDIARIES.Expression IsNot Nothing Then
				fd.NUMSUBSIDIARIES = NUMSUBSIDIARIES.Get(context)
			End If
			' The constituent address block starts here. Its fields are written one at a time, so
			' a partly bound address leaves the unbound parts as fd held them.
			If ADDRESS_ADDRESSTYPECODEID.Expression IsNot Nothing Then
				fd.ADDRESS_ADDRESSTYPECODEID = ADDRESS_ADDRESSTYPECODEID.Get(context)
			End If
			If ADDRESS_COUNTRYID.Expression IsNot Nothing Then
				fd.ADDRESS_COUNTRYID = ADDRESS_COUNTRYID.Get(context)
			End If
			If ADDRESS_ADDRESSBLOCK.Expression IsNot Nothing Then
				fd.ADDRESS_ADDRESSBLOCK = ADDRESS_ADDRESSBLOCK.Get(context)
			End If
			If ADDRESS_CITY.Expression IsNot Nothing Then
				fd.ADDRESS_CITY = ADDRESS_CITY.Get(context)
			End If
			If ADDRESS_STATEID.Expression IsNot Nothing Then
				fd.ADDRESS_STATEID = ADDRESS_STATEID.Get(context)
			End If
			If ADDRESS_POSTCODE.Expression IsNot Nothing Then
				fd.ADDRESS_POSTCODE = ADDRESS_POSTCODE.Get(context)
			End If
			' A bound True here needs no reason code at this point. The reason is assigned near
			' the end, independently.
			If ADDRESS_DONOTMAIL.Expression IsNot Nothing Then
				fd.ADDRESS_DONOTMAIL = ADDRESS_DONOTMAIL.Get(context)
			End If
			If ADDRESS_COUNTYCODEID.Expression IsNot Nothing Then
				fd.ADDRESS_COUNTYCODEID = ADDRESS_COUNTYCODEID.Get(context)
			End If
			' The flag is only recorded on fd. This method performs no validation, whatever the
			' flag's value.
			If ADDRESS_OMITFROMVALIDATION.Expression IsNot Nothing Then
				fd.ADDRESS_OMITFROMVALIDATION = ADDRESS_OMITFROMVALIDATION.Get(context)
			End If
			If ADDRESS_CONGRESSIONALDISTRICTCODEID.Expression IsNot Nothing Then
				fd.ADDRESS_CONGRESSIONALDISTRICTCODEID = ADDRESS_CONGRESSIONALDISTRICTCODEID.Get(context)
			End If
			If ADDRESS_STATEHOUSEDISTRICTCODEID.Expression IsNot Nothing Then
				fd.ADDRESS_STATEHOUSEDISTRICTCODEID = ADDRESS_STATEHOUSEDISTRICTCODEID.Get(context)
			End If
			If ADDRESS_STATESENATEDISTRICTCODEID.Expression IsNot Nothing Then
				fd.ADDRESS_STATESENATEDISTRICTCODEID = ADDRESS_STATESENATEDISTRICTCODEID.Get(context)
			End If
			If ADDRESS_LOCALPRECINCTCODEID.Expression IsNot Nothing Then
				fd.ADDRESS_LOCALPRECINCTCODEID = ADDRESS_LOCALPRECINCTCODEID.Get(context)
			End If
			If ADDRESS_INFOSOURCECODEID.Expression IsNot Nothing Then
				fd.ADDRESS_INFOSOURCECODEID = ADDRESS_INFOSOURCECODEID.Get(context)
			End If
			If ADDRESS_REGIONCODEID.Expression IsNot Nothing Then
				fd.ADDRESS_REGIONCODEID = ADDRESS_REGIONCODEID.Get(context)
			End If
			' DateTime is a value type, so the bound value, including its time of day, is what
			' lands on fd.
			If ADDRESS_LASTVALIDATIONATTEMPTDATE.Expression IsNot Nothing Then
				fd.ADDRESS_LASTVALIDATIONATTEMPTDATE = ADDRESS_LASTVALIDATIONATTEMPTDATE.Get(context)
			End If
			If ADDRESS_VALIDATIONMESSAGE.Expression IsNot Nothing Then
				fd.ADDRESS_VALIDATIONMESSAGE = ADDRESS_VALIDATIONMESSAGE.Get(context)
			End If
			' The integer is copied unchanged. For example, a bound 7 is stored as 7.
			If ADDRESS_CERTIFICATIONDATA.Expression IsNot Nothing Then
				fd.ADDRESS_CERTIFICATIONDATA = ADDRESS_CERTIFICATIONDATA.Get(context)
			End If
			' The e-mail type is set even when EMAILADDRESS_EMAILADDRESS is unbound, and the
			' reverse also holds.
			If EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression IsNot Nothing Then
				fd.EMAILADDRESS_EMAILADDRESSTYPECODEID = EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
			End If
			If EMAILADDRESS_EMAILADDRESS.Expression IsNot Nothing Then
				fd.EMAILADDRESS_EMAILADDRESS = EMAILADDRESS_EMAILADDRESS.Get(context)
			End If
			' CUSTOMIDENTIFIER is written as given, with no lookup for an existing identifier.
			If CUSTOMIDENTIFIER.Expression IsNot Nothing Then
				fd.CUSTOMIDENTIFIER = CUSTOMIDENTIFIER.Get(context)
			End If
			' Copied like any other field. Nothing in this activity acts on VALIDATEONLY itself.
			If VALIDATEONLY.Expression IsNot Nothing Then
				fd.VALIDATEONLY = VALIDATEONLY.Get(context)
			End If
			' CART, DPC and LOT are copied as raw strings with no parsing or padding.
			If ADDRESS_CART.Expression IsNot Nothing Then
				fd.ADDRESS_CART = ADDRESS_CART.Get(context)
			End If
			If ADDRESS_DPC.Expression IsNot Nothing Then
				fd.ADDRESS_DPC = ADDRESS_DPC.Get(context)
			End If
			If ADDRESS_LOT.Expression IsNot Nothing Then
				fd.ADDRESS_LOT = ADDRESS_LOT.Get(context)
			End If
			' The MonthDay values are stored independently. For example, a start in December with
			' an end in March is not rejected here.
			If ADDRESS_STARTDATE.Expression IsNot Nothing Then
				fd.ADDRESS_STARTDATE = ADDRESS_STARTDATE.Get(context)
			End If
			If ADDRESS_ENDDATE.Expression IsNot Nothing Then
				fd.ADDRESS_ENDDATE = ADDRESS_ENDDATE.Get(context)
			End If
			' The four name-format inputs are copied independently, so binding only the type ID
			' leaves the function ID as fd held it.
			If PRIMARYADDRESSEE_NAMEFORMATTYPECODEID.Expression IsNot Nothing Then
				fd.PRIMARYADDRESSEE_NAMEFORMATTYPECODEID = PRIMARYADDRESSEE_NAMEFORMATTYPECODEID.Get(context)
			End If
			If PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID.Expression IsNot Nothing Then
				fd.PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID = PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID.Get(context)
			End If
			If PRIMARYSALUTATION_NAMEFORMATTYPECODEID.Expression IsNot Nothing Then
				fd.PRIMARYSALUTATION_NAMEFORMATTYPECODEID = PRIMARYSALUTATION_NAMEFORMATTYPECODEID.Get(context)
			End If
			If PRIMARYSALUTATION_NAMEFORMATFUNCTIONID.Expression IsNot Nothing Then
				fd.PRIMARYSALUTATION_NAMEFORMATFUNCTIONID = PRIMARYSALUTATION_NAMEFORMATFUNCTIONID.Get(context)
			End If
			' ISDECEASED is set without looking at DECEASEDDATE.
			If ISDECEASED.Expression IsNot Nothing Then
				fd.ISDECEASED = ISDECEASED.Get(context)
			End If
			' A bound DECEASEDDATE is written even when ISDECEASED is unbound or False.
			If DECEASEDDATE.Expression IsNot Nothing Then
				fd.DECEASEDDATE = DECEASEDDATE.Get(context)
			End If
			' The educational-history fields are written one by one, so an institution ID can be
			' set while every other educational field keeps its earlier value.
			If EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID.Expression IsNot Nothing Then
				fd.EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID = EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID.Get(context)
			End If
			If EDUCATIONALHISTORY_ISPRIMARYRECORD.Expression IsNot Nothing Then
				fd.EDUCATIONALHISTORY_ISPRIMARYRECORD = EDUCATIONALHISTORY_ISPRIMARYRECORD.Get(context)
			End If
			If EDUCATIONALHISTORY_EDUCATIONALHISTORYTYPECODEID.Expression IsNot Nothing Then
				fd.EDUCATIONALHISTORY_EDUCATIONALHISTORYTYPECODEID = EDUCATIONALHISTORY_EDUCATIONALHISTORYTYPECODEID.Get(context)
			End If
			If EDUCATIONALHISTORY_EDUCATIONALHISTORYSTATUSCODEID.Expression IsNot Nothing Then
				fd.EDUCATIONALHISTORY_EDUCATIONALHISTORYSTATUSCODEID = EDUCATIONALHISTORY_EDUCATIONALHISTORYSTATUSCODEID.Get(context)
			End If
			' The enum rule applies: an unbound input is the only way to keep fd's existing value.
			If EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE.Expression IsNot Nothing Then
				fd.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE = EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE.Get(context)
			End If
			' For example, a bound 2010 is stored as 2010, and a bound Nothing clears the year.
			If EDUCATIONALHISTORY_CLASSOF.Expression IsNot Nothing Then
				fd.EDUCATIONALHISTORY_CLASSOF = EDUCATIONALHISTORY_CLASSOF.Get(context)
			End If
			If EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID.Expression IsNot Nothing Then
				fd.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID = EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID.Get(context)
			End If
			If EDUCATIONALHISTORY_GPA.Expression IsNot Nothing Then
				' The decimal value is written as is, with no range or precision check here. For
				' example, 4.25 is passed through unchanged.
				fd.EDUCATIONALHISTORY_GPA = EDUCATIONALHISTORY_GPA.Get(context)
			End If
			' The start and end dates are written independently. An end earlier than the start is
			' not caught here.
			If EDUCATIONALHISTORY_STARTDATE.Expression IsNot Nothing Then
				fd.EDUCATIONALHISTORY_STARTDATE = EDUCATIONALHISTORY_STARTDATE.Get(context)
			End If
			If EDUCATIONALHISTORY_ENDDATE.Expression IsNot Nothing Then
				fd.EDUCATIONALHISTORY_ENDDATE = EDUCATIONALHISTORY_ENDDATE.Get(context)
			End If
			If EDUCATIONALHISTORY_KNOWNNAME.Expression IsNot Nothing Then
				fd.EDUCATIONALHISTORY_KNOWNNAME = EDUCATIONALHISTORY_KNOWNNAME.Get(context)
			End If
			If EDUCATIONALHISTORY_FRATERNITY.Expression IsNot Nothing Then
				fd.EDUCATIONALHISTORY_FRATERNITY = EDUCATIONALHISTORY_FRATERNITY.Get(context)
			End If
			' The spouse fields are copied one by one with no check between them here. Binding
			' SPOUSEID and the spouse name fields together sets both, and neither suppresses the
			' other.
			If SPOUSEID.Expression IsNot Nothing Then
				fd.SPOUSEID = SPOUSEID.Get(context)
			End If
			' The relationship type and the reciprocal type are separate inputs. Binding one never
			' fills the other.
			If SPOUSE_RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then
				fd.SPOUSE_RELATIONSHIPTYPECODEID = SPOUSE_RELATIONSHIPTYPECODEID.Get(context)
			End If
			If SPOUSE_RECIPROCALTYPECODEID.Expression IsNot Nothing Then
				fd.SPOUSE_RECIPROCALTYPECODEID = SPOUSE_RECIPROCALTYPECODEID.Get(context)
			End If
			If SPOUSE_KEYNAME.Expression IsNot Nothing Then
				fd.SPOUSE_KEYNAME = SPOUSE_KEYNAME.Get(context)
			End If
			If SPOUSE_FIRSTNAME.Expression IsNot Nothing Then
				fd.SPOUSE_FIRSTNAME = SPOUSE_FIRSTNAME.Get(context)
			End If
			If SPOUSE_MIDDLENAME.Expression IsNot Nothing Then
				fd.SPOUSE_MIDDLENAME = SPOUSE_MIDDLENAME.Get(context)
			End If
			If SPOUSE_MAIDENNAME.Expression IsNot Nothing Then
				fd.SPOUSE_MAIDENNAME = SPOUSE_MAIDENNAME.Get(context)
			End If
			If SPOUSE_NICKNAME.Expression IsNot Nothing Then
				fd.SPOUSE_NICKNAME = SPOUSE_NICKNAME.Get(context)
			End If
			If SPOUSE_TITLECODEID.Expression IsNot Nothing Then
				fd.SPOUSE_TITLECODEID = SPOUSE_TITLECODEID.Get(context)
			End If
			If SPOUSE_SUFFIXCODEID.Expression IsNot Nothing Then
				fd.SPOUSE_SUFFIXCODEID = SPOUSE_SUFFIXCODEID.Get(context)
			End If
			' The spouse gender is set independently of GENDERCODE. The enum rule means a bound
			' value cannot clear it.
			If SPOUSE_GENDERCODE.Expression IsNot Nothing Then
				fd.SPOUSE_GENDERCODE = SPOUSE_GENDERCODE.Get(context)
			End If
			' SPOUSE_BIRTHDATE is copied as given, just as BIRTHDATE is.
			If SPOUSE_BIRTHDATE.Expression IsNot Nothing Then
				fd.SPOUSE_BIRTHDATE = SPOUSE_BIRTHDATE.Get(context)
			End If
			If SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression IsNot Nothing Then
				fd.SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID = SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
			End If
			If SPOUSE_EMAILADDRESS_EMAILADDRESS.Expression IsNot Nothing Then
				fd.SPOUSE_EMAILADDRESS_EMAILADDRESS = SPOUSE_EMAILADDRESS_EMAILADDRESS.Get(context)
			End If
			' The three copy flags are Nullable(Of Boolean). A bound expression yielding Nothing
			' clears the flag, which is not the same as binding False.
			If SPOUSE_COPY_ADDRESS.Expression IsNot Nothing Then
				fd.SPOUSE_COPY_ADDRESS = SPOUSE_COPY_ADDRESS.Get(context)
			End If
			' Each copy flag is tested and assigned on its own, so binding only
			' SPOUSE_COPY_ADDRESS leaves the other two unchanged.
			If SPOUSE_COPY_PHONENUMBER.Expression IsNot Nothing Then
				fd.SPOUSE_COPY_PHONENUMBER = SPOUSE_COPY_PHONENUMBER.Get(context)
			End If
			If SPOUSE_COPY_EMAILADDRESS.Expression IsNot Nothing Then
				fd.SPOUSE_COPY_EMAILADDRESS = SPOUSE_COPY_EMAILADDRESS.Get(context)
			End If
			' The primary-business block, like the spouse block, is copied field by field. A bound
			' PRIMARYBUSINESSID does not stop the primary-business name, phone, e-mail or address
			' inputs from also being written.
			If PRIMARYBUSINESSID.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESSID = PRIMARYBUSINESSID.Get(context)
			End If
			' The relationship and reciprocal type codes for the business are copied independently
			' of PRIMARYBUSINESSID.
			If PRIMARYBUSINESS_RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESS_RELATIONSHIPTYPECODEID = PRIMARYBUSINESS_RELATIONSHIPTYPECODEID.Get(context)
			End If
			If PRIMARYBUSINESS_RECIPROCALTYPECODEID.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESS_RECIPROCALTYPECODEID = PRIMARYBUSINESS_RECIPROCALTYPECODEID.Get(context)
			End If
			If PRIMARYBUSINESS_KEYNAME.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESS_KEYNAME = PRIMARYBUSINESS_KEYNAME.Get(context)
			End If
			' The phone type and number are separate inputs, and either can be bound without the
			' other.
			If PRIMARYBUSINESS_PHONE_PHONETYPECODEID.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESS_PHONE_PHONETYPECODEID = PRIMARYBUSINESS_PHONE_PHONETYPECODEID.Get(context)
			End If
			If PRIMARYBUSINESS_PHONE_NUMBER.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESS_PHONE_NUMBER = PRIMARYBUSINESS_PHONE_NUMBER.Get(context)
			End If
			If PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID = PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
			End If
			If PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS = PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS.Get(context)
			End If
			' The business address is written field by field, in the same way as the constituent
			' address above.
			If PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID = PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID.Get(context)
			End If
			If PRIMARYBUSINESS_ADDRESS_COUNTRYID.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESS_ADDRESS_COUNTRYID = PRIMARYBUSINESS_ADDRESS_COUNTRYID.Get(context)
			End If
			If PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK = PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK.Get(context)
			End If
			If PRIMARYBUSINESS_ADDRESS_CITY.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESS_ADDRESS_CITY = PRIMARYBUSINESS_ADDRESS_CITY.Get(context)
			End If
			If PRIMARYBUSINESS_ADDRESS_STATEID.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESS_ADDRESS_STATEID = PRIMARYBUSINESS_ADDRESS_STATEID.Get(context)
			End If
			If PRIMARYBUSINESS_ADDRESS_POSTCODE.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESS_ADDRESS_POSTCODE = PRIMARYBUSINESS_ADDRESS_POSTCODE.Get(context)
			End If
			If PRIMARYBUSINESS_ADDRESS_CART.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESS_ADDRESS_CART = PRIMARYBUSINESS_ADDRESS_CART.Get(context)
			End If
			If PRIMARYBUSINESS_ADDRESS_DPC.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESS_ADDRESS_DPC = PRIMARYBUSINESS_ADDRESS_DPC.Get(context)
			End If
			If PRIMARYBUSINESS_ADDRESS_LOT.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESS_ADDRESS_LOT = PRIMARYBUSINESS_ADDRESS_LOT.Get(context)
			End If
			' This flag is separate from ADDRESS_DONOTMAIL. Setting one never affects the other.
			If PRIMARYBUSINESS_ADDRESS_DONOTMAIL.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESS_ADDRESS_DONOTMAIL = PRIMARYBUSINESS_ADDRESS_DONOTMAIL.Get(context)
			End If
			If PRIMARYBUSINESS_INDUSTRYCODEID.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESS_INDUSTRYCODEID = PRIMARYBUSINESS_INDUSTRYCODEID.Get(context)
			End If
			' The value is not range-checked. For example, a bound 0 is stored as 0, which differs
			' from a bound Nothing.
			If PRIMARYBUSINESS_NUMEMPLOYEES.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESS_NUMEMPLOYEES = PRIMARYBUSINESS_NUMEMPLOYEES.Get(context)
			End If
			If PRIMARYBUSINESS_NUMSUBSIDIARIES.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESS_NUMSUBSIDIARIES = PRIMARYBUSINESS_NUMSUBSIDIARIES.Get(context)
			End If
			If PRIMARYBUSINESS_WEBADDRESS.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESS_WEBADDRESS = PRIMARYBUSINESS_WEBADDRESS.Get(context)
			End If
			If PRIMARYBUSINESS_PARENTCORPID.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESS_PARENTCORPID = PRIMARYBUSINESS_PARENTCORPID.Get(context)
			End If
			' Copied only when bound. An unbound input leaves whatever fd held for
			' CONSTIT_SECURITY_ATTRIBUTEID.
			If CONSTIT_SECURITY_ATTRIBUTEID.Expression IsNot Nothing Then
				fd.CONSTIT_SECURITY_ATTRIBUTEID = CONSTIT_SECURITY_ATTRIBUTEID.Get(context)
			End If
			' The group type, start date and description are copied independently. Binding
			' GROUPDESCRIPTION alone is accepted here.
			If GROUPTYPEID.Expression IsNot Nothing Then
				fd.GROUPTYPEID = GROUPTYPEID.Get(context)
			End If
			' Stored as a full DateTime value.
			If GROUPSTARTDATE.Expression IsNot Nothing Then
				fd.GROUPSTARTDATE = GROUPSTARTDATE.Get(context)
			End If
			If GROUPDESCRIPTION.Expression IsNot Nothing Then
				fd.GROUPDESCRIPTION = GROUPDESCRIPTION.Get(context)
			End If
			' These assignments write to fields in the same educational-history set as the earlier
			' block. Splitting the code into two runs does not change the result.
			If EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID.Expression IsNot Nothing Then
				fd.EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID = EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID.Get(context)
			End If
			If EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID.Expression IsNot Nothing Then
				fd.EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID = EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID.Get(context)
			End If
			If EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID.Expression IsNot Nothing Then
				fd.EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID = EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID.Get(context)
			End If
			If EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID.Expression IsNot Nothing Then
				fd.EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID = EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID.Get(context)
			End If
			' PREFERREDCLASSYEAR is written without reference to CLASSOF, even when both are
			' bound.
			If EDUCATIONALHISTORY_PREFERREDCLASSYEAR.Expression IsNot Nothing Then
				fd.EDUCATIONALHISTORY_PREFERREDCLASSYEAR = EDUCATIONALHISTORY_PREFERREDCLASSYEAR.Get(context)
			End If
			If EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID.Expression IsNot Nothing Then
				fd.EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID = EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID.Get(context)
			End If
			If EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE.Expression IsNot Nothing Then
				fd.EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE = EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE.Get(context)
			End If
			If EDUCATIONALHISTORY_COMMENT.Expression IsNot Nothing Then
				fd.EDUCATIONALHISTORY_COMMENT = EDUCATIONALHISTORY_COMMENT.Get(context)
			End If
			' DATEGRADUATED and DATELEFT are each written if bound. Nothing prevents both from
			' holding values.
			If EDUCATIONALHISTORY_DATEGRADUATED.Expression IsNot Nothing Then
				fd.EDUCATIONALHISTORY_DATEGRADUATED = EDUCATIONALHISTORY_DATEGRADUATED.Get(context)
			End If
			If EDUCATIONALHISTORY_DATELEFT.Expression IsNot Nothing Then
				fd.EDUCATIONALHISTORY_DATELEFT = EDUCATIONALHISTORY_DATELEFT.Get(context)
			End If
			If EDUCATIONALHISTORY_LEVELCODEID.Expression IsNot Nothing Then
				fd.EDUCATIONALHISTORY_LEVELCODEID = EDUCATIONALHISTORY_LEVELCODEID.Get(context)
			End If
			If EDUCATIONALHISTORY_REASONCODEID.Expression IsNot Nothing Then
				fd.EDUCATIONALHISTORY_REASONCODEID = EDUCATIONALHISTORY_REASONCODEID.Get(context)
			End If
			' The do-not-mail reason fields sit after all the other blocks rather than beside
			' their address groups. Because each statement writes only its own field, moving them
			' changes nothing.
			If ADDRESS_DONOTMAILREASONCODEID.Expression IsNot Nothing Then
				fd.ADDRESS_DONOTMAILREASONCODEID = ADDRESS_DONOTMAILREASONCODEID.Get(context)
			End If
			' This block follows the same Expression test as every other input, so an unbound
			' reason code keeps fd's current value.
			If PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID = PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID.Get(context)
			End If
		End Sub

		''' <summary>
		''' Loads the form's default data from the web service through provider. Both context and
		''' contextRecordId are ignored, so the load is the same for every run and needs no record.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As WebAPI.DorveTecWebServiceProvider, contextRecordId As String) As fd
			' LoadData gets no record id. This matches the empty context record type declared
			' below.
			Return form.LoadData(provider)
		End Function

		''' <summary>
		''' These catalog strings are fixed literals returned on every call. Changing one changes
		''' what the activity reports about the form it drives.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				' This fixed literal overrides the base class's CatalogSpecName and is returned
				' unchanged on every read.
				Return "Constituent Batch Row Commit Add Form"
			End Get
		End Property

		''' <summary>
		''' This is a fixed description literal. It has no bearing on which fields
		''' AssignValuesToFormData writes.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				' This text is returned verbatim on every read. No formatting or lookup is
				' applied.
				Return "Adds a constituent record to the system from a given batch."
			End Get
		End Property

		''' <summary>
		''' The record type is a fixed literal, returned on every read with no check against the
		''' form data.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				' This constant is the same on every call, whatever the inputs are bound to.
				Return "Constituent"
			End Get
		End Property

		''' <summary>
		''' This property overrides the base class's context record type with a constant value,
		''' returned on every read.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				' Empty, so no context record is declared. ExecuteDataFormLoad never uses
				' contextRecordId, so a workflow need not supply one for this form.
				Return ""
			End Get
		End Property

	End Class

End Namespace

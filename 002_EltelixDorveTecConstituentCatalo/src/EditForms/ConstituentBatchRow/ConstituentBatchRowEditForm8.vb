' Wraps the constituent batch row edit form as a workflow activity, with one InArgument property
' for each field of ConstituentBatchRowEditForm8Data. ExecuteDataFormLoad fetches the current form
' data for a record id through the web API client. AssignValuesToFormData then writes into a form
' data object only those arguments that have an expression bound, so fields left unbound keep
' whatever value that object already holds. Neither override is called from this class, so
' EditForm decides when they run and in what order. The argument properties are the only
' per-instance state, and the three catalog properties return fixed text.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.ConstituentBatchRow
''' <summary>
''' The toolbox attribute names an embedded image resource and the display label
''' ConstituentBatchRowEditForm8. The Designer attribute attaches EditFormDesigner. Both are plain
''' strings or types, so renaming the class does not update them. The class is NotInheritable and is
''' closed over the form data type, which fixes the type that ExecuteDataFormLoad returns and
''' AssignValuesToFormData receives. Callers shape its behaviour only by binding arguments.
''' </summary>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentBatchRowEditForm8")>
<Designer(GetType(EditFormDesigner))>
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
Public NotInheritable Class ConstituentBatchRowEditForm8
	Inherits EditForm(Of WebApiClient.EditForms.ConstituentBatchRow.ConstituentBatchRowEditForm8Data)

	''' <summary>
	''' Typed by the ISORGANIZATIONVALUES type nested in the form data class, so a bound expression
	''' must produce that type. GENDERCODE, SPOUSE_GENDERCODE and
	''' EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE follow the same pattern with their own nested
	''' types.
	''' </summary>
	Public Property ISORGANIZATION As Global.System.Activities.InArgument(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentBatchRow.ConstituentBatchRowEditForm8Data.ISORGANIZATIONVALUES)

	''' <summary>
	''' String arguments like this one pass their evaluated text through unchanged: nothing in this
	''' class trims, validates or length-checks it. An expression that evaluates to Nothing writes
	''' Nothing into the form data rather than being skipped.
	''' </summary>
	Public Property KEYNAME As Global.System.Activities.InArgument(Of String)

	Public Property FIRSTNAME As Global.System.Activities.InArgument(Of String)

	Public Property MIDDLENAME As Global.System.Activities.InArgument(Of String)

	Public Property MAIDENNAME As Global.System.Activities.InArgument(Of String)

	Public Property NICKNAME As Global.System.Activities.InArgument(Of String)

	''' <summary>
	''' Nullable Guid arguments let a bound expression yield Nothing. AssignValuesToFormData writes
	''' that through as an empty value; only an argument with no expression at all is skipped.
	''' </summary>
	Public Property TITLECODEID As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))

	Public Property SUFFIXCODEID As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))

	''' <summary>
	''' FuzzyDate values are copied as evaluated. This class neither builds nor checks them, so any
	''' rules about partial dates belong to that type.
	''' </summary>
	Public Property BIRTHDATE As Global.System.Activities.InArgument(Of FuzzyDate)

	Public Property GENDERCODE As Global.System.Activities.InArgument(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentBatchRow.ConstituentBatchRowEditForm8Data.GENDERCODEVALUES)

	''' <summary>
	''' Copied as plain text; no URL format check happens here.
	''' </summary>
	Public Property WEBADDRESS As Global.System.Activities.InArgument(Of String)

	Public Property INDUSTRYCODEID As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))

	Public Property PARENTCORPID As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))

	''' <summary>
	''' Nullable Integer with no range check here, so zero or a negative count reaches the form data
	''' exactly as the expression produced it.
	''' </summary>
	Public Property NUMEMPLOYEES As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Integer))

	Public Property NUMSUBSIDIARIES As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Integer))

	''' <summary>
	''' The ADDRESS_ arguments feed the fields of the same names on the form data one to one.
	''' Binding only some of them updates just those fields and leaves the rest of the address as fd
	''' already holds it.
	''' </summary>
	Public Property ADDRESS_ADDRESSTYPECODEID As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))

	''' <summary>
	''' Country and state are separate Guid? arguments. Nothing here checks that a bound state
	''' belongs to the bound country.
	''' </summary>
	Public Property ADDRESS_COUNTRYID As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))

	Public Property ADDRESS_ADDRESSBLOCK As Global.System.Activities.InArgument(Of String)

	Public Property ADDRESS_CITY As Global.System.Activities.InArgument(Of String)

	Public Property ADDRESS_STATEID As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))

	Public Property ADDRESS_POSTCODE As Global.System.Activities.InArgument(Of String)

	''' <summary>
	''' A Nullable Boolean has three states. Binding an expression that yields Nothing overwrites a
	''' held True or False with Nothing, while leaving the argument unbound keeps it.
	''' </summary>
	Public Property ADDRESS_DONOTMAIL As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))

	Public Property ADDRESS_COUNTYCODEID As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))

	Public Property ADDRESS_OMITFROMVALIDATION As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))

	Public Property ADDRESS_CONGRESSIONALDISTRICTCODEID As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))

	Public Property ADDRESS_STATEHOUSEDISTRICTCODEID As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))

	Public Property ADDRESS_STATESENATEDISTRICTCODEID As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))

	Public Property ADDRESS_LOCALPRECINCTCODEID As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))

	Public Property ADDRESS_INFOSOURCECODEID As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))

	Public Property ADDRESS_REGIONCODEID As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))

	''' <summary>
	''' Copied as evaluated, with no time zone or date-only conversion in this class.
	''' </summary>
	Public Property ADDRESS_LASTVALIDATIONATTEMPTDATE As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Date))

	Public Property ADDRESS_VALIDATIONMESSAGE As Global.System.Activities.InArgument(Of String)

	''' <summary>
	''' Carried through as a Nullable Integer with no interpretation here.
	''' </summary>
	Public Property ADDRESS_CERTIFICATIONDATA As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Integer))

	Public Property EMAILADDRESS_EMAILADDRESSTYPECODEID As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))

	''' <summary>
	''' A plain String; no email format check happens in this class.
	''' </summary>
	Public Property EMAILADDRESS_EMAILADDRESS As Global.System.Activities.InArgument(Of String)

	Public Property CUSTOMIDENTIFIER As Global.System.Activities.InArgument(Of String)

	''' <summary>
	''' Copied like any other Nullable Integer; this class assigns no sequence value of its own when
	''' the argument is unbound.
	''' </summary>
	Public Property SEQUENCE As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Integer))

	Public Property ADDRESS_CART As Global.System.Activities.InArgument(Of String)

	Public Property ADDRESS_DPC As Global.System.Activities.InArgument(Of String)

	Public Property ADDRESS_LOT As Global.System.Activities.InArgument(Of String)

	''' <summary>
	''' Typed MonthDay, unlike the Date and FuzzyDate arguments elsewhere, so the bound expression
	''' must produce a MonthDay. ADDRESS_ENDDATE is copied independently, with no check that it
	''' follows the start.
	''' </summary>
	Public Property ADDRESS_STARTDATE As Global.System.Activities.InArgument(Of MonthDay)

	Public Property ADDRESS_ENDDATE As Global.System.Activities.InArgument(Of MonthDay)

	''' <summary>
	''' The addressee and salutation arguments are four independent Guid? values. Binding a type id
	''' without its function id, or the reverse, passes through as given.
	''' </summary>
	Public Property PRIMARYADDRESSEE_NAMEFORMATTYPECODEID As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))

	Public Property PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))

	Public Property PRIMARYSALUTATION_NAMEFORMATTYPECODEID As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))

	Public Property PRIMARYSALUTATION_NAMEFORMATFUNCTIONID As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))

	''' <summary>
	''' ISDECEASED and DECEASEDDATE are copied independently. Nothing here ties one to the other, so
	''' a date bound without the flag, or the flag without a date, reaches fd as is.
	''' </summary>
	Public Property ISDECEASED As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))

	Public Property DECEASEDDATE As Global.System.Activities.InArgument(Of FuzzyDate)

	''' <summary>
	''' The EDUCATIONALHISTORY_ arguments map one to one onto same-named form data fields. They are
	''' copied in declaration order, but no assignment depends on another.
	''' </summary>
	Public Property EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))

	Public Property EDUCATIONALHISTORY_ISPRIMARYRECORD As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))

	Public Property EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE As Global.System.Activities.InArgument(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentBatchRow.ConstituentBatchRowEditForm8Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES)

	Public Property EDUCATIONALHISTORY_CLASSOF As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Integer))

	Public Property EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))

	Public Property EDUCATIONALHISTORY_STARTDATE As Global.System.Activities.InArgument(Of FuzzyDate)

	''' <summary>
	''' SPOUSEID and the SPOUSE_ name and detail arguments are copied independently. This class does
	''' not check that an id and the name fields agree, or that either is present.
	''' </summary>
	Public Property SPOUSEID As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))

	Public Property SPOUSE_RELATIONSHIPTYPECODEID As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))

	Public Property SPOUSE_RECIPROCALTYPECODEID As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))

	Public Property SPOUSE_KEYNAME As Global.System.Activities.InArgument(Of String)

	Public Property SPOUSE_FIRSTNAME As Global.System.Activities.InArgument(Of String)

	Public Property SPOUSE_MIDDLENAME As Global.System.Activities.InArgument(Of String)

	Public Property SPOUSE_MAIDENNAME As Global.System.Activities.InArgument(Of String)

	Public Property SPOUSE_NICKNAME As Global.System.Activities.InArgument(Of String)

	Public Property SPOUSE_TITLECODEID As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))

	Public Property SPOUSE_SUFFIXCODEID As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))

	Public Property SPOUSE_GENDERCODE As Global.System.Activities.InArgument(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentBatchRow.ConstituentBatchRowEditForm8Data.SPOUSE_GENDERCODEVALUES)

	Public Property SPOUSE_BIRTHDATE As Global.System.Activities.InArgument(Of FuzzyDate)

	Public Property SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))

	Public Property SPOUSE_EMAILADDRESS_EMAILADDRESS As Global.System.Activities.InArgument(Of String)

	''' <summary>
	''' The three SPOUSE_COPY_ flags are only carried into the form data. No address, phone or email
	''' copying happens in this class.
	''' </summary>
	Public Property SPOUSE_COPY_ADDRESS As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))

	Public Property SPOUSE_COPY_PHONENUMBER As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))

	Public Property SPOUSE_COPY_EMAILADDRESS As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))

	''' <summary>
	''' PRIMARYBUSINESSID and the PRIMARYBUSINESS_ arguments follow the same one-to-one rule as the
	''' spouse group, with no consistency check between the id and the detail fields.
	''' </summary>
	Public Property PRIMARYBUSINESSID As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))

	Public Property PRIMARYBUSINESS_RELATIONSHIPTYPECODEID As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))

	Public Property PRIMARYBUSINESS_RECIPROCALTYPECODEID As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))

	Public Property PRIMARYBUSINESS_KEYNAME As Global.System.Activities.InArgument(Of String)

	''' <summary>
	''' Phone type and number are separate arguments. Binding only the number leaves the type at
	''' whatever fd already holds.
	''' </summary>
	Public Property PRIMARYBUSINESS_PHONE_PHONETYPECODEID As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))

	Public Property PRIMARYBUSINESS_PHONE_NUMBER As Global.System.Activities.InArgument(Of String)

	Public Property PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))

	Public Property PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS As Global.System.Activities.InArgument(Of String)

	Public Property PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))

	''' <summary>
	''' The business address has its own country, state and post code arguments, entirely separate
	''' from the ADDRESS_ set. Binding one set never fills the other.
	''' </summary>
	Public Property PRIMARYBUSINESS_ADDRESS_COUNTRYID As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))

	Public Property PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK As Global.System.Activities.InArgument(Of String)

	Public Property PRIMARYBUSINESS_ADDRESS_CITY As Global.System.Activities.InArgument(Of String)

	Public Property PRIMARYBUSINESS_ADDRESS_STATEID As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))

	Public Property PRIMARYBUSINESS_ADDRESS_POSTCODE As Global.System.Activities.InArgument(Of String)

	Public Property PRIMARYBUSINESS_ADDRESS_CART As Global.System.Activities.InArgument(Of String)

	Public Property PRIMARYBUSINESS_ADDRESS_DPC As Global.System.Activities.InArgument(Of String)

	Public Property PRIMARYBUSINESS_ADDRESS_LOT As Global.System.Activities.InArgument(Of String)

	Public Property PRIMARYBUSINESS_ADDRESS_DONOTMAIL As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))

	Public Property PRIMARYBUSINESS_INDUSTRYCODEID As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))

	Public Property PRIMARYBUSINESS_NUMEMPLOYEES As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Integer))

	Public Property PRIMARYBUSINESS_NUMSUBSIDIARIES As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Integer))

	Public Property PRIMARYBUSINESS_WEBADDRESS As Global.System.Activities.InArgument(Of String)

	Public Property PRIMARYBUSINESS_PARENTCORPID As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))

	Public Property CONSTIT_SECURITY_ATTRIBUTEID As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))

	Public Property GROUPTYPEID As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))

	''' <summary>
	''' A Nullable Date, unlike the FuzzyDate education dates and the MonthDay address dates, so the
	''' bound expression must produce this type.
	''' </summary>
	Public Property GROUPSTARTDATE As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Date))

	Public Property GROUPDESCRIPTION As Global.System.Activities.InArgument(Of String)

	''' <summary>
	''' Declared apart from the other ADDRESS_ arguments and assigned at the matching later point.
	''' Because each assignment is independent, declaration order affects readability only.
	''' </summary>
	Public Property ADDRESS_DONOTMAILREASONCODEID As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))

	Public Property PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))

	Public Property EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))

	Public Property EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))

	Public Property EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))

	Public Property EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))

	''' <summary>
	''' Both class year arguments are Nullable Integer and copied separately. Nothing here derives
	''' one from the other or checks the year range.
	''' </summary>
	Public Property EDUCATIONALHISTORY_PREFERREDCLASSYEAR As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Integer))

	Public Property EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))

	Public Property EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE As Global.System.Activities.InArgument(Of FuzzyDate)

	Public Property EDUCATIONALHISTORY_COMMENT As Global.System.Activities.InArgument(Of String)

	Public Property EDUCATIONALHISTORY_DATEGRADUATED As Global.System.Activities.InArgument(Of FuzzyDate)

	Public Property EDUCATIONALHISTORY_DATELEFT As Global.System.Activities.InArgument(Of FuzzyDate)

	Public Property EDUCATIONALHISTORY_LEVELCODEID As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))

	Public Property EDUCATIONALHISTORY_REASONCODEID As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))

	''' <summary>
	''' Separate from ISPRIMARYORGANIZATION below. Each is written to its own field, so binding one
	''' never sets the other.
	''' </summary>
	Public Property PRIMARYBUSINESS_ISPRIMARYORGANIZATION As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))

	Public Property ISPRIMARYORGANIZATION As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))

	''' <summary>
	''' The last argument; like every other, it only reaches fd through its own line in
	''' AssignValuesToFormData.
	''' </summary>
	Public Property CONSTITUENT_SITEID As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))

	''' <summary>
	''' Writes each bound argument into the same-named field of fd by evaluating it against context.
	''' The Expression test separates an argument the workflow never bound from one bound to an
	''' expression that yields Nothing: the first leaves fd untouched, the second overwrites the
	''' field. For example, with KEYNAME bound to "Smith", MIDDLENAME bound to Nothing and FIRSTNAME
	''' unbound, fd.KEYNAME becomes "Smith", fd.MIDDLENAME becomes Nothing and fd.FIRSTNAME keeps
	''' its prior value. Each argument property must itself be non-Nothing, because Expression is
	''' read without a check.
	''' </summary>
	Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As WebApiClient.EditForms.ConstituentBatchRow.ConstituentBatchRowEditForm8Data)

		' Get is called only after the Expression test. Evaluating an unbound argument would yield
		' its type's default, which would wipe a value already held in fd.
		If ISORGANIZATION.Expression IsNot Nothing Then fd.ISORGANIZATION = ISORGANIZATION.Get(context)
		If KEYNAME.Expression IsNot Nothing Then fd.KEYNAME = KEYNAME.Get(context)
		If FIRSTNAME.Expression IsNot Nothing Then fd.FIRSTNAME = FIRSTNAME.Get(context)
		If MIDDLENAME.Expression IsNot Nothing Then fd.MIDDLENAME = MIDDLENAME.Get(context)
		If MAIDENNAME.Expression IsNot Nothing Then fd.MAIDENNAME = MAIDENNAME.Get(context)
		If NICKNAME.Expression IsNot Nothing Then fd.NICKNAME = NICKNAME.Get(context)
		If TITLECODEID.Expression IsNot Nothing Then fd.TITLECODEID = TITLECODEID.Get(context)
		If SUFFIXCODEID.Expression IsNot Nothing Then fd.SUFFIXCODEID = SUFFIXCODEID.Get(context)
		' A bound FuzzyDate replaces fd.BIRTHDATE wholesale; nothing merges it with a date already
		' held.
		If BIRTHDATE.Expression IsNot Nothing Then fd.BIRTHDATE = BIRTHDATE.Get(context)
		If GENDERCODE.Expression IsNot Nothing Then fd.GENDERCODE = GENDERCODE.Get(context)
		If WEBADDRESS.Expression IsNot Nothing Then fd.WEBADDRESS = WEBADDRESS.Get(context)
		If INDUSTRYCODEID.Expression IsNot Nothing Then fd.INDUSTRYCODEID = INDUSTRYCODEID.Get(context)
		If PARENTCORPID.Expression IsNot Nothing Then fd.PARENTCORPID = PARENTCORPID.Get(context)
		If NUMEMPLOYEES.Expression IsNot Nothing Then fd.NUMEMPLOYEES = NUMEMPLOYEES.Get(context)
		If NUMSUBSIDIARIES.Expression IsNot Nothing Then fd.NUMSUBSIDIARIES = NUMSUBSIDIARIES.Get(context)
		' From here the ADDRESS_ fields are written one by one. A partially bound address
		' therefore mixes new values with those fd already held.
		If ADDRESS_ADDRESSTYPECODEID.Expression IsNot Nothing Then fd.ADDRESS_ADDRESSTYPECODEID = ADDRESS_ADDRESSTYPECODEID.Get(context)
		If ADDRESS_COUNTRYID.Expression IsNot Nothing Then fd.ADDRESS_COUNTRYID = ADDRESS_COUNTRYID.Get(context)
		If ADDRESS_ADDRESSBLOCK.Expression IsNot Nothing Then fd.ADDRESS_ADDRESSBLOCK = ADDRESS_ADDRESSBLOCK.Get(context)
		If ADDRESS_CITY.Expression IsNot Nothing Then fd.ADDRESS_CITY = ADDRESS_CITY.Get(context)
		If ADDRESS_STATEID.Expression IsNot Nothing Then fd.ADDRESS_STATEID = ADDRESS_STATEID.Get(context)
		If ADDRESS_POSTCODE.Expression IsNot Nothing Then fd.ADDRESS_POSTCODE = ADDRESS_POSTCODE.Get(context)
		If ADDRESS_DONOTMAIL.Expression IsNot Nothing Then fd.ADDRESS_DONOTMAIL = ADDRESS_DONOTMAIL.Get(context)
		If ADDRESS_COUNTYCODEID.Expression IsNot Nothing Then fd.ADDRESS_COUNTYCODEID = ADDRESS_COUNTYCODEID.Get(context)
		If ADDRESS_OMITFROMVALIDATION.Expression IsNot Nothing Then fd.ADDRESS_OMITFROMVALIDATION = ADDRESS_OMITFROMVALIDATION.Get(context)
		If ADDRESS_CONGRESSIONALDISTRICTCODEID.Expression IsNot Nothing Then fd.ADDRESS_CONGRESSIONALDISTRICTCODEID = ADDRESS_CONGRESSIONALDISTRICTCODEID.Get(context)
		If ADDRESS_STATEHOUSEDISTRICTCODEID.Expression IsNot Nothing Then fd.ADDRESS_STATEHOUSEDISTRICTCODEID = ADDRESS_STATEHOUSEDISTRICTCODEID.Get(context)
		If ADDRESS_STATESENATEDISTRICTCODEID.Expression IsNot Nothing Then fd.ADDRESS_STATESENATEDISTRICTCODEID = ADDRESS_STATESENATEDISTRICTCODEID.Get(context)
		If ADDRESS_LOCALPRECINCTCODEID.Expression IsNot Nothing Then fd.ADDRESS_LOCALPRECINCTCODEID = ADDRESS_LOCALPRECINCTCODEID.Get(context)
		If ADDRESS_INFOSOURCECODEID.Expression IsNot Nothing Then fd.ADDRESS_INFOSOURCECODEID = ADDRESS_INFOSOURCECODEID.Get(context)
		If ADDRESS_REGIONCODEID.Expression IsNot Nothing Then fd.ADDRESS_REGIONCODEID = ADDRESS_REGIONCODEID.Get(context)
		If ADDRESS_LASTVALIDATIONATTEMPTDATE.Expression IsNot Nothing Then fd.ADDRESS_LASTVALIDATIONATTEMPTDATE = ADDRESS_LASTVALIDATIONATTEMPTDATE.Get(context)
		If ADDRESS_VALIDATIONMESSAGE.Expression IsNot Nothing Then fd.ADDRESS_VALIDATIONMESSAGE = ADDRESS_VALIDATIONMESSAGE.Get(context)
		If ADDRESS_CERTIFICATIONDATA.Expression IsNot Nothing Then fd.ADDRESS_CERTIFICATIONDATA = ADDRESS_CERTIFICATIONDATA.Get(context)
		' Email type and address are separate tests, so either can change without the other.
		If EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression IsNot Nothing Then fd.EMAILADDRESS_EMAILADDRESSTYPECODEID = EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
		If EMAILADDRESS_EMAILADDRESS.Expression IsNot Nothing Then fd.EMAILADDRESS_EMAILADDRESS = EMAILADDRESS_EMAILADDRESS.Get(context)
		If CUSTOMIDENTIFIER.Expression IsNot Nothing Then fd.CUSTOMIDENTIFIER = CUSTOMIDENTIFIER.Get(context)
		If SEQUENCE.Expression IsNot Nothing Then fd.SEQUENCE = SEQUENCE.Get(context)
		If ADDRESS_CART.Expression IsNot Nothing Then fd.ADDRESS_CART = ADDRESS_CART.Get(context)
		If ADDRESS_DPC.Expression IsNot Nothing Then fd.ADDRESS_DPC = ADDRESS_DPC.Get(context)
		If ADDRESS_LOT.Expression IsNot Nothing Then fd.ADDRESS_LOT = ADDRESS_LOT.Get(context)
		If ADDRESS_STARTDATE.Expression IsNot Nothing Then fd.ADDRESS_STARTDATE = ADDRESS_STARTDATE.Get(context)
		If ADDRESS_ENDDATE.Expression IsNot Nothing Then fd.ADDRESS_ENDDATE = ADDRESS_ENDDATE.Get(context)
		If PRIMARYADDRESSEE_NAMEFORMATTYPECODEID.Expression IsNot Nothing Then fd.PRIMARYADDRESSEE_NAMEFORMATTYPECODEID = PRIMARYADDRESSEE_NAMEFORMATTYPECODEID.Get(context)
		If PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID.Expression IsNot Nothing Then fd.PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID = PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID.Get(context)
		If PRIMARYSALUTATION_NAMEFORMATTYPECODEID.Expression IsNot Nothing Then fd.PRIMARYSALUTATION_NAMEFORMATTYPECODEID = PRIMARYSALUTATION_NAMEFORMATTYPECODEID.Get(context)
		If PRIMARYSALUTATION_NAMEFORMATFUNCTIONID.Expression IsNot Nothing Then fd.PRIMARYSALUTATION_NAMEFORMATFUNCTIONID = PRIMARYSALUTATION_NAMEFORMATFUNCTIONID.Get(context)
		' The deceased flag and date are tested separately; one may change while the other keeps
		' its held value.
		If ISDECEASED.Expression IsNot Nothing Then fd.ISDECEASED = ISDECEASED.Get(context)
		If DECEASEDDATE.Expression IsNot Nothing Then fd.DECEASEDDATE = DECEASEDDATE.Get(context)
		If EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID = EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID.Get(context)
		If EDUCATIONALHISTORY_ISPRIMARYRECORD.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_ISPRIMARYRECORD = EDUCATIONALHISTORY_ISPRIMARYRECORD.Get(context)
		If EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE = EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE.Get(context)
		If EDUCATIONALHISTORY_CLASSOF.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_CLASSOF = EDUCATIONALHISTORY_CLASSOF.Get(context)
		If EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID = EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID.Get(context)
		If EDUCATIONALHISTORY_STARTDATE.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_STARTDATE = EDUCATIONALHISTORY_STARTDATE.Get(context)
		' Spouse fields start here and are written in declaration order. No line reads one spouse
		' field to decide another.
		If SPOUSEID.Expression IsNot Nothing Then fd.SPOUSEID = SPOUSEID.Get(context)
		If SPOUSE_RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then fd.SPOUSE_RELATIONSHIPTYPECODEID = SPOUSE_RELATIONSHIPTYPECODEID.Get(context)
		If SPOUSE_RECIPROCALTYPECODEID.Expression IsNot Nothing Then fd.SPOUSE_RECIPROCALTYPECODEID = SPOUSE_RECIPROCALTYPECODEID.Get(context)
		If SPOUSE_KEYNAME.Expression IsNot Nothing Then fd.SPOUSE_KEYNAME = SPOUSE_KEYNAME.Get(context)
		If SPOUSE_FIRSTNAME.Expression IsNot Nothing Then fd.SPOUSE_FIRSTNAME = SPOUSE_FIRSTNAME.Get(context)
		If SPOUSE_MIDDLENAME.Expression IsNot Nothing Then fd.SPOUSE_MIDDLENAME = SPOUSE_MIDDLENAME.Get(context)
		If SPOUSE_MAIDENNAME.Expression IsNot Nothing Then fd.SPOUSE_MAIDENNAME = SPOUSE_MAIDENNAME.Get(context)
		If SPOUSE_NICKNAME.Expression IsNot Nothing Then fd.SPOUSE_NICKNAME = SPOUSE_NICKNAME.Get(context)
		If SPOUSE_TITLECODEID.Expression IsNot Nothing Then fd.SPOUSE_TITLECODEID = SPOUSE_TITLECODEID.Get(context)
		If SPOUSE_SUFFIXCODEID.Expression IsNot Nothing Then fd.SPOUSE_SUFFIXCODEID = SPOUSE_SUFFIXCODEID.Get(context)
		If SPOUSE_GENDERCODE.Expression IsNot Nothing Then fd.SPOUSE_GENDERCODE = SPOUSE_GENDERCODE.Get(context)
		If SPOUSE_BIRTHDATE.Expression IsNot Nothing Then fd.SPOUSE_BIRTHDATE = SPOUSE_BIRTHDATE.Get(context)
		If SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression IsNot Nothing Then fd.SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID = SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
		If SPOUSE_EMAILADDRESS_EMAILADDRESS.Expression IsNot Nothing Then fd.SPOUSE_EMAILADDRESS_EMAILADDRESS = SPOUSE_EMAILADDRESS_EMAILADDRESS.Get(context)
		' The copy flags are stored as given; acting on them is left to whatever consumes fd.
		If SPOUSE_COPY_ADDRESS.Expression IsNot Nothing Then fd.SPOUSE_COPY_ADDRESS = SPOUSE_COPY_ADDRESS.Get(context)
		If SPOUSE_COPY_PHONENUMBER.Expression IsNot Nothing Then fd.SPOUSE_COPY_PHONENUMBER = SPOUSE_COPY_PHONENUMBER.Get(context)
		If SPOUSE_COPY_EMAILADDRESS.Expression IsNot Nothing Then fd.SPOUSE_COPY_EMAILADDRESS = SPOUSE_COPY_EMAILADDRESS.Get(context)
		' Primary business fields start here, with the same skip-if-unbound rule as every other
		' line.
		If PRIMARYBUSINESSID.Expression IsNot Nothing Then fd.PRIMARYBUSINESSID = PRIMARYBUSINESSID.Get(context)
		If PRIMARYBUSINESS_RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_RELATIONSHIPTYPECODEID = PRIMARYBUSINESS_RELATIONSHIPTYPECODEID.Get(context)
		If PRIMARYBUSINESS_RECIPROCALTYPECODEID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_RECIPROCALTYPECODEID = PRIMARYBUSINESS_RECIPROCALTYPECODEID.Get(context)
		If PRIMARYBUSINESS_KEYNAME.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_KEYNAME = PRIMARYBUSINESS_KEYNAME.Get(context)
		If PRIMARYBUSINESS_PHONE_PHONETYPECODEID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_PHONE_PHONETYPECODEID = PRIMARYBUSINESS_PHONE_PHONETYPECODEID.Get(context)
		If PRIMARYBUSINESS_PHONE_NUMBER.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_PHONE_NUMBER = PRIMARYBUSINESS_PHONE_NUMBER.Get(context)
		If PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID = PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
		If PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS = PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS.Get(context)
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
		If PRIMARYBUSINESS_NUMEMPLOYEES.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_NUMEMPLOYEES = PRIMARYBUSINESS_NUMEMPLOYEES.Get(context)
		If PRIMARYBUSINESS_NUMSUBSIDIARIES.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_NUMSUBSIDIARIES = PRIMARYBUSINESS_NUMSUBSIDIARIES.Get(context)
		If PRIMARYBUSINESS_WEBADDRESS.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_WEBADDRESS = PRIMARYBUSINESS_WEBADDRESS.Get(context)
		If PRIMARYBUSINESS_PARENTCORPID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_PARENTCORPID = PRIMARYBUSINESS_PARENTCORPID.Get(context)
		If CONSTIT_SECURITY_ATTRIBUTEID.Expression IsNot Nothing Then fd.CONSTIT_SECURITY_ATTRIBUTEID = CONSTIT_SECURITY_ATTRIBUTEID.Get(context)
		If GROUPTYPEID.Expression IsNot Nothing Then fd.GROUPTYPEID = GROUPTYPEID.Get(context)
		If GROUPSTARTDATE.Expression IsNot Nothing Then fd.GROUPSTARTDATE = GROUPSTARTDATE.Get(context)
		If GROUPDESCRIPTION.Expression IsNot Nothing Then fd.GROUPDESCRIPTION = GROUPDESCRIPTION.Get(context)
		' These later lines mirror the properties declared after the main groups. Their position
		' in this list has no effect on the result.
		If ADDRESS_DONOTMAILREASONCODEID.Expression IsNot Nothing Then fd.ADDRESS_DONOTMAILREASONCODEID = ADDRESS_DONOTMAILREASONCODEID.Get(context)
		If PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID = PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID.Get(context)
		If EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID = EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID.Get(context)
		If EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID = EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID.Get(context)
		If EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID = EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID.Get(context)
		If EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID = EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID.Get(context)
		If EDUCATIONALHISTORY_PREFERREDCLASSYEAR.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_PREFERREDCLASSYEAR = EDUCATIONALHISTORY_PREFERREDCLASSYEAR.Get(context)
		If EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID = EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID.Get(context)
		If EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE = EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE.Get(context)
		If EDUCATIONALHISTORY_COMMENT.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_COMMENT = EDUCATIONALHISTORY_COMMENT.Get(context)
		If EDUCATIONALHISTORY_DATEGRADUATED.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_DATEGRADUATED = EDUCATIONALHISTORY_DATEGRADUATED.Get(context)
		If EDUCATIONALHISTORY_DATELEFT.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_DATELEFT = EDUCATIONALHISTORY_DATELEFT.Get(context)
		If EDUCATIONALHISTORY_LEVELCODEID.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_LEVELCODEID = EDUCATIONALHISTORY_LEVELCODEID.Get(context)
		If EDUCATIONALHISTORY_REASONCODEID.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_REASONCODEID = EDUCATIONALHISTORY_REASONCODEID.Get(context)
		If PRIMARYBUSINESS_ISPRIMARYORGANIZATION.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ISPRIMARYORGANIZATION = PRIMARYBUSINESS_ISPRIMARYORGANIZATION.Get(context)
		If ISPRIMARYORGANIZATION.Expression IsNot Nothing Then fd.ISPRIMARYORGANIZATION = ISPRIMARYORGANIZATION.Get(context)
		' Any argument added to the class needs its own line here in this same form. A declared
		' property without one would be accepted in a workflow but never written into fd.
		If CONSTITUENT_SITEID.Expression IsNot Nothing Then fd.CONSTITUENT_SITEID = CONSTITUENT_SITEID.Get(context)
	End Sub

	''' <summary>
	''' Delegates the load entirely to the web API client's LoadData for this form, passing provider
	''' and recordId through unchanged and returning its data object as is. recordId is a String
	''' that is neither parsed nor checked here, and context is not used. Whatever LoadData does
	''' with an unknown or empty id is what this override does.
	''' </summary>
	Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As WebApiClient.EditForms.ConstituentBatchRow.ConstituentBatchRowEditForm8Data
		' The returned object is the data type EditForm is closed over, so it can be handed to
		' AssignValuesToFormData without conversion.
		Return WebApiClient.EditForms.ConstituentBatchRow.ConstituentBatchRowEditForm8.LoadData(provider, recordId)
	End Function

	''' <summary>
	''' Fixed name reported through the catalog overrides; every instance returns the same text
	''' regardless of argument bindings.
	''' </summary>
	Public Overrides ReadOnly Property CatalogSpecName As String
		Get
			' The numeral matches the 8 in the class and data type names. Keep them aligned if the
			' form is renamed, because nothing ties this string to those names.
			Return "Constituent Batch Row Edit Form 8"
		End Get
	End Property

	''' <summary>
	''' Fixed description text, independent of the record being edited.
	''' </summary>
	Public Overrides ReadOnly Property CatalogSpecDescription As String
		Get
			' Returned verbatim; changing it changes only what readers of this property see, not
			' how data is loaded or assigned.
			Return "Edit Dataform for Constituent batch records."
		End Get
	End Property

	''' <summary>
	''' Fixed record type label for this form.
	''' </summary>
	Public Overrides ReadOnly Property CatalogSpecRecordType As String
		Get
			' A plain string literal. Nothing in this class checks it against the data type or the
			' loaded record.
			Return "Constituent Batch Row"
		End Get
	End Property
End Class
End Namespace

Imports System.Activities
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI.WorkflowDesigner.CustomViewData
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentBatchRow
Imports Eltelix.DorveTec.Workflow.CatalogActivities


Namespace EditForms.ConstituentBatchRow

  ''' <summary>
  ''' Workflow activity that copies designer-bound argument values onto a
  ''' ConstituentBatchRowEditForm10Data instance. Fields whose arguments were left unbound keep
  ''' their current values on the form. The toolbox attribute supplies the icon resource name and
  ''' the label shown to designers.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentBatchRowEditForm10 (Assign Values)")>
  Public NotInheritable Class ConstituentBatchRowEditForm10AssignValues
    Inherits FormDataAssignValues(Of ConstituentBatchRowEditForm10Data)

#Region "Generated properties"

    ''' <summary>
    ''' Each property is one optional input that a workflow designer may bind. Its type mirrors the
    ''' matching form field, with Nullable used for value types. A bound expression can therefore
    ''' either set a value or clear one. A new form field needs both a property here and its own
    ''' assignment line in AssignValuesToFormData. Without both, the field cannot be set from a
    ''' workflow.
    ''' </summary>
    Public Property ISORGANIZATION As InArgument(Of ConstituentBatchRowEditForm10Data.ISORGANIZATIONVALUES)
    ''' <summary>
    ''' KEYNAME and the other String arguments need no Nullable wrapper, because a String can
    ''' already be Nothing. A bound expression that yields Nothing and an argument left unbound both
    ''' give no string, so the value alone cannot tell them apart. AssignValuesToFormData makes that
    ''' choice from Expression instead.
    ''' </summary>
    Public Property KEYNAME As InArgument(Of String)
    Public Property FIRSTNAME As InArgument(Of String)
    Public Property MIDDLENAME As InArgument(Of String)
    Public Property MAIDENNAME As InArgument(Of String)
    Public Property NICKNAME As InArgument(Of String)
    ''' <summary>
    ''' TITLECODEID and the other CODEID and ID arguments each carry a Guid or no value. This class
    ''' never looks the Guid up. Any Guid an expression yields, whether or not it matches an entry
    ''' anywhere, is written onto the form as it is.
    ''' </summary>
    Public Property TITLECODEID As InArgument(Of System.Nullable(Of Guid))
    Public Property SUFFIXCODEID As InArgument(Of System.Nullable(Of Guid))
    ''' <summary>
    ''' FuzzyDate is used here without a Nullable wrapper. Whatever FuzzyDate the bound expression
    ''' yields is written unchanged. This class does not parse it, complete it or compare it with
    ''' any other date argument.
    ''' </summary>
    Public Property BIRTHDATE As InArgument(Of FuzzyDate)
    ''' <summary>
    ''' An enum value can hold a number that matches none of the declared members if the bound
    ''' expression casts an integer such as 99 to the enum type. This class writes such a value as
    ''' it is and never tests that it is a defined member.
    ''' </summary>
    Public Property GENDERCODE As InArgument(Of ConstituentBatchRowEditForm10Data.GENDERCODEVALUES)
    Public Property WEBADDRESS As InArgument(Of String)
    Public Property INDUSTRYCODEID As InArgument(Of System.Nullable(Of Guid))
    Public Property PARENTCORPID As InArgument(Of System.Nullable(Of Guid))
    ''' <summary>
    ''' Nullable(Of Integer) lets a bound expression either give a count or clear it. No range is
    ''' checked anywhere in this class. A bound -5 or 2000000 is written exactly as a bound 120
    ''' would be.
    ''' </summary>
    Public Property NUMEMPLOYEES As InArgument(Of System.Nullable(Of Integer))
    Public Property NUMSUBSIDIARIES As InArgument(Of System.Nullable(Of Integer))
    ''' <summary>
    ''' The address arguments are flat, one per form field, rather than one address object.
    ''' ADDRESS_COUNTRYID and ADDRESS_STATEID are separate Guids, and nothing in this class checks
    ''' that the chosen state belongs to the chosen country.
    ''' </summary>
    Public Property ADDRESS_ADDRESSTYPECODEID As InArgument(Of System.Nullable(Of Guid))
    Public Property ADDRESS_COUNTRYID As InArgument(Of System.Nullable(Of Guid))
    Public Property ADDRESS_ADDRESSBLOCK As InArgument(Of String)
    Public Property ADDRESS_CITY As InArgument(Of String)
    Public Property ADDRESS_STATEID As InArgument(Of System.Nullable(Of Guid))
    Public Property ADDRESS_POSTCODE As InArgument(Of String)
    ''' <summary>
    ''' Through this argument the flag has three outcomes. Bound to False, it writes False. Bound to
    ''' Nothing, it writes no value. Left unbound, it keeps the earlier value. Example: if the form
    ''' holds True, binding False gives False, while leaving the argument unbound keeps True.
    ''' </summary>
    Public Property ADDRESS_DONOTMAIL As InArgument(Of System.Nullable(Of Boolean))
    Public Property ADDRESS_COUNTYCODEID As InArgument(Of System.Nullable(Of Guid))
    Public Property ADDRESS_OMITFROMVALIDATION As InArgument(Of System.Nullable(Of Boolean))
    Public Property ADDRESS_CONGRESSIONALDISTRICTCODEID As InArgument(Of System.Nullable(Of Guid))
    Public Property ADDRESS_STATEHOUSEDISTRICTCODEID As InArgument(Of System.Nullable(Of Guid))
    Public Property ADDRESS_STATESENATEDISTRICTCODEID As InArgument(Of System.Nullable(Of Guid))
    Public Property ADDRESS_LOCALPRECINCTCODEID As InArgument(Of System.Nullable(Of Guid))
    Public Property ADDRESS_INFOSOURCECODEID As InArgument(Of System.Nullable(Of Guid))
    Public Property ADDRESS_REGIONCODEID As InArgument(Of System.Nullable(Of Guid))
    ''' <summary>
    ''' The DateTime is written with whatever date, time of day and Kind the expression produced.
    ''' This class does no conversion between local time and UTC, and it does not strip the time
    ''' part.
    ''' </summary>
    Public Property ADDRESS_LASTVALIDATIONATTEMPTDATE As InArgument(Of System.Nullable(Of DateTime))
    Public Property ADDRESS_VALIDATIONMESSAGE As InArgument(Of String)
    Public Property ADDRESS_CERTIFICATIONDATA As InArgument(Of System.Nullable(Of Integer))
    Public Property EMAILADDRESS_EMAILADDRESSTYPECODEID As InArgument(Of System.Nullable(Of Guid))
    Public Property EMAILADDRESS_EMAILADDRESS As InArgument(Of String)
    ''' <summary>
    ''' CUSTOMIDENTIFIER is free text. This class checks neither its format nor its uniqueness, so
    ''' two batch rows can receive the same value through this argument.
    ''' </summary>
    Public Property CUSTOMIDENTIFIER As InArgument(Of String)
    ''' <summary>
    ''' SEQUENCE is never generated or incremented here. Only a bound expression changes it. If the
    ''' argument is left unbound, the row keeps the sequence it already had.
    ''' </summary>
    Public Property SEQUENCE As InArgument(Of System.Nullable(Of Integer))
    Public Property ADDRESS_CART As InArgument(Of String)
    Public Property ADDRESS_DPC As InArgument(Of String)
    Public Property ADDRESS_LOT As InArgument(Of String)
    ''' <summary>
    ''' ADDRESS_STARTDATE and ADDRESS_ENDDATE use MonthDay, not FuzzyDate or DateTime, so a bound
    ''' expression must produce that type. ADDRESS_HISTORICALSTARTDATE, further down, is a Nullable
    ''' DateTime argument for a distinct field.
    ''' </summary>
    Public Property ADDRESS_STARTDATE As InArgument(Of MonthDay)
    Public Property ADDRESS_ENDDATE As InArgument(Of MonthDay)
    ''' <summary>
    ''' Addressee and salutation each take two Guids, a name-format type code and a function id, and
    ''' all four are separate arguments. A designer may bind any subset. This class does not require
    ''' a function id when a type code is bound, or the reverse.
    ''' </summary>
    Public Property PRIMARYADDRESSEE_NAMEFORMATTYPECODEID As InArgument(Of System.Nullable(Of Guid))
    Public Property PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID As InArgument(Of System.Nullable(Of Guid))
    Public Property PRIMARYSALUTATION_NAMEFORMATTYPECODEID As InArgument(Of System.Nullable(Of Guid))
    Public Property PRIMARYSALUTATION_NAMEFORMATFUNCTIONID As InArgument(Of System.Nullable(Of Guid))
    Public Property ISDECEASED As InArgument(Of System.Nullable(Of Boolean))
    Public Property DECEASEDDATE As InArgument(Of FuzzyDate)
    Public Property EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID As InArgument(Of System.Nullable(Of Guid))
    Public Property EDUCATIONALHISTORY_ISPRIMARYRECORD As InArgument(Of System.Nullable(Of Boolean))
    Public Property EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE As InArgument(Of ConstituentBatchRowEditForm10Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES)
    Public Property EDUCATIONALHISTORY_CLASSOF As InArgument(Of System.Nullable(Of Integer))
    Public Property EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID As InArgument(Of System.Nullable(Of Guid))
    Public Property EDUCATIONALHISTORY_STARTDATE As InArgument(Of FuzzyDate)
    ''' <summary>
    ''' The SPOUSE_ arguments repeat the constituent's own name, title, suffix, gender, birth date
    ''' and e-mail fields under a prefix. Each one writes only its own spouse field. Binding
    ''' FIRSTNAME therefore never fills SPOUSE_FIRSTNAME, and binding SPOUSE_FIRSTNAME never fills
    ''' FIRSTNAME.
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
    Public Property SPOUSE_GENDERCODE As InArgument(Of ConstituentBatchRowEditForm10Data.SPOUSE_GENDERCODEVALUES)
    Public Property SPOUSE_BIRTHDATE As InArgument(Of FuzzyDate)
    Public Property SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID As InArgument(Of System.Nullable(Of Guid))
    Public Property SPOUSE_EMAILADDRESS_EMAILADDRESS As InArgument(Of String)
    Public Property SPOUSE_COPY_ADDRESS As InArgument(Of System.Nullable(Of Boolean))
    Public Property SPOUSE_COPY_PHONENUMBER As InArgument(Of System.Nullable(Of Boolean))
    Public Property SPOUSE_COPY_EMAILADDRESS As InArgument(Of System.Nullable(Of Boolean))
    ''' <summary>
    ''' The PRIMARYBUSINESS_ arguments repeat organization fields such as INDUSTRYCODEID,
    ''' NUMEMPLOYEES, WEBADDRESS and PARENTCORPID under a prefix. They are distinct from the
    ''' unprefixed arguments, so binding INDUSTRYCODEID does not set PRIMARYBUSINESS_INDUSTRYCODEID.
    ''' </summary>
    Public Property PRIMARYBUSINESSID As InArgument(Of System.Nullable(Of Guid))
    Public Property PRIMARYBUSINESS_RELATIONSHIPTYPECODEID As InArgument(Of System.Nullable(Of Guid))
    Public Property PRIMARYBUSINESS_RECIPROCALTYPECODEID As InArgument(Of System.Nullable(Of Guid))
    Public Property PRIMARYBUSINESS_KEYNAME As InArgument(Of String)
    Public Property PRIMARYBUSINESS_PHONE_PHONETYPECODEID As InArgument(Of System.Nullable(Of Guid))
    Public Property PRIMARYBUSINESS_PHONE_NUMBER As InArgument(Of String)
    Public Property PRIMARYBUSINESS_PHONE_COUNTRYID As InArgument(Of System.Nullable(Of Guid))
    Public Property PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID As InArgument(Of System.Nullable(Of Guid))
    Public Property PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS As InArgument(Of String)
    Public Property PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID As InArgument(Of System.Nullable(Of Guid))
    Public Property PRIMARYBUSINESS_ADDRESS_COUNTRYID As InArgument(Of System.Nullable(Of Guid))
    Public Property PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK As InArgument(Of String)
    Public Property PRIMARYBUSINESS_ADDRESS_CITY As InArgument(Of String)
    Public Property PRIMARYBUSINESS_ADDRESS_STATEID As InArgument(Of System.Nullable(Of Guid))
    Public Property PRIMARYBUSINESS_ADDRESS_POSTCODE As InArgument(Of String)
    Public Property PRIMARYBUSINESS_ADDRESS_CART As InArgument(Of String)
    Public Property PRIMARYBUSINESS_ADDRESS_DPC As InArgument(Of String)
    Public Property PRIMARYBUSINESS_ADDRESS_LOT As InArgument(Of String)
    Public Property PRIMARYBUSINESS_ADDRESS_DONOTMAIL As InArgument(Of System.Nullable(Of Boolean))
    Public Property PRIMARYBUSINESS_INDUSTRYCODEID As InArgument(Of System.Nullable(Of Guid))
    Public Property PRIMARYBUSINESS_NUMEMPLOYEES As InArgument(Of System.Nullable(Of Integer))
    Public Property PRIMARYBUSINESS_NUMSUBSIDIARIES As InArgument(Of System.Nullable(Of Integer))
    Public Property PRIMARYBUSINESS_WEBADDRESS As InArgument(Of String)
    Public Property PRIMARYBUSINESS_PARENTCORPID As InArgument(Of System.Nullable(Of Guid))
    Public Property CONSTIT_SECURITY_ATTRIBUTEID As InArgument(Of System.Nullable(Of Guid))
    ''' <summary>
    ''' The three group arguments, type id, start date and description, are independent. Binding
    ''' GROUPDESCRIPTION alone writes only the description and leaves GROUPTYPEID and GROUPSTARTDATE
    ''' as they were on the form.
    ''' </summary>
    Public Property GROUPTYPEID As InArgument(Of System.Nullable(Of Guid))
    Public Property GROUPSTARTDATE As InArgument(Of System.Nullable(Of DateTime))
    Public Property GROUPDESCRIPTION As InArgument(Of String)
    Public Property ADDRESS_DONOTMAILREASONCODEID As InArgument(Of System.Nullable(Of Guid))
    Public Property PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID As InArgument(Of System.Nullable(Of Guid))
    ''' <summary>
    ''' Program and degree each have two arguments: a catalog id, such as
    ''' EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID, and a code id, such as
    ''' EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID. Both of a pair may be bound, and then both are
    ''' written. This class does not pick one over the other.
    ''' </summary>
    Public Property EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID As InArgument(Of System.Nullable(Of Guid))
    Public Property EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID As InArgument(Of System.Nullable(Of Guid))
    Public Property EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID As InArgument(Of System.Nullable(Of Guid))
    Public Property EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID As InArgument(Of System.Nullable(Of Guid))
    ''' <summary>
    ''' EDUCATIONALHISTORY_PREFERREDCLASSYEAR is separate from EDUCATIONALHISTORY_CLASSOF. With
    ''' CLASSOF bound to 2005 and PREFERREDCLASSYEAR bound to 2006, both numbers are written
    ''' unchanged. Nothing here makes them agree.
    ''' </summary>
    Public Property EDUCATIONALHISTORY_PREFERREDCLASSYEAR As InArgument(Of System.Nullable(Of Integer))
    Public Property EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID As InArgument(Of System.Nullable(Of Guid))
    Public Property EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE As InArgument(Of FuzzyDate)
    Public Property EDUCATIONALHISTORY_COMMENT As InArgument(Of String)
    Public Property EDUCATIONALHISTORY_DATEGRADUATED As InArgument(Of FuzzyDate)
    Public Property EDUCATIONALHISTORY_DATELEFT As InArgument(Of FuzzyDate)
    Public Property EDUCATIONALHISTORY_LEVELCODEID As InArgument(Of System.Nullable(Of Guid))
    Public Property EDUCATIONALHISTORY_REASONCODEID As InArgument(Of System.Nullable(Of Guid))
    Public Property PRIMARYBUSINESS_ISPRIMARYORGANIZATION As InArgument(Of System.Nullable(Of Boolean))
    Public Property ISPRIMARYORGANIZATION As InArgument(Of System.Nullable(Of Boolean))
    Public Property CONSTITUENT_SITEID As InArgument(Of System.Nullable(Of Guid))
    Public Property ADDRESS_HISTORICALSTARTDATE As InArgument(Of System.Nullable(Of DateTime))
    Public Property PRIMARYMEMBER_COPYCONTACTINFO As InArgument(Of System.Nullable(Of Boolean))
    Public Property PRIMARYBUSINESS_JOBTITLE As InArgument(Of String)
    Public Property PRIMARYBUSINESS_JOBCATEGORYCODEID As InArgument(Of System.Nullable(Of Guid))
    Public Property PRIMARYBUSINESS_CAREERLEVELCODEID As InArgument(Of System.Nullable(Of Guid))
    Public Property PRIMARYBUSINESS_ADDRESS_INFOSOURCECODEID As InArgument(Of System.Nullable(Of Guid))
    Public Property TITLE2CODEID As InArgument(Of System.Nullable(Of Guid))
    Public Property SUFFIX2CODEID As InArgument(Of System.Nullable(Of Guid))
    Public Property SPOUSE_TITLE2CODEID As InArgument(Of System.Nullable(Of Guid))
    Public Property SPOUSE_SUFFIX2CODEID As InArgument(Of System.Nullable(Of Guid))
    ''' <summary>
    ''' Job title, division and department are free-text String arguments. Job category, career
    ''' level and schedule are Guid code ids. All six are copied independently of one another.
    ''' </summary>
    Public Property PRIMARYBUSINESS_JOBDIVISION As InArgument(Of String)
    Public Property PRIMARYBUSINESS_JOBDEPARTMENT As InArgument(Of String)
    Public Property PRIMARYBUSINESS_JOBSCHEDULECODEID As InArgument(Of System.Nullable(Of Guid))
    Public Property SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST As InArgument(Of System.Nullable(Of Guid))
    Public Property SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST As InArgument(Of System.Nullable(Of Guid))
    Public Property PRIMARYBUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST As InArgument(Of System.Nullable(Of Guid))
    Public Property PRIMARYBUSINESS_RECIPROCALTYPECODEIDSIMPLELIST As InArgument(Of System.Nullable(Of Guid))
    Public Property ETHNICITYCODEID As InArgument(Of System.Nullable(Of Guid))
    Public Property RELIGIONCODEID As InArgument(Of System.Nullable(Of Guid))
    Public Property TARGETCODEID As InArgument(Of System.Nullable(Of Guid))
    Public Property INCOMECODEID As InArgument(Of System.Nullable(Of Guid))
    Public Property BIRTHPLACE As InArgument(Of String)
    ''' <summary>
    ''' The soft-credit arguments pair a Nullable Boolean flag with a Decimal factor, once as
    ''' primary and once as reciprocal. This is done for the primary business and again for the
    ''' spouse. Flag and factor are separate arguments, so binding a factor of 0.5 does not set the
    ''' matching flag to True.
    ''' </summary>
    Public Property PRIMARYBUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of System.Nullable(Of Boolean))
    ''' <summary>
    ''' Declared as Decimal, not Nullable(Of Decimal). Nothing bound here becomes 0D when read, so
    ''' this field can only be set to a number, never to Nothing.
    ''' </summary>
    Public Property PRIMARYBUSINESS_PRIMARYSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)
    Public Property PRIMARYBUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of System.Nullable(Of Boolean))
    Public Property PRIMARYBUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)
    ''' <summary>
    ''' The primary and reciprocal recognition type codes are separate Guids. The SPOUSE_ pair at
    ''' the end repeats the same shape for the spouse and is written separately.
    ''' </summary>
    Public Property PRIMARYBUSINESS_PRIMARYRECOGNITIONTYPECODEID As InArgument(Of System.Nullable(Of Guid))
    Public Property PRIMARYBUSINESS_RECIPROCALRECOGNITIONTYPECODEID As InArgument(Of System.Nullable(Of Guid))
    Public Property EMAILADDRESS_STARTDATE As InArgument(Of System.Nullable(Of DateTime))
    Public Property SPOUSE_EMAILADDRESS_STARTDATE As InArgument(Of System.Nullable(Of DateTime))
    Public Property PRIMARYBUSINESS_EMAILADDRESS_STARTDATE As InArgument(Of System.Nullable(Of DateTime))
    Public Property SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of System.Nullable(Of Boolean))
    ''' <summary>
    ''' Same Decimal rule as the primary business match factors: a bound Nothing is read as 0D.
    ''' </summary>
    Public Property SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)
    Public Property SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of System.Nullable(Of Boolean))
    Public Property SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)
    Public Property SPOUSE_PRIMARYRECOGNITIONTYPECODEID As InArgument(Of System.Nullable(Of Guid))
    Public Property SPOUSE_RECIPROCALRECOGNITIONTYPECODEID As InArgument(Of System.Nullable(Of Guid))

#End Region

    ''' <summary>
    ''' Fills fd from the bound arguments, one field per line, from top to bottom. No line reads a
    ''' value that another line wrote, so reordering lines does not change the result. If an
    ''' expression throws inside Get, every line above has already written to fd and no line below
    ''' runs. The form is then left partly filled.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As ConstituentBatchRowEditForm10Data)

#Region "generated AssignValuesToFormData"
#Disable Warning BC42016
      ' An argument is copied only when the designer bound an expression to it. An unbound
      ' argument has a null Expression, so the form keeps whatever value it already held for that
      ' field. A bound expression that evaluates to Nothing is still copied. Binding Nothing
      ' therefore clears a nullable or string field rather than leaving it alone, and the two
      ' cases must not be merged.
      If ISORGANIZATION.Expression IsNot Nothing Then fd.ISORGANIZATION = ISORGANIZATION.Get(context)
      ' A String passes through exactly as Get returned it. This method neither trims nor shortens
      ' it, so a bound " Lee " keeps both spaces on the form.
      If KEYNAME.Expression IsNot Nothing Then fd.KEYNAME = KEYNAME.Get(context)
      If FIRSTNAME.Expression IsNot Nothing Then fd.FIRSTNAME = FIRSTNAME.Get(context)
      If MIDDLENAME.Expression IsNot Nothing Then fd.MIDDLENAME = MIDDLENAME.Get(context)
      If MAIDENNAME.Expression IsNot Nothing Then fd.MAIDENNAME = MAIDENNAME.Get(context)
      If NICKNAME.Expression IsNot Nothing Then fd.NICKNAME = NICKNAME.Get(context)
      If TITLECODEID.Expression IsNot Nothing Then fd.TITLECODEID = TITLECODEID.Get(context)
      If SUFFIXCODEID.Expression IsNot Nothing Then fd.SUFFIXCODEID = SUFFIXCODEID.Get(context)
      If BIRTHDATE.Expression IsNot Nothing Then fd.BIRTHDATE = BIRTHDATE.Get(context)
      ' GENDERCODE is an enum argument. A bound expression yielding Nothing converts to the enum's
      ' zero value and is written as that value, not as "no value".
      If GENDERCODE.Expression IsNot Nothing Then fd.GENDERCODE = GENDERCODE.Get(context)
      If WEBADDRESS.Expression IsNot Nothing Then fd.WEBADDRESS = WEBADDRESS.Get(context)
      ' No line in this method branches on ISORGANIZATION or on any other field. Organization
      ' fields such as INDUSTRYCODEID, PARENTCORPID and NUMEMPLOYEES are written whenever they are
      ' bound, whatever ISORGANIZATION holds on the form.
      If INDUSTRYCODEID.Expression IsNot Nothing Then fd.INDUSTRYCODEID = INDUSTRYCODEID.Get(context)
      If PARENTCORPID.Expression IsNot Nothing Then fd.PARENTCORPID = PARENTCORPID.Get(context)
      If NUMEMPLOYEES.Expression IsNot Nothing Then fd.NUMEMPLOYEES = NUMEMPLOYEES.Get(context)
      If NUMSUBSIDIARIES.Expression IsNot Nothing Then fd.NUMSUBSIDIARIES = NUMSUBSIDIARIES.Get(context)
      ' Each address line writes a single field. Example: with only ADDRESS_CITY bound to a new
      ' city, ADDRESS_POSTCODE and ADDRESS_STATEID keep their earlier values. The form can then
      ' hold a new city beside an old postcode.
      If ADDRESS_ADDRESSTYPECODEID.Expression IsNot Nothing Then fd.ADDRESS_ADDRESSTYPECODEID = ADDRESS_ADDRESSTYPECODEID.Get(context)
      If ADDRESS_COUNTRYID.Expression IsNot Nothing Then fd.ADDRESS_COUNTRYID = ADDRESS_COUNTRYID.Get(context)
      If ADDRESS_ADDRESSBLOCK.Expression IsNot Nothing Then fd.ADDRESS_ADDRESSBLOCK = ADDRESS_ADDRESSBLOCK.Get(context)
      If ADDRESS_CITY.Expression IsNot Nothing Then fd.ADDRESS_CITY = ADDRESS_CITY.Get(context)
      If ADDRESS_STATEID.Expression IsNot Nothing Then fd.ADDRESS_STATEID = ADDRESS_STATEID.Get(context)
      If ADDRESS_POSTCODE.Expression IsNot Nothing Then fd.ADDRESS_POSTCODE = ADDRESS_POSTCODE.Get(context)
      ' Binding ADDRESS_DONOTMAIL to True does not touch ADDRESS_DONOTMAILREASONCODEID. That field
      ' is written later by its own line, and only when its own argument is bound.
      If ADDRESS_DONOTMAIL.Expression IsNot Nothing Then fd.ADDRESS_DONOTMAIL = ADDRESS_DONOTMAIL.Get(context)
      If ADDRESS_COUNTYCODEID.Expression IsNot Nothing Then fd.ADDRESS_COUNTYCODEID = ADDRESS_COUNTYCODEID.Get(context)
      ' Only the flag is written. No address validation runs in this method, whether the flag ends
      ' up True, False or with no value.
      If ADDRESS_OMITFROMVALIDATION.Expression IsNot Nothing Then fd.ADDRESS_OMITFROMVALIDATION = ADDRESS_OMITFROMVALIDATION.Get(context)
      If ADDRESS_CONGRESSIONALDISTRICTCODEID.Expression IsNot Nothing Then fd.ADDRESS_CONGRESSIONALDISTRICTCODEID = ADDRESS_CONGRESSIONALDISTRICTCODEID.Get(context)
      If ADDRESS_STATEHOUSEDISTRICTCODEID.Expression IsNot Nothing Then fd.ADDRESS_STATEHOUSEDISTRICTCODEID = ADDRESS_STATEHOUSEDISTRICTCODEID.Get(context)
      If ADDRESS_STATESENATEDISTRICTCODEID.Expression IsNot Nothing Then fd.ADDRESS_STATESENATEDISTRICTCODEID = ADDRESS_STATESENATEDISTRICTCODEID.Get(context)
      If ADDRESS_LOCALPRECINCTCODEID.Expression IsNot Nothing Then fd.ADDRESS_LOCALPRECINCTCODEID = ADDRESS_LOCALPRECINCTCODEID.Get(context)
      If ADDRESS_INFOSOURCECODEID.Expression IsNot Nothing Then fd.ADDRESS_INFOSOURCECODEID = ADDRESS_INFOSOURCECODEID.Get(context)
      If ADDRESS_REGIONCODEID.Expression IsNot Nothing Then fd.ADDRESS_REGIONCODEID = ADDRESS_REGIONCODEID.Get(context)
      ' Validation fields are written exactly as bound. Nothing here recomputes them when the
      ' address lines above change in the same run.
      If ADDRESS_LASTVALIDATIONATTEMPTDATE.Expression IsNot Nothing Then fd.ADDRESS_LASTVALIDATIONATTEMPTDATE = ADDRESS_LASTVALIDATIONATTEMPTDATE.Get(context)
      If ADDRESS_VALIDATIONMESSAGE.Expression IsNot Nothing Then fd.ADDRESS_VALIDATIONMESSAGE = ADDRESS_VALIDATIONMESSAGE.Get(context)
      If ADDRESS_CERTIFICATIONDATA.Expression IsNot Nothing Then fd.ADDRESS_CERTIFICATIONDATA = ADDRESS_CERTIFICATIONDATA.Get(context)
      ' The e-mail type code and the address string are written separately. The address is not
      ' checked for format, so any string the expression returns, including Nothing, lands on the
      ' form.
      If EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression IsNot Nothing Then fd.EMAILADDRESS_EMAILADDRESSTYPECODEID = EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
      If EMAILADDRESS_EMAILADDRESS.Expression IsNot Nothing Then fd.EMAILADDRESS_EMAILADDRESS = EMAILADDRESS_EMAILADDRESS.Get(context)
      If CUSTOMIDENTIFIER.Expression IsNot Nothing Then fd.CUSTOMIDENTIFIER = CUSTOMIDENTIFIER.Get(context)
      ' Example: bound to 3, SEQUENCE becomes 3. Bound to Nothing, it holds no value. Left
      ' unbound, it keeps its prior value.
      If SEQUENCE.Expression IsNot Nothing Then fd.SEQUENCE = SEQUENCE.Get(context)
      ' CART, DPC and LOT are written as plain strings with no format check. They are independent
      ' of ADDRESS_POSTCODE and the other address lines above.
      If ADDRESS_CART.Expression IsNot Nothing Then fd.ADDRESS_CART = ADDRESS_CART.Get(context)
      If ADDRESS_DPC.Expression IsNot Nothing Then fd.ADDRESS_DPC = ADDRESS_DPC.Get(context)
      If ADDRESS_LOT.Expression IsNot Nothing Then fd.ADDRESS_LOT = ADDRESS_LOT.Get(context)
      ' ADDRESS_STARTDATE and ADDRESS_ENDDATE are written independently. No ordering between them
      ' is enforced here, so an end before the start passes through unchanged.
      If ADDRESS_STARTDATE.Expression IsNot Nothing Then fd.ADDRESS_STARTDATE = ADDRESS_STARTDATE.Get(context)
      If ADDRESS_ENDDATE.Expression IsNot Nothing Then fd.ADDRESS_ENDDATE = ADDRESS_ENDDATE.Get(context)
      ' Each of the four name-format lines stands alone. Binding only the addressee type code
      ' leaves the addressee function id as it was on the form.
      If PRIMARYADDRESSEE_NAMEFORMATTYPECODEID.Expression IsNot Nothing Then fd.PRIMARYADDRESSEE_NAMEFORMATTYPECODEID = PRIMARYADDRESSEE_NAMEFORMATTYPECODEID.Get(context)
      If PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID.Expression IsNot Nothing Then fd.PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID = PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID.Get(context)
      If PRIMARYSALUTATION_NAMEFORMATTYPECODEID.Expression IsNot Nothing Then fd.PRIMARYSALUTATION_NAMEFORMATTYPECODEID = PRIMARYSALUTATION_NAMEFORMATTYPECODEID.Get(context)
      If PRIMARYSALUTATION_NAMEFORMATFUNCTIONID.Expression IsNot Nothing Then fd.PRIMARYSALUTATION_NAMEFORMATFUNCTIONID = PRIMARYSALUTATION_NAMEFORMATFUNCTIONID.Get(context)
      ' ISDECEASED and DECEASEDDATE are copied independently. Binding only the date writes only
      ' the date, and this method does not make the two agree.
      If ISDECEASED.Expression IsNot Nothing Then fd.ISDECEASED = ISDECEASED.Get(context)
      If DECEASEDDATE.Expression IsNot Nothing Then fd.DECEASEDDATE = DECEASEDDATE.Get(context)
      ' Educational history fields are copied one by one. Binding only the institution id leaves
      ' degree, class year and the education dates unchanged on the form.
      If EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID = EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID.Get(context)
      If EDUCATIONALHISTORY_ISPRIMARYRECORD.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_ISPRIMARYRECORD = EDUCATIONALHISTORY_ISPRIMARYRECORD.Get(context)
      ' Same enum rule: a bound Nothing is written as the zero member of
      ' EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.
      If EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE = EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE.Get(context)
      ' The class year is written unchanged. A bound 1999 stays 1999, and no range check is made.
      If EDUCATIONALHISTORY_CLASSOF.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_CLASSOF = EDUCATIONALHISTORY_CLASSOF.Get(context)
      If EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID = EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID.Get(context)
      If EDUCATIONALHISTORY_STARTDATE.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_STARTDATE = EDUCATIONALHISTORY_STARTDATE.Get(context)
      ' SPOUSEID and the SPOUSE_ name, gender and birth date fields are copied independently of
      ' each other. This method does not check that they describe the same person, or that only
      ' one of them is set.
      If SPOUSEID.Expression IsNot Nothing Then fd.SPOUSEID = SPOUSEID.Get(context)
      ' Relationship and reciprocal type codes are written separately. Nothing here checks that
      ' the two Guids form a matching pair.
      If SPOUSE_RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then fd.SPOUSE_RELATIONSHIPTYPECODEID = SPOUSE_RELATIONSHIPTYPECODEID.Get(context)
      If SPOUSE_RECIPROCALTYPECODEID.Expression IsNot Nothing Then fd.SPOUSE_RECIPROCALTYPECODEID = SPOUSE_RECIPROCALTYPECODEID.Get(context)
      If SPOUSE_KEYNAME.Expression IsNot Nothing Then fd.SPOUSE_KEYNAME = SPOUSE_KEYNAME.Get(context)
      If SPOUSE_FIRSTNAME.Expression IsNot Nothing Then fd.SPOUSE_FIRSTNAME = SPOUSE_FIRSTNAME.Get(context)
      If SPOUSE_MIDDLENAME.Expression IsNot Nothing Then fd.SPOUSE_MIDDLENAME = SPOUSE_MIDDLENAME.Get(context)
      If SPOUSE_MAIDENNAME.Expression IsNot Nothing Then fd.SPOUSE_MAIDENNAME = SPOUSE_MAIDENNAME.Get(context)
      If SPOUSE_NICKNAME.Expression IsNot Nothing Then fd.SPOUSE_NICKNAME = SPOUSE_NICKNAME.Get(context)
      If SPOUSE_TITLECODEID.Expression IsNot Nothing Then fd.SPOUSE_TITLECODEID = SPOUSE_TITLECODEID.Get(context)
      If SPOUSE_SUFFIXCODEID.Expression IsNot Nothing Then fd.SPOUSE_SUFFIXCODEID = SPOUSE_SUFFIXCODEID.Get(context)
      ' Same enum rule: a bound Nothing is written as the zero member of SPOUSE_GENDERCODEVALUES.
      If SPOUSE_GENDERCODE.Expression IsNot Nothing Then fd.SPOUSE_GENDERCODE = SPOUSE_GENDERCODE.Get(context)
      If SPOUSE_BIRTHDATE.Expression IsNot Nothing Then fd.SPOUSE_BIRTHDATE = SPOUSE_BIRTHDATE.Get(context)
      If SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression IsNot Nothing Then fd.SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID = SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
      If SPOUSE_EMAILADDRESS_EMAILADDRESS.Expression IsNot Nothing Then fd.SPOUSE_EMAILADDRESS_EMAILADDRESS = SPOUSE_EMAILADDRESS_EMAILADDRESS.Get(context)
      ' The three SPOUSE_COPY_ flags are only written onto the form. No address, phone or e-mail
      ' value is copied to the spouse by this method.
      If SPOUSE_COPY_ADDRESS.Expression IsNot Nothing Then fd.SPOUSE_COPY_ADDRESS = SPOUSE_COPY_ADDRESS.Get(context)
      If SPOUSE_COPY_PHONENUMBER.Expression IsNot Nothing Then fd.SPOUSE_COPY_PHONENUMBER = SPOUSE_COPY_PHONENUMBER.Get(context)
      If SPOUSE_COPY_EMAILADDRESS.Expression IsNot Nothing Then fd.SPOUSE_COPY_EMAILADDRESS = SPOUSE_COPY_EMAILADDRESS.Get(context)
      ' PRIMARYBUSINESSID and the PRIMARYBUSINESS_ detail fields are copied independently, in the
      ' same way as the spouse fields. If both are bound, both land on the form.
      If PRIMARYBUSINESSID.Expression IsNot Nothing Then fd.PRIMARYBUSINESSID = PRIMARYBUSINESSID.Get(context)
      If PRIMARYBUSINESS_RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_RELATIONSHIPTYPECODEID = PRIMARYBUSINESS_RELATIONSHIPTYPECODEID.Get(context)
      If PRIMARYBUSINESS_RECIPROCALTYPECODEID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_RECIPROCALTYPECODEID = PRIMARYBUSINESS_RECIPROCALTYPECODEID.Get(context)
      If PRIMARYBUSINESS_KEYNAME.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_KEYNAME = PRIMARYBUSINESS_KEYNAME.Get(context)
      ' The phone number string is written unchanged, with no format check. Its type code and
      ' country id come from their own arguments and may be bound or left unbound independently.
      If PRIMARYBUSINESS_PHONE_PHONETYPECODEID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_PHONE_PHONETYPECODEID = PRIMARYBUSINESS_PHONE_PHONETYPECODEID.Get(context)
      If PRIMARYBUSINESS_PHONE_NUMBER.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_PHONE_NUMBER = PRIMARYBUSINESS_PHONE_NUMBER.Get(context)
      If PRIMARYBUSINESS_PHONE_COUNTRYID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_PHONE_COUNTRYID = PRIMARYBUSINESS_PHONE_COUNTRYID.Get(context)
      If PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID = PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
      If PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS = PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS.Get(context)
      ' The business address works like the main one. Each line sets one field, so a partial
      ' binding mixes new and old values. These lines never read or write the constituent's own
      ' ADDRESS_ fields.
      If PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID = PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID.Get(context)
      If PRIMARYBUSINESS_ADDRESS_COUNTRYID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ADDRESS_COUNTRYID = PRIMARYBUSINESS_ADDRESS_COUNTRYID.Get(context)
      If PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK = PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK.Get(context)
      If PRIMARYBUSINESS_ADDRESS_CITY.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ADDRESS_CITY = PRIMARYBUSINESS_ADDRESS_CITY.Get(context)
      If PRIMARYBUSINESS_ADDRESS_STATEID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ADDRESS_STATEID = PRIMARYBUSINESS_ADDRESS_STATEID.Get(context)
      If PRIMARYBUSINESS_ADDRESS_POSTCODE.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ADDRESS_POSTCODE = PRIMARYBUSINESS_ADDRESS_POSTCODE.Get(context)
      If PRIMARYBUSINESS_ADDRESS_CART.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ADDRESS_CART = PRIMARYBUSINESS_ADDRESS_CART.Get(context)
      If PRIMARYBUSINESS_ADDRESS_DPC.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ADDRESS_DPC = PRIMARYBUSINESS_ADDRESS_DPC.Get(context)
      If PRIMARYBUSINESS_ADDRESS_LOT.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ADDRESS_LOT = PRIMARYBUSINESS_ADDRESS_LOT.Get(context)
      ' This flag is separate from ADDRESS_DONOTMAIL. Setting one leaves the other as it was, and
      ' neither line sets a reason code.
      If PRIMARYBUSINESS_ADDRESS_DONOTMAIL.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ADDRESS_DONOTMAIL = PRIMARYBUSINESS_ADDRESS_DONOTMAIL.Get(context)
      If PRIMARYBUSINESS_INDUSTRYCODEID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_INDUSTRYCODEID = PRIMARYBUSINESS_INDUSTRYCODEID.Get(context)
      ' The business counts follow the same rule as NUMEMPLOYEES and NUMSUBSIDIARIES. No range
      ' check is made, and binding Nothing clears only the business field.
      If PRIMARYBUSINESS_NUMEMPLOYEES.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_NUMEMPLOYEES = PRIMARYBUSINESS_NUMEMPLOYEES.Get(context)
      If PRIMARYBUSINESS_NUMSUBSIDIARIES.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_NUMSUBSIDIARIES = PRIMARYBUSINESS_NUMSUBSIDIARIES.Get(context)
      If PRIMARYBUSINESS_WEBADDRESS.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_WEBADDRESS = PRIMARYBUSINESS_WEBADDRESS.Get(context)
      If PRIMARYBUSINESS_PARENTCORPID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_PARENTCORPID = PRIMARYBUSINESS_PARENTCORPID.Get(context)
      ' Copied like any other bound value. This method applies no check on which security
      ' attribute a workflow may set.
      If CONSTIT_SECURITY_ATTRIBUTEID.Expression IsNot Nothing Then fd.CONSTIT_SECURITY_ATTRIBUTEID = CONSTIT_SECURITY_ATTRIBUTEID.Get(context)
      If GROUPTYPEID.Expression IsNot Nothing Then fd.GROUPTYPEID = GROUPTYPEID.Get(context)
      If GROUPSTARTDATE.Expression IsNot Nothing Then fd.GROUPSTARTDATE = GROUPSTARTDATE.Get(context)
      If GROUPDESCRIPTION.Expression IsNot Nothing Then fd.GROUPDESCRIPTION = GROUPDESCRIPTION.Get(context)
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
      ' The date-graduated and date-left fields are copied independently, with no check between
      ' them or against EDUCATIONALHISTORY_STARTDATE.
      If EDUCATIONALHISTORY_DATEGRADUATED.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_DATEGRADUATED = EDUCATIONALHISTORY_DATEGRADUATED.Get(context)
      If EDUCATIONALHISTORY_DATELEFT.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_DATELEFT = EDUCATIONALHISTORY_DATELEFT.Get(context)
      If EDUCATIONALHISTORY_LEVELCODEID.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_LEVELCODEID = EDUCATIONALHISTORY_LEVELCODEID.Get(context)
      If EDUCATIONALHISTORY_REASONCODEID.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_REASONCODEID = EDUCATIONALHISTORY_REASONCODEID.Get(context)
      ' Each of these two flags is written only from its own argument. No line here sets
      ' ISPRIMARYORGANIZATION from PRIMARYBUSINESS_ISPRIMARYORGANIZATION, or the reverse.
      If PRIMARYBUSINESS_ISPRIMARYORGANIZATION.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ISPRIMARYORGANIZATION = PRIMARYBUSINESS_ISPRIMARYORGANIZATION.Get(context)
      If ISPRIMARYORGANIZATION.Expression IsNot Nothing Then fd.ISPRIMARYORGANIZATION = ISPRIMARYORGANIZATION.Get(context)
      ' Copied like any other bound value. No check on the site is made here.
      If CONSTITUENT_SITEID.Expression IsNot Nothing Then fd.CONSTITUENT_SITEID = CONSTITUENT_SITEID.Get(context)
      ' ADDRESS_HISTORICALSTARTDATE is a separate argument from ADDRESS_STARTDATE and is copied on
      ' its own. Binding one does not fill the other.
      If ADDRESS_HISTORICALSTARTDATE.Expression IsNot Nothing Then fd.ADDRESS_HISTORICALSTARTDATE = ADDRESS_HISTORICALSTARTDATE.Get(context)
      ' Like the spouse copy flags, this only sets a Boolean on the form. It copies no contact
      ' data itself.
      If PRIMARYMEMBER_COPYCONTACTINFO.Expression IsNot Nothing Then fd.PRIMARYMEMBER_COPYCONTACTINFO = PRIMARYMEMBER_COPYCONTACTINFO.Get(context)
      If PRIMARYBUSINESS_JOBTITLE.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_JOBTITLE = PRIMARYBUSINESS_JOBTITLE.Get(context)
      ' The job category and career level code ids are written as Guids without lookup. The job
      ' title above is free text and is unaffected by them.
      If PRIMARYBUSINESS_JOBCATEGORYCODEID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_JOBCATEGORYCODEID = PRIMARYBUSINESS_JOBCATEGORYCODEID.Get(context)
      If PRIMARYBUSINESS_CAREERLEVELCODEID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_CAREERLEVELCODEID = PRIMARYBUSINESS_CAREERLEVELCODEID.Get(context)
      If PRIMARYBUSINESS_ADDRESS_INFOSOURCECODEID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ADDRESS_INFOSOURCECODEID = PRIMARYBUSINESS_ADDRESS_INFOSOURCECODEID.Get(context)
      ' TITLE2CODEID and SUFFIX2CODEID are copied independently of TITLECODEID and SUFFIXCODEID.
      ' Binding the second title does not require or change the first.
      If TITLE2CODEID.Expression IsNot Nothing Then fd.TITLE2CODEID = TITLE2CODEID.Get(context)
      If SUFFIX2CODEID.Expression IsNot Nothing Then fd.SUFFIX2CODEID = SUFFIX2CODEID.Get(context)
      If SPOUSE_TITLE2CODEID.Expression IsNot Nothing Then fd.SPOUSE_TITLE2CODEID = SPOUSE_TITLE2CODEID.Get(context)
      If SPOUSE_SUFFIX2CODEID.Expression IsNot Nothing Then fd.SPOUSE_SUFFIX2CODEID = SPOUSE_SUFFIX2CODEID.Get(context)
      ' Division and department are free text and are written unchanged, separately from
      ' PRIMARYBUSINESS_JOBTITLE.
      If PRIMARYBUSINESS_JOBDIVISION.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_JOBDIVISION = PRIMARYBUSINESS_JOBDIVISION.Get(context)
      If PRIMARYBUSINESS_JOBDEPARTMENT.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_JOBDEPARTMENT = PRIMARYBUSINESS_JOBDEPARTMENT.Get(context)
      If PRIMARYBUSINESS_JOBSCHEDULECODEID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_JOBSCHEDULECODEID = PRIMARYBUSINESS_JOBSCHEDULECODEID.Get(context)
      ' The SIMPLELIST variants are separate arguments from SPOUSE_RELATIONSHIPTYPECODEID and the
      ' other relationship code fields, and each is copied on its own. When both of a pair are
      ' bound, both values are written and neither overrides the other here.
      If SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST.Expression IsNot Nothing Then fd.SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST = SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST.Get(context)
      If SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST.Expression IsNot Nothing Then fd.SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST = SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST.Get(context)
      If PRIMARYBUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST = PRIMARYBUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST.Get(context)
      If PRIMARYBUSINESS_RECIPROCALTYPECODEIDSIMPLELIST.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_RECIPROCALTYPECODEIDSIMPLELIST = PRIMARYBUSINESS_RECIPROCALTYPECODEIDSIMPLELIST.Get(context)
      ' These four code ids are written separately, with no lookup. Binding one leaves the others
      ' as they were on the form.
      If ETHNICITYCODEID.Expression IsNot Nothing Then fd.ETHNICITYCODEID = ETHNICITYCODEID.Get(context)
      If RELIGIONCODEID.Expression IsNot Nothing Then fd.RELIGIONCODEID = RELIGIONCODEID.Get(context)
      If TARGETCODEID.Expression IsNot Nothing Then fd.TARGETCODEID = TARGETCODEID.Get(context)
      If INCOMECODEID.Expression IsNot Nothing Then fd.INCOMECODEID = INCOMECODEID.Get(context)
      ' BIRTHPLACE is a String, not a code id, and passes through exactly as the expression
      ' returned it.
      If BIRTHPLACE.Expression IsNot Nothing Then fd.BIRTHPLACE = BIRTHPLACE.Get(context)
      ' Binding this flag to True while leaving PRIMARYBUSINESS_PRIMARYSOFTCREDITMATCHFACTOR
      ' unbound keeps whatever factor the form already had. This method never sets a flag and its
      ' factor together.
      If PRIMARYBUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS = PRIMARYBUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Get(context)
      ' The four soft-credit match factors are plain Decimal arguments, not nullable. A bound
      ' expression that evaluates to Nothing arrives here as 0D and writes zero onto the form.
      ' Unlike the nullable Boolean flags beside them, these fields cannot be cleared through this
      ' activity, only set to a number such as 0 or 0.5.
      If PRIMARYBUSINESS_PRIMARYSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_PRIMARYSOFTCREDITMATCHFACTOR = PRIMARYBUSINESS_PRIMARYSOFTCREDITMATCHFACTOR.Get(context)
      ' The reciprocal flag and factor follow the same pattern as the primary pair. Each is
      ' written only when its own argument is bound.
      If PRIMARYBUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = PRIMARYBUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Get(context)
      If PRIMARYBUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR = PRIMARYBUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR.Get(context)
      ' The recognition type codes are written as Guids with no lookup. The spouse recognition
      ' pair at the end is written by its own lines.
      If PRIMARYBUSINESS_PRIMARYRECOGNITIONTYPECODEID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_PRIMARYRECOGNITIONTYPECODEID = PRIMARYBUSINESS_PRIMARYRECOGNITIONTYPECODEID.Get(context)
      If PRIMARYBUSINESS_RECIPROCALRECOGNITIONTYPECODEID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_RECIPROCALRECOGNITIONTYPECODEID = PRIMARYBUSINESS_RECIPROCALRECOGNITIONTYPECODEID.Get(context)
      ' The three e-mail start dates are separate arguments. Binding the main one does not set the
      ' spouse or primary business start dates.
      If EMAILADDRESS_STARTDATE.Expression IsNot Nothing Then fd.EMAILADDRESS_STARTDATE = EMAILADDRESS_STARTDATE.Get(context)
      If SPOUSE_EMAILADDRESS_STARTDATE.Expression IsNot Nothing Then fd.SPOUSE_EMAILADDRESS_STARTDATE = SPOUSE_EMAILADDRESS_STARTDATE.Get(context)
      If PRIMARYBUSINESS_EMAILADDRESS_STARTDATE.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_EMAILADDRESS_STARTDATE = PRIMARYBUSINESS_EMAILADDRESS_STARTDATE.Get(context)
      ' The spouse soft-credit lines repeat the business block's pattern but write only SPOUSE_
      ' fields. The business lines above never write them.
      If SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then fd.SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS = SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Get(context)
      If SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then fd.SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR = SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR.Get(context)
      If SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then fd.SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Get(context)
      If SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then fd.SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR = SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR.Get(context)
      If SPOUSE_PRIMARYRECOGNITIONTYPECODEID.Expression IsNot Nothing Then fd.SPOUSE_PRIMARYRECOGNITIONTYPECODEID = SPOUSE_PRIMARYRECOGNITIONTYPECODEID.Get(context)
      ' This is the last assignment. The method then returns, and nothing in it reads fd back or
      ' checks the fields it has written.
      If SPOUSE_RECIPROCALRECOGNITIONTYPECODEID.Expression IsNot Nothing Then fd.SPOUSE_RECIPROCALRECOGNITIONTYPECODEID = SPOUSE_RECIPROCALRECOGNITIONTYPECODEID.Get(context)
#Enable Warning BC42016
#End Region

    End Sub

  End Class

End Namespace

' Copies workflow input values into a ConstituentBatchRowEditForm5Data form-data object as one
' step of a System.Activities (Windows Workflow Foundation) activity. Each public InArgument
' property pairs with the form-data property of the same name and type, and a workflow author
' binds expressions only to the fields they want to set. When the activity runs,
' AssignValuesToFormData receives the activity context and the form-data instance. It evaluates
' each bound argument against that context and writes the result onto the matching property,
' leaving the form data's other values as they were. This lets one step change a few fields of a
' row without touching the rest, and the method's only effect is this in-place change to fd.
Imports System.Activities
Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentBatchRow

Namespace EditForms.ConstituentBatchRow

    ''' <summary>
    ''' Passes three values to the toolbox-info attribute: the attribute's own type, a .png resource
    ''' name, and the display text for this activity. GeneratedCode on the following line names the
    ''' tool that produced the class.
    ''' </summary>
    <Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Workflow.CatalogActivities.ActivityToolboxInfoAttribute),
    "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentBatchRowEditForm5 (Assign Values)")>
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
  Public NotInheritable Class ConstituentBatchRowEditForm5AssignValues
    Inherits Workflow.CatalogActivities.FormDataAssignValues(Of ConstituentBatchRowEditForm5Data)

    ''' <summary>
    ''' Each argument below is an InArgument, so its value exists only while the activity executes
    ''' and is read through the CodeActivityContext. The enum type is taken from the form-data
    ''' class, so the argument and fd.ISORGANIZATION accept the same values with no conversion.
    ''' Adding a field takes two edits: a property here and a matching line in
    ''' AssignValuesToFormData. Without the second edit, the argument can be bound but is never
    ''' copied.
    ''' </summary>
    Public Property ISORGANIZATION() As InArgument(Of ConstituentBatchRowEditForm5Data.ISORGANIZATIONVALUES)

    ''' <summary>
    ''' String arguments are copied exactly as the expression yields them. There is no trimming or
    ''' length check here, so an empty string and Nothing reach fd as two different values.
    ''' </summary>
    Public Property KEYNAME() As InArgument(Of String)

    Public Property FIRSTNAME() As InArgument(Of String)

    Public Property MIDDLENAME() As InArgument(Of String)

    Public Property MAIDENNAME() As InArgument(Of String)

    Public Property NICKNAME() As InArgument(Of String)

    ''' <summary>
    ''' Code-table references are Nullable(Of Guid), so a bound expression can deliberately write
    ''' Nothing to clear the reference. This differs from leaving the argument unbound, which keeps
    ''' whatever fd already held.
    ''' </summary>
    Public Property TITLECODEID() As InArgument(Of System.Nullable(Of System.Guid))

    Public Property SUFFIXCODEID() As InArgument(Of System.Nullable(Of System.Guid))

    ''' <summary>
    ''' FuzzyDate is passed through as an opaque value; this class neither builds nor checks it.
    ''' </summary>
    Public Property BIRTHDATE() As InArgument(Of FuzzyDate)

    ''' <summary>
    ''' Unlike the nullable arguments, this enum argument cannot carry Nothing. When bound, it
    ''' always writes an enum value to fd. The assignment does not check whether that value is one
    ''' of the enum's named members.
    ''' </summary>
    Public Property GENDERCODE() As InArgument(Of ConstituentBatchRowEditForm5Data.GENDERCODEVALUES)

    Public Property WEBADDRESS() As InArgument(Of String)

    Public Property INDUSTRYCODEID() As InArgument(Of System.Nullable(Of System.Guid))

    Public Property PARENTCORPID() As InArgument(Of System.Nullable(Of System.Guid))

    ''' <summary>
    ''' Nullable(Of Integer) counts are copied without any range check, so this code forwards a
    ''' negative or zero value unchanged.
    ''' </summary>
    Public Property NUMEMPLOYEES() As InArgument(Of System.Nullable(Of Integer))

    Public Property NUMSUBSIDIARIES() As InArgument(Of System.Nullable(Of Integer))

    ''' <summary>
    ''' The ADDRESS_ prefixed arguments make up the constituent's own address block. Each is still
    ''' copied independently, so binding only the city updates fd.ADDRESS_CITY and leaves the other
    ''' address fields as fd had them.
    ''' </summary>
    Public Property ADDRESS_ADDRESSTYPECODEID() As InArgument(Of System.Nullable(Of System.Guid))

    Public Property ADDRESS_COUNTRYID() As InArgument(Of System.Nullable(Of System.Guid))

    Public Property ADDRESS_ADDRESSBLOCK() As InArgument(Of String)

    Public Property ADDRESS_CITY() As InArgument(Of String)

    Public Property ADDRESS_STATEID() As InArgument(Of System.Nullable(Of System.Guid))

    Public Property ADDRESS_POSTCODE() As InArgument(Of String)

    ''' <summary>
    ''' A Nullable(Of Boolean) has three states: True, False and Nothing. A bound expression that
    ''' yields Nothing clears the flag on fd rather than skipping it.
    ''' </summary>
    Public Property ADDRESS_DONOTMAIL() As InArgument(Of System.Nullable(Of Boolean))

    Public Property ADDRESS_COUNTYCODEID() As InArgument(Of System.Nullable(Of System.Guid))

    Public Property ADDRESS_OMITFROMVALIDATION() As InArgument(Of System.Nullable(Of Boolean))

    Public Property ADDRESS_CONGRESSIONALDISTRICTCODEID() As InArgument(Of System.Nullable(Of System.Guid))

    Public Property ADDRESS_STATEHOUSEDISTRICTCODEID() As InArgument(Of System.Nullable(Of System.Guid))

    Public Property ADDRESS_STATESENATEDISTRICTCODEID() As InArgument(Of System.Nullable(Of System.Guid))

    Public Property ADDRESS_LOCALPRECINCTCODEID() As InArgument(Of System.Nullable(Of System.Guid))

    Public Property ADDRESS_INFOSOURCECODEID() As InArgument(Of System.Nullable(Of System.Guid))

    Public Property ADDRESS_REGIONCODEID() As InArgument(Of System.Nullable(Of System.Guid))

    Public Property ADDRESS_LASTVALIDATIONATTEMPTDATE() As InArgument(Of System.Nullable(Of Date))

    Public Property ADDRESS_VALIDATIONMESSAGE() As InArgument(Of String)

    Public Property ADDRESS_CERTIFICATIONDATA() As InArgument(Of System.Nullable(Of Integer))

    ''' <summary>
    ''' The e-mail type and address are separate arguments, and nothing in this class requires both
    ''' to be bound together.
    ''' </summary>
    Public Property EMAILADDRESS_EMAILADDRESSTYPECODEID() As InArgument(Of System.Nullable(Of System.Guid))

    Public Property EMAILADDRESS_EMAILADDRESS() As InArgument(Of String)

    Public Property CUSTOMIDENTIFIER() As InArgument(Of String)

    ''' <summary>
    ''' SEQUENCE is copied like any other nullable integer. This class neither derives nor checks it
    ''' against other rows.
    ''' </summary>
    Public Property SEQUENCE() As InArgument(Of System.Nullable(Of Integer))

    Public Property ADDRESS_CART() As InArgument(Of String)

    Public Property ADDRESS_DPC() As InArgument(Of String)

    Public Property ADDRESS_LOT() As InArgument(Of String)

    ''' <summary>
    ''' MonthDay values for the address start and end are copied as given. No comparison between
    ''' ADDRESS_STARTDATE and ADDRESS_ENDDATE happens here.
    ''' </summary>
    Public Property ADDRESS_STARTDATE() As InArgument(Of MonthDay)

    Public Property ADDRESS_ENDDATE() As InArgument(Of MonthDay)

    ''' <summary>
    ''' The PRIMARYADDRESSEE_ and PRIMARYSALUTATION_ pairs each carry two independent Guid
    ''' references.
    ''' </summary>
    Public Property PRIMARYADDRESSEE_NAMEFORMATTYPECODEID() As InArgument(Of System.Nullable(Of System.Guid))

    Public Property PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID() As InArgument(Of System.Nullable(Of System.Guid))

    Public Property PRIMARYSALUTATION_NAMEFORMATTYPECODEID() As InArgument(Of System.Nullable(Of System.Guid))

    Public Property PRIMARYSALUTATION_NAMEFORMATFUNCTIONID() As InArgument(Of System.Nullable(Of System.Guid))

    ''' <summary>
    ''' ISDECEASED and DECEASEDDATE are separate arguments. This code does not enforce any relation
    ''' between them; for example, a date may be written while the flag is left unbound.
    ''' </summary>
    Public Property ISDECEASED() As InArgument(Of System.Nullable(Of Boolean))

    Public Property DECEASEDDATE() As InArgument(Of FuzzyDate)

    ''' <summary>
    ''' The EDUCATIONALHISTORY_ arguments are spread over two stretches of declarations, here and
    ''' again near the end of the class. Their order in the assignment method follows the
    ''' declaration order, not a grouping.
    ''' </summary>
    Public Property EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID() As InArgument(Of System.Nullable(Of System.Guid))

    Public Property EDUCATIONALHISTORY_ISPRIMARYRECORD() As InArgument(Of System.Nullable(Of Boolean))

    ''' <summary>
    ''' This non-nullable enum follows the same rule as GENDERCODE: when bound, it always overwrites
    ''' fd.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE.
    ''' </summary>
    Public Property EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE() As InArgument(Of ConstituentBatchRowEditForm5Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES)

    Public Property EDUCATIONALHISTORY_CLASSOF() As InArgument(Of System.Nullable(Of Integer))

    Public Property EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID() As InArgument(Of System.Nullable(Of System.Guid))

    Public Property EDUCATIONALHISTORY_STARTDATE() As InArgument(Of FuzzyDate)

    ''' <summary>
    ''' The SPOUSE_ arguments mirror the constituent's own name, gender, birth date and e-mail
    ''' fields under a prefix. Each maps only to the fd property with the identical name.
    ''' </summary>
    Public Property SPOUSEID() As InArgument(Of System.Nullable(Of System.Guid))

    Public Property SPOUSE_RELATIONSHIPTYPECODEID() As InArgument(Of System.Nullable(Of System.Guid))

    Public Property SPOUSE_RECIPROCALTYPECODEID() As InArgument(Of System.Nullable(Of System.Guid))

    Public Property SPOUSE_KEYNAME() As InArgument(Of String)

    Public Property SPOUSE_FIRSTNAME() As InArgument(Of String)

    Public Property SPOUSE_MIDDLENAME() As InArgument(Of String)

    Public Property SPOUSE_MAIDENNAME() As InArgument(Of String)

    Public Property SPOUSE_NICKNAME() As InArgument(Of String)

    Public Property SPOUSE_TITLECODEID() As InArgument(Of System.Nullable(Of System.Guid))

    Public Property SPOUSE_SUFFIXCODEID() As InArgument(Of System.Nullable(Of System.Guid))

    Public Property SPOUSE_GENDERCODE() As InArgument(Of ConstituentBatchRowEditForm5Data.SPOUSE_GENDERCODEVALUES)

    Public Property SPOUSE_BIRTHDATE() As InArgument(Of FuzzyDate)

    Public Property SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID() As InArgument(Of System.Nullable(Of System.Guid))

    Public Property SPOUSE_EMAILADDRESS_EMAILADDRESS() As InArgument(Of String)

    ''' <summary>
    ''' The three SPOUSE_COPY_ flags are plain nullable booleans here. Whatever copying they drive
    ''' happens outside this class, which only transfers the flag values onto fd.
    ''' </summary>
    Public Property SPOUSE_COPY_ADDRESS() As InArgument(Of System.Nullable(Of Boolean))

    Public Property SPOUSE_COPY_PHONENUMBER() As InArgument(Of System.Nullable(Of Boolean))

    Public Property SPOUSE_COPY_EMAILADDRESS() As InArgument(Of System.Nullable(Of Boolean))

    ''' <summary>
    ''' The PRIMARYBUSINESS_ arguments form their own block with nested PHONE_, EMAILADDRESS_ and
    ''' ADDRESS_ prefixes. None of them is read from or shared with the constituent's own ADDRESS_
    ''' arguments.
    ''' </summary>
    Public Property PRIMARYBUSINESSID() As InArgument(Of System.Nullable(Of System.Guid))

    Public Property PRIMARYBUSINESS_RELATIONSHIPTYPECODEID() As InArgument(Of System.Nullable(Of System.Guid))

    Public Property PRIMARYBUSINESS_RECIPROCALTYPECODEID() As InArgument(Of System.Nullable(Of System.Guid))

    Public Property PRIMARYBUSINESS_KEYNAME() As InArgument(Of String)

    Public Property PRIMARYBUSINESS_PHONE_PHONETYPECODEID() As InArgument(Of System.Nullable(Of System.Guid))

    Public Property PRIMARYBUSINESS_PHONE_NUMBER() As InArgument(Of String)

    Public Property PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID() As InArgument(Of System.Nullable(Of System.Guid))

    Public Property PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS() As InArgument(Of String)

    Public Property PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID() As InArgument(Of System.Nullable(Of System.Guid))

    Public Property PRIMARYBUSINESS_ADDRESS_COUNTRYID() As InArgument(Of System.Nullable(Of System.Guid))

    Public Property PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK() As InArgument(Of String)

    Public Property PRIMARYBUSINESS_ADDRESS_CITY() As InArgument(Of String)

    Public Property PRIMARYBUSINESS_ADDRESS_STATEID() As InArgument(Of System.Nullable(Of System.Guid))

    Public Property PRIMARYBUSINESS_ADDRESS_POSTCODE() As InArgument(Of String)

    Public Property PRIMARYBUSINESS_ADDRESS_CART() As InArgument(Of String)

    Public Property PRIMARYBUSINESS_ADDRESS_DPC() As InArgument(Of String)

    Public Property PRIMARYBUSINESS_ADDRESS_LOT() As InArgument(Of String)

    Public Property PRIMARYBUSINESS_ADDRESS_DONOTMAIL() As InArgument(Of System.Nullable(Of Boolean))

    Public Property PRIMARYBUSINESS_INDUSTRYCODEID() As InArgument(Of System.Nullable(Of System.Guid))

    Public Property PRIMARYBUSINESS_NUMEMPLOYEES() As InArgument(Of System.Nullable(Of Integer))

    Public Property PRIMARYBUSINESS_NUMSUBSIDIARIES() As InArgument(Of System.Nullable(Of Integer))

    Public Property PRIMARYBUSINESS_WEBADDRESS() As InArgument(Of String)

    Public Property PRIMARYBUSINESS_PARENTCORPID() As InArgument(Of System.Nullable(Of System.Guid))

    ''' <summary>
    ''' CONSTIT_SECURITY_ATTRIBUTEID and the GROUP arguments below are copied one-to-one like the
    ''' rest. No argument here is computed from another.
    ''' </summary>
    Public Property CONSTIT_SECURITY_ATTRIBUTEID() As InArgument(Of System.Nullable(Of System.Guid))

    Public Property GROUPTYPEID() As InArgument(Of System.Nullable(Of System.Guid))

    ''' <summary>
    ''' GROUPSTARTDATE is a Nullable(Of Date), not a FuzzyDate, so a bound expression must produce a
    ''' full date or Nothing.
    ''' </summary>
    Public Property GROUPSTARTDATE() As InArgument(Of System.Nullable(Of Date))

    Public Property GROUPDESCRIPTION() As InArgument(Of String)

    ''' <summary>
    ''' The two DONOTMAILREASONCODEID arguments are declared apart from their DONOTMAIL flags, and
    ''' this class copies each separately. Setting a reason without binding the flag leaves fd's
    ''' flag as it was.
    ''' </summary>
    Public Property ADDRESS_DONOTMAILREASONCODEID() As InArgument(Of System.Nullable(Of System.Guid))

    Public Property PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID() As InArgument(Of System.Nullable(Of System.Guid))

    Public Property EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID() As InArgument(Of System.Nullable(Of System.Guid))

    Public Property EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID() As InArgument(Of System.Nullable(Of System.Guid))

    Public Property EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID() As InArgument(Of System.Nullable(Of System.Guid))

    Public Property EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID() As InArgument(Of System.Nullable(Of System.Guid))

    Public Property EDUCATIONALHISTORY_PREFERREDCLASSYEAR() As InArgument(Of System.Nullable(Of Integer))

    Public Property EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID() As InArgument(Of System.Nullable(Of System.Guid))

    Public Property EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE() As InArgument(Of FuzzyDate)

    ''' <summary>
    ''' EDUCATIONALHISTORY_COMMENT is free text copied without trimming or truncation.
    ''' </summary>
    Public Property EDUCATIONALHISTORY_COMMENT() As InArgument(Of String)

    Public Property EDUCATIONALHISTORY_DATEGRADUATED() As InArgument(Of FuzzyDate)

    Public Property EDUCATIONALHISTORY_DATELEFT() As InArgument(Of FuzzyDate)

    Public Property EDUCATIONALHISTORY_LEVELCODEID() As InArgument(Of System.Nullable(Of System.Guid))

    ''' <summary>
    ''' This is the last argument. Its assignment is also the last statement in
    ''' AssignValuesToFormData, and the two lists must stay in step whenever fields are added or
    ''' removed.
    ''' </summary>
    Public Property EDUCATIONALHISTORY_REASONCODEID() As InArgument(Of System.Nullable(Of System.Guid))

    ''' <summary>
    ''' Overrides the base class hook and fills fd in place; nothing is returned. Each statement
    ''' tests one argument's Expression and only then calls Get, so unbound arguments are never
    ''' evaluated. Every statement writes a different fd property, so within this method no
    ''' statement reads a value another wrote, and the order carries no dependency. A failure while
    ''' evaluating a bound expression stops the method at that statement. Fields assigned before
    ''' that point keep their new values on fd.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As ConstituentBatchRowEditForm5Data)

      ' Testing Expression separates an argument the author never bound from one bound to an
      ' expression that yields Nothing or a default. For example, with KEYNAME bound to "Smith"
      ' and FIRSTNAME unbound, fd.KEYNAME becomes "Smith" and fd.FIRSTNAME keeps its previous
      ' value. If ISDECEASED is bound to an expression yielding Nothing, fd.ISDECEASED is
      ' overwritten with Nothing.
      If ISORGANIZATION.Expression IsNot Nothing Then fd.ISORGANIZATION = ISORGANIZATION.Get(context)
      If KEYNAME.Expression IsNot Nothing Then fd.KEYNAME = KEYNAME.Get(context)
      If FIRSTNAME.Expression IsNot Nothing Then fd.FIRSTNAME = FIRSTNAME.Get(context)
      If MIDDLENAME.Expression IsNot Nothing Then fd.MIDDLENAME = MIDDLENAME.Get(context)
      If MAIDENNAME.Expression IsNot Nothing Then fd.MAIDENNAME = MAIDENNAME.Get(context)
      If NICKNAME.Expression IsNot Nothing Then fd.NICKNAME = NICKNAME.Get(context)
      If TITLECODEID.Expression IsNot Nothing Then fd.TITLECODEID = TITLECODEID.Get(context)
      If SUFFIXCODEID.Expression IsNot Nothing Then fd.SUFFIXCODEID = SUFFIXCODEID.Get(context)
      ' BIRTHDATE is copied as a whole FuzzyDate value, with no parsing or normalising in this
      ' method.
      If BIRTHDATE.Expression IsNot Nothing Then fd.BIRTHDATE = BIRTHDATE.Get(context)
      ' Because GENDERCODE is a non-nullable enum, binding it always replaces fd.GENDERCODE, even
      ' with the enum's default value.
      If GENDERCODE.Expression IsNot Nothing Then fd.GENDERCODE = GENDERCODE.Get(context)
      If WEBADDRESS.Expression IsNot Nothing Then fd.WEBADDRESS = WEBADDRESS.Get(context)
      If INDUSTRYCODEID.Expression IsNot Nothing Then fd.INDUSTRYCODEID = INDUSTRYCODEID.Get(context)
      If PARENTCORPID.Expression IsNot Nothing Then fd.PARENTCORPID = PARENTCORPID.Get(context)
      If NUMEMPLOYEES.Expression IsNot Nothing Then fd.NUMEMPLOYEES = NUMEMPLOYEES.Get(context)
      If NUMSUBSIDIARIES.Expression IsNot Nothing Then fd.NUMSUBSIDIARIES = NUMSUBSIDIARIES.Get(context)
      ' The address statements run one per field, so a partial address write is possible. Binding
      ' only ADDRESS_POSTCODE changes that one property and leaves country, city and state on fd
      ' untouched, even if they no longer agree.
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
      ' ADDRESS_LASTVALIDATIONATTEMPTDATE is a Nullable(Of Date) written as given. This method
      ' does not stamp the current time when the argument is unbound.
      If ADDRESS_LASTVALIDATIONATTEMPTDATE.Expression IsNot Nothing Then fd.ADDRESS_LASTVALIDATIONATTEMPTDATE = ADDRESS_LASTVALIDATIONATTEMPTDATE.Get(context)
      If ADDRESS_VALIDATIONMESSAGE.Expression IsNot Nothing Then fd.ADDRESS_VALIDATIONMESSAGE = ADDRESS_VALIDATIONMESSAGE.Get(context)
      If ADDRESS_CERTIFICATIONDATA.Expression IsNot Nothing Then fd.ADDRESS_CERTIFICATIONDATA = ADDRESS_CERTIFICATIONDATA.Get(context)
      If EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression IsNot Nothing Then fd.EMAILADDRESS_EMAILADDRESSTYPECODEID = EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
      If EMAILADDRESS_EMAILADDRESS.Expression IsNot Nothing Then fd.EMAILADDRESS_EMAILADDRESS = EMAILADDRESS_EMAILADDRESS.Get(context)
      If CUSTOMIDENTIFIER.Expression IsNot Nothing Then fd.CUSTOMIDENTIFIER = CUSTOMIDENTIFIER.Get(context)
      ' SEQUENCE is written only when bound; an unbound SEQUENCE keeps fd's existing value rather
      ' than being reset.
      If SEQUENCE.Expression IsNot Nothing Then fd.SEQUENCE = SEQUENCE.Get(context)
      If ADDRESS_CART.Expression IsNot Nothing Then fd.ADDRESS_CART = ADDRESS_CART.Get(context)
      If ADDRESS_DPC.Expression IsNot Nothing Then fd.ADDRESS_DPC = ADDRESS_DPC.Get(context)
      If ADDRESS_LOT.Expression IsNot Nothing Then fd.ADDRESS_LOT = ADDRESS_LOT.Get(context)
      ' The MonthDay start and end are assigned independently. Binding only one of them can leave
      ' fd with an end earlier than its start, and this method does not detect that.
      If ADDRESS_STARTDATE.Expression IsNot Nothing Then fd.ADDRESS_STARTDATE = ADDRESS_STARTDATE.Get(context)
      If ADDRESS_ENDDATE.Expression IsNot Nothing Then fd.ADDRESS_ENDDATE = ADDRESS_ENDDATE.Get(context)
      If PRIMARYADDRESSEE_NAMEFORMATTYPECODEID.Expression IsNot Nothing Then fd.PRIMARYADDRESSEE_NAMEFORMATTYPECODEID = PRIMARYADDRESSEE_NAMEFORMATTYPECODEID.Get(context)
      If PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID.Expression IsNot Nothing Then fd.PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID = PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID.Get(context)
      If PRIMARYSALUTATION_NAMEFORMATTYPECODEID.Expression IsNot Nothing Then fd.PRIMARYSALUTATION_NAMEFORMATTYPECODEID = PRIMARYSALUTATION_NAMEFORMATTYPECODEID.Get(context)
      If PRIMARYSALUTATION_NAMEFORMATFUNCTIONID.Expression IsNot Nothing Then fd.PRIMARYSALUTATION_NAMEFORMATFUNCTIONID = PRIMARYSALUTATION_NAMEFORMATFUNCTIONID.Get(context)
      ' ISDECEASED and DECEASEDDATE follow the same per-field rule, so either can change without
      ' the other.
      If ISDECEASED.Expression IsNot Nothing Then fd.ISDECEASED = ISDECEASED.Get(context)
      If DECEASEDDATE.Expression IsNot Nothing Then fd.DECEASEDDATE = DECEASEDDATE.Get(context)
      ' The first stretch of educational-history fields is copied here. The rest follow after the
      ' group fields, in the same order as their declarations.
      If EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID = EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID.Get(context)
      If EDUCATIONALHISTORY_ISPRIMARYRECORD.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_ISPRIMARYRECORD = EDUCATIONALHISTORY_ISPRIMARYRECORD.Get(context)
      If EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE = EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE.Get(context)
      If EDUCATIONALHISTORY_CLASSOF.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_CLASSOF = EDUCATIONALHISTORY_CLASSOF.Get(context)
      If EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID = EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID.Get(context)
      If EDUCATIONALHISTORY_STARTDATE.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_STARTDATE = EDUCATIONALHISTORY_STARTDATE.Get(context)
      ' SPOUSEID and the SPOUSE_ name fields are copied side by side. This method does not choose
      ' between an existing spouse reference and new spouse name values; both reach fd as bound.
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
      ' The three copy flags are written only when bound. An unbound flag keeps fd's current
      ' value, not False.
      If SPOUSE_COPY_ADDRESS.Expression IsNot Nothing Then fd.SPOUSE_COPY_ADDRESS = SPOUSE_COPY_ADDRESS.Get(context)
      If SPOUSE_COPY_PHONENUMBER.Expression IsNot Nothing Then fd.SPOUSE_COPY_PHONENUMBER = SPOUSE_COPY_PHONENUMBER.Get(context)
      If SPOUSE_COPY_EMAILADDRESS.Expression IsNot Nothing Then fd.SPOUSE_COPY_EMAILADDRESS = SPOUSE_COPY_EMAILADDRESS.Get(context)
      ' The primary business statements mirror the spouse pattern: a reference Guid plus
      ' descriptive fields, each written independently.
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
      ' The business address fields are copied separately from the constituent's ADDRESS_ fields.
      ' Binding one block never changes the other.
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
      ' CONSTIT_SECURITY_ATTRIBUTEID is written like any other nullable Guid. Nothing here checks
      ' the value beyond what its type allows.
      If CONSTIT_SECURITY_ATTRIBUTEID.Expression IsNot Nothing Then fd.CONSTIT_SECURITY_ATTRIBUTEID = CONSTIT_SECURITY_ATTRIBUTEID.Get(context)
      ' The three GROUP fields are copied independently, so a description can be set without a
      ' type or start date.
      If GROUPTYPEID.Expression IsNot Nothing Then fd.GROUPTYPEID = GROUPTYPEID.Get(context)
      If GROUPSTARTDATE.Expression IsNot Nothing Then fd.GROUPSTARTDATE = GROUPSTARTDATE.Get(context)
      If GROUPDESCRIPTION.Expression IsNot Nothing Then fd.GROUPDESCRIPTION = GROUPDESCRIPTION.Get(context)
      ' Each do-not-mail reason is written separately from its DONOTMAIL flag.
      If ADDRESS_DONOTMAILREASONCODEID.Expression IsNot Nothing Then fd.ADDRESS_DONOTMAILREASONCODEID = ADDRESS_DONOTMAILREASONCODEID.Get(context)
      If PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID = PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID.Get(context)
      ' The remaining educational-history fields come in declaration order. Each one still depends
      ' only on its own argument being bound.
      If EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID = EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID.Get(context)
      If EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID = EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID.Get(context)
      If EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID = EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID.Get(context)
      If EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID = EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID.Get(context)
      ' EDUCATIONALHISTORY_PREFERREDCLASSYEAR is copied without comparison to
      ' EDUCATIONALHISTORY_CLASSOF. The two can hold different years on fd.
      If EDUCATIONALHISTORY_PREFERREDCLASSYEAR.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_PREFERREDCLASSYEAR = EDUCATIONALHISTORY_PREFERREDCLASSYEAR.Get(context)
      If EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID = EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID.Get(context)
      If EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE = EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE.Get(context)
      If EDUCATIONALHISTORY_COMMENT.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_COMMENT = EDUCATIONALHISTORY_COMMENT.Get(context)
      ' The graduation and leaving dates are independent FuzzyDate writes, with no ordering check
      ' between them or against EDUCATIONALHISTORY_STARTDATE.
      If EDUCATIONALHISTORY_DATEGRADUATED.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_DATEGRADUATED = EDUCATIONALHISTORY_DATEGRADUATED.Get(context)
      If EDUCATIONALHISTORY_DATELEFT.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_DATELEFT = EDUCATIONALHISTORY_DATELEFT.Get(context)
      If EDUCATIONALHISTORY_LEVELCODEID.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_LEVELCODEID = EDUCATIONALHISTORY_LEVELCODEID.Get(context)
      ' This is the final assignment. After it, fd holds its previous values overlaid with every
      ' bound argument's result, and the method ends without further processing.
      If EDUCATIONALHISTORY_REASONCODEID.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_REASONCODEID = EDUCATIONALHISTORY_REASONCODEID.Get(context)

    End Sub

  End Class

End Namespace

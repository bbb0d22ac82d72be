' Copies values supplied by a running workflow into a ConstituentBatchRowCommitAddForm2Data
' object, with one input argument per form field. Each public property is an input argument named
' after the data member it feeds. The inherited base class calls AssignValuesToFormData with the
' execution context and the form data object. That method evaluates each bound argument in the
' context and writes the result into the member of the same name. Unbound arguments are skipped,
' so those members keep whatever they held before the call.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent

Namespace AddForms.Constituent
	''' <summary>
	''' The toolbox attribute receives a type, the name of a png resource and the label shown for
	''' this activity, so the label and icon come from here rather than from the class name. The
	''' code-generation attribute is descriptive metadata only and does not change how the activity
	''' runs.
	''' </summary>
	<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(
		GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), 
		"Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", 
		"ConstituentBatchRowCommitAddForm2 (Assign Values)")> _
 Public NotInheritable Class ConstituentBatchRowCommitAddForm2AssignValues
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.FormDataAssignValues(Of ConstituentBatchRowCommitAddForm2Data)


    ''' <summary>
    ''' Every property is an auto-implemented InArgument with no initializer, and a workflow author
    ''' binds each one to an expression in the designer or in markup. AssignValuesToFormData refers
    ''' to each property and to the data member of the same name. Renaming either side without the
    ''' other therefore breaks the build instead of silently dropping a field.
    ''' </summary>
    Public Property BATCHNUMBER() As InArgument(Of String)
    ''' <summary>
    ''' This argument is typed with the form data's nested enum, not a Nullable. Binding it
    ''' therefore always supplies one enum member; the only way to leave the member alone is to
    ''' leave the argument unbound.
    ''' </summary>
    Public Property ISORGANIZATION() As InArgument(Of ConstituentBatchRowCommitAddForm2Data.ISORGANIZATIONVALUES)
    ''' <summary>
    ''' The name arguments are plain strings. A bound expression that yields Nothing or an empty
    ''' string is written through unchanged, because this class does no trimming, length check or
    ''' required-field check.
    ''' </summary>
    Public Property KEYNAME() As InArgument(Of String)
    Public Property FIRSTNAME() As InArgument(Of String)
    Public Property MIDDLENAME() As InArgument(Of String)
    Public Property MAIDENNAME() As InArgument(Of String)
    Public Property NICKNAME() As InArgument(Of String)
    ''' <summary>
    ''' Code ids are Nullable(Of Guid). Binding one to an expression that yields Nothing clears the
    ''' member, while leaving it unbound preserves the member's earlier value; these are two
    ''' different outcomes.
    ''' </summary>
    Public Property TITLECODEID() As InArgument(Of System.Nullable(Of Guid))
    Public Property SUFFIXCODEID() As InArgument(Of System.Nullable(Of Guid))
    ''' <summary>
    ''' FuzzyDate values are taken as the bound expression yields them and assigned directly. This
    ''' class neither builds, converts nor validates them.
    ''' </summary>
    Public Property BIRTHDATE() As InArgument(Of FuzzyDate)
    ''' <summary>
    ''' Like ISORGANIZATION, this is a nested enum type rather than a Nullable, so a bound argument
    ''' always writes a definite member.
    ''' </summary>
    Public Property GENDERCODE() As InArgument(Of ConstituentBatchRowCommitAddForm2Data.GENDERCODEVALUES)
    ''' <summary>
    ''' The next five arguments carry organization details. Nothing here ties them to
    ''' ISORGANIZATION, so each is copied whenever it is bound, whatever that flag holds.
    ''' </summary>
    Public Property WEBADDRESS() As InArgument(Of String)
    Public Property INDUSTRYCODEID() As InArgument(Of System.Nullable(Of Guid))
    Public Property PARENTCORPID() As InArgument(Of System.Nullable(Of Guid))
    ''' <summary>
    ''' Counts are Nullable(Of Int32) and are not range-checked here. A bound expression yielding -1
    ''' reaches the form data as -1, and a bound 0 is written as 0 rather than treated as missing.
    ''' </summary>
    Public Property NUMEMPLOYEES() As InArgument(Of System.Nullable(Of Int32))
    Public Property NUMSUBSIDIARIES() As InArgument(Of System.Nullable(Of Int32))
    ''' <summary>
    ''' ADDRESS_ arguments feed the flat ADDRESS_ members of the form data one by one rather than as
    ''' a single address object. A partly bound address is therefore possible: for example, city
    ''' written and post code left as it was.
    ''' </summary>
    Public Property ADDRESS_ADDRESSTYPECODEID() As InArgument(Of System.Nullable(Of Guid))
    Public Property ADDRESS_COUNTRYID() As InArgument(Of System.Nullable(Of Guid))
    Public Property ADDRESS_ADDRESSBLOCK() As InArgument(Of String)
    Public Property ADDRESS_CITY() As InArgument(Of String)
    Public Property ADDRESS_STATEID() As InArgument(Of System.Nullable(Of Guid))
    Public Property ADDRESS_POSTCODE() As InArgument(Of String)
    Public Property ADDRESS_DONOTMAIL() As InArgument(Of System.Nullable(Of Boolean))
    Public Property ADDRESS_COUNTYCODEID() As InArgument(Of System.Nullable(Of Guid))
    Public Property ADDRESS_OMITFROMVALIDATION() As InArgument(Of System.Nullable(Of Boolean))
    Public Property ADDRESS_CONGRESSIONALDISTRICTCODEID() As InArgument(Of System.Nullable(Of Guid))
    Public Property ADDRESS_STATEHOUSEDISTRICTCODEID() As InArgument(Of System.Nullable(Of Guid))
    Public Property ADDRESS_STATESENATEDISTRICTCODEID() As InArgument(Of System.Nullable(Of Guid))
    Public Property ADDRESS_LOCALPRECINCTCODEID() As InArgument(Of System.Nullable(Of Guid))
    Public Property ADDRESS_INFOSOURCECODEID() As InArgument(Of System.Nullable(Of Guid))
    Public Property ADDRESS_REGIONCODEID() As InArgument(Of System.Nullable(Of Guid))
    ''' <summary>
    ''' Nullable(Of DateTime) is copied exactly as yielded. This class does no time zone or
    ''' date-only adjustment.
    ''' </summary>
    Public Property ADDRESS_LASTVALIDATIONATTEMPTDATE() As InArgument(Of System.Nullable(Of DateTime))
    Public Property ADDRESS_VALIDATIONMESSAGE() As InArgument(Of String)
    Public Property ADDRESS_CERTIFICATIONDATA() As InArgument(Of System.Nullable(Of Int32))
    ''' <summary>
    ''' The e-mail type code and the address text are independent arguments. Binding one without the
    ''' other leaves the other member untouched.
    ''' </summary>
    Public Property EMAILADDRESS_EMAILADDRESSTYPECODEID() As InArgument(Of System.Nullable(Of Guid))
    Public Property EMAILADDRESS_EMAILADDRESS() As InArgument(Of String)
    Public Property CUSTOMIDENTIFIER() As InArgument(Of String)
    ''' <summary>
    ''' This flag is copied like any other field. The class attaches no meaning to it and never
    ''' branches on its value.
    ''' </summary>
    Public Property VALIDATEONLY() As InArgument(Of System.Nullable(Of Boolean))
    ''' <summary>
    ''' These three address strings are declared apart from the earlier ADDRESS_ run. Declaration
    ''' order only sets the order of the If blocks, and since each block writes a different member,
    ''' that order changes no result.
    ''' </summary>
    Public Property ADDRESS_CART() As InArgument(Of String)
    Public Property ADDRESS_DPC() As InArgument(Of String)
    Public Property ADDRESS_LOT() As InArgument(Of String)
    ''' <summary>
    ''' The start and end MonthDay arguments are copied independently. No check that the start comes
    ''' before the end is made here.
    ''' </summary>
    Public Property ADDRESS_STARTDATE() As InArgument(Of MonthDay)
    Public Property ADDRESS_ENDDATE() As InArgument(Of MonthDay)
    ''' <summary>
    ''' Addressee and salutation each take a format type code id and a format function id as
    ''' separate Nullable(Of Guid) arguments. Any combination of the four can be bound.
    ''' </summary>
    Public Property PRIMARYADDRESSEE_NAMEFORMATTYPECODEID() As InArgument(Of System.Nullable(Of Guid))
    Public Property PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID() As InArgument(Of System.Nullable(Of Guid))
    Public Property PRIMARYSALUTATION_NAMEFORMATTYPECODEID() As InArgument(Of System.Nullable(Of Guid))
    Public Property PRIMARYSALUTATION_NAMEFORMATFUNCTIONID() As InArgument(Of System.Nullable(Of Guid))
    ''' <summary>
    ''' ISDECEASED and DECEASEDDATE are separate arguments. A date can be written without the flag
    ''' and the flag without a date, because consistency between them is not enforced in this class.
    ''' </summary>
    Public Property ISDECEASED() As InArgument(Of System.Nullable(Of Boolean))
    Public Property DECEASEDDATE() As InArgument(Of FuzzyDate)
    ''' <summary>
    ''' EDUCATIONALHISTORY_ arguments begin here and resume after the group arguments further down.
    ''' Both runs are copied the same way, and the split has no effect because no block reads any
    ''' other member.
    ''' </summary>
    Public Property EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID() As InArgument(Of System.Nullable(Of Guid))
    Public Property EDUCATIONALHISTORY_ISPRIMARYRECORD() As InArgument(Of System.Nullable(Of Boolean))
    ''' <summary>
    ''' This is another nested enum type, so a bound value is always a member of that enum and can
    ''' never be Nothing.
    ''' </summary>
    Public Property EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE() As InArgument(Of ConstituentBatchRowCommitAddForm2Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES)
    Public Property EDUCATIONALHISTORY_CLASSOF() As InArgument(Of System.Nullable(Of Int32))
    Public Property EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID() As InArgument(Of System.Nullable(Of Guid))
    Public Property EDUCATIONALHISTORY_STARTDATE() As InArgument(Of FuzzyDate)
    ''' <summary>
    ''' SPOUSEID and the SPOUSE_ name fields are separate arguments. This class does not require one
    ''' or forbid the other, so a single run can write both an id and name details.
    ''' </summary>
    Public Property SPOUSEID() As InArgument(Of System.Nullable(Of Guid))
    Public Property SPOUSE_RELATIONSHIPTYPECODEID() As InArgument(Of System.Nullable(Of Guid))
    Public Property SPOUSE_RECIPROCALTYPECODEID() As InArgument(Of System.Nullable(Of Guid))
    Public Property SPOUSE_KEYNAME() As InArgument(Of String)
    Public Property SPOUSE_FIRSTNAME() As InArgument(Of String)
    Public Property SPOUSE_MIDDLENAME() As InArgument(Of String)
    Public Property SPOUSE_MAIDENNAME() As InArgument(Of String)
    Public Property SPOUSE_NICKNAME() As InArgument(Of String)
    Public Property SPOUSE_TITLECODEID() As InArgument(Of System.Nullable(Of Guid))
    Public Property SPOUSE_SUFFIXCODEID() As InArgument(Of System.Nullable(Of Guid))
    Public Property SPOUSE_GENDERCODE() As InArgument(Of ConstituentBatchRowCommitAddForm2Data.SPOUSE_GENDERCODEVALUES)
    Public Property SPOUSE_BIRTHDATE() As InArgument(Of FuzzyDate)
    Public Property SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID() As InArgument(Of System.Nullable(Of Guid))
    Public Property SPOUSE_EMAILADDRESS_EMAILADDRESS() As InArgument(Of String)
    ''' <summary>
    ''' Each copy flag has three outcomes: left unbound, the member is unchanged; bound to an
    ''' expression yielding Nothing, it becomes Nothing; bound to True or False, it takes that
    ''' value.
    ''' </summary>
    Public Property SPOUSE_COPY_ADDRESS() As InArgument(Of System.Nullable(Of Boolean))
    Public Property SPOUSE_COPY_PHONENUMBER() As InArgument(Of System.Nullable(Of Boolean))
    Public Property SPOUSE_COPY_EMAILADDRESS() As InArgument(Of System.Nullable(Of Boolean))
    ''' <summary>
    ''' PRIMARYBUSINESSID and the PRIMARYBUSINESS_ detail arguments follow the spouse pattern. An id
    ''' and descriptive fields are declared side by side and copied independently of each other.
    ''' </summary>
    Public Property PRIMARYBUSINESSID() As InArgument(Of System.Nullable(Of Guid))
    Public Property PRIMARYBUSINESS_RELATIONSHIPTYPECODEID() As InArgument(Of System.Nullable(Of Guid))
    Public Property PRIMARYBUSINESS_RECIPROCALTYPECODEID() As InArgument(Of System.Nullable(Of Guid))
    Public Property PRIMARYBUSINESS_KEYNAME() As InArgument(Of String)
    ''' <summary>
    ''' The business phone and e-mail each pair a type code id with the text value. As with the
    ''' constituent's own e-mail, binding only half of a pair changes only that half.
    ''' </summary>
    Public Property PRIMARYBUSINESS_PHONE_PHONETYPECODEID() As InArgument(Of System.Nullable(Of Guid))
    Public Property PRIMARYBUSINESS_PHONE_NUMBER() As InArgument(Of String)
    Public Property PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID() As InArgument(Of System.Nullable(Of Guid))
    Public Property PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS() As InArgument(Of String)
    ''' <summary>
    ''' These business address arguments mirror the constituent's ADDRESS_ arguments but write to
    ''' separate PRIMARYBUSINESS_ADDRESS_ members. Binding one set never affects the other.
    ''' </summary>
    Public Property PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID() As InArgument(Of System.Nullable(Of Guid))
    Public Property PRIMARYBUSINESS_ADDRESS_COUNTRYID() As InArgument(Of System.Nullable(Of Guid))
    Public Property PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK() As InArgument(Of String)
    Public Property PRIMARYBUSINESS_ADDRESS_CITY() As InArgument(Of String)
    Public Property PRIMARYBUSINESS_ADDRESS_STATEID() As InArgument(Of System.Nullable(Of Guid))
    Public Property PRIMARYBUSINESS_ADDRESS_POSTCODE() As InArgument(Of String)
    Public Property PRIMARYBUSINESS_ADDRESS_CART() As InArgument(Of String)
    Public Property PRIMARYBUSINESS_ADDRESS_DPC() As InArgument(Of String)
    Public Property PRIMARYBUSINESS_ADDRESS_LOT() As InArgument(Of String)
    Public Property PRIMARYBUSINESS_ADDRESS_DONOTMAIL() As InArgument(Of System.Nullable(Of Boolean))
    Public Property PRIMARYBUSINESS_INDUSTRYCODEID() As InArgument(Of System.Nullable(Of Guid))
    Public Property PRIMARYBUSINESS_NUMEMPLOYEES() As InArgument(Of System.Nullable(Of Int32))
    Public Property PRIMARYBUSINESS_NUMSUBSIDIARIES() As InArgument(Of System.Nullable(Of Int32))
    Public Property PRIMARYBUSINESS_WEBADDRESS() As InArgument(Of String)
    Public Property PRIMARYBUSINESS_PARENTCORPID() As InArgument(Of System.Nullable(Of Guid))
    ''' <summary>
    ''' Security attribute, group and later site arguments are copied with no lookup. Each Guid
    ''' reaches the form data exactly as the bound expression yields it.
    ''' </summary>
    Public Property CONSTIT_SECURITY_ATTRIBUTEID() As InArgument(Of System.Nullable(Of Guid))
    Public Property GROUPTYPEID() As InArgument(Of System.Nullable(Of Guid))
    ''' <summary>
    ''' The group start date is a Nullable(Of DateTime), unlike the FuzzyDate and MonthDay types
    ''' used elsewhere. Each argument's type must match the data member it is assigned to.
    ''' </summary>
    Public Property GROUPSTARTDATE() As InArgument(Of System.Nullable(Of DateTime))
    Public Property GROUPDESCRIPTION() As InArgument(Of String)
    ''' <summary>
    ''' This is the second run of EDUCATIONALHISTORY_ arguments. It follows the same bound-or-skip
    ''' rule as the first.
    ''' </summary>
    Public Property EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID() As InArgument(Of System.Nullable(Of Guid))
    Public Property EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID() As InArgument(Of System.Nullable(Of Guid))
    Public Property EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID() As InArgument(Of System.Nullable(Of Guid))
    Public Property EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID() As InArgument(Of System.Nullable(Of Guid))
    ''' <summary>
    ''' The preferred class year is a separate integer from EDUCATIONALHISTORY_CLASSOF, and this
    ''' class does not keep the two in step.
    ''' </summary>
    Public Property EDUCATIONALHISTORY_PREFERREDCLASSYEAR() As InArgument(Of System.Nullable(Of Int32))
    Public Property EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID() As InArgument(Of System.Nullable(Of Guid))
    Public Property EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE() As InArgument(Of FuzzyDate)
    Public Property EDUCATIONALHISTORY_COMMENT() As InArgument(Of String)
    Public Property EDUCATIONALHISTORY_DATEGRADUATED() As InArgument(Of FuzzyDate)
    Public Property EDUCATIONALHISTORY_DATELEFT() As InArgument(Of FuzzyDate)
    Public Property EDUCATIONALHISTORY_LEVELCODEID() As InArgument(Of System.Nullable(Of Guid))
    Public Property EDUCATIONALHISTORY_REASONCODEID() As InArgument(Of System.Nullable(Of Guid))
    ''' <summary>
    ''' Do-not-mail reason codes are separate from the ADDRESS_DONOTMAIL and
    ''' PRIMARYBUSINESS_ADDRESS_DONOTMAIL flags. Binding a reason without the matching flag leaves
    ''' the flag member unchanged.
    ''' </summary>
    Public Property ADDRESS_DONOTMAILREASONCODEID() As InArgument(Of System.Nullable(Of Guid))
    Public Property PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID() As InArgument(Of System.Nullable(Of Guid))
    ''' <summary>
    ''' There are two distinct primary-organization flags, one under PRIMARYBUSINESS_ and one
    ''' unprefixed, and each writes its own member.
    ''' </summary>
    Public Property PRIMARYBUSINESS_ISPRIMARYORGANIZATION() As InArgument(Of System.Nullable(Of Boolean))
    Public Property ISPRIMARYORGANIZATION() As InArgument(Of System.Nullable(Of Boolean))
    Public Property CONSTITUENT_SITEID() As InArgument(Of System.Nullable(Of Guid))
    ''' <summary>
    ''' This is a Nullable(Of DateTime), not the MonthDay type used by ADDRESS_STARTDATE. The two
    ''' are unrelated members, and neither is derived from the other here.
    ''' </summary>
    Public Property ADDRESS_HISTORICALSTARTDATE() As InArgument(Of System.Nullable(Of DateTime))
    ''' <summary>
    ''' This copy flag has the same three outcomes as the spouse copy flags: unbound keeps the
    ''' member, Nothing clears it, and True or False is written as given.
    ''' </summary>
    Public Property PRIMARYMEMBER_COPYCONTACTINFO() As InArgument(Of System.Nullable(Of Boolean))
    ''' <summary>
    ''' The job title, job category and career level arguments close the list. Each new argument
    ''' needs a matching block at the end of AssignValuesToFormData.
    ''' </summary>
    Public Property PRIMARYBUSINESS_JOBTITLE() As InArgument(Of String)
    Public Property PRIMARYBUSINESS_JOBCATEGORYCODEID() As InArgument(Of System.Nullable(Of Guid))
    Public Property PRIMARYBUSINESS_CAREERLEVELCODEID() As InArgument(Of System.Nullable(Of Guid))

    ''' <summary>
    ''' The base class calls this with the running activity's context and the form data to fill. The
    ''' override only writes into fd; it never reads it or replaces it, and it returns nothing, so
    ''' the caller sees the result through the same fd instance. For example, if only KEYNAME is
    ''' bound, exactly one member of fd changes and every other member keeps its incoming value.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As ConstituentBatchRowCommitAddForm2Data)
        ' An Expression of Nothing means no expression was bound to this argument. Skipping it is
        ' what leaves the matching fd member as it was. Without this check, unbound arguments
        ' would no longer be distinguishable from bound ones.
        If (Not Me.BATCHNUMBER.Expression Is Nothing) Then
            ' Get evaluates the argument for this execution through the context passed in.
            ' Activity instances are shared by every run of the workflow definition, so the value
            ' must be read here from the context and not kept on the instance.
            fd.BATCHNUMBER = Me.BATCHNUMBER.Get(context)
        End If
        ' When bound, the enum argument writes a definite member, never Nothing.
        If (Not Me.ISORGANIZATION.Expression Is Nothing) Then
            fd.ISORGANIZATION = Me.ISORGANIZATION.Get(context)
        End If
        If (Not Me.KEYNAME.Expression Is Nothing) Then
            fd.KEYNAME = Me.KEYNAME.Get(context)
        End If
        If (Not Me.FIRSTNAME.Expression Is Nothing) Then
            fd.FIRSTNAME = Me.FIRSTNAME.Get(context)
        End If
        If (Not Me.MIDDLENAME.Expression Is Nothing) Then
            fd.MIDDLENAME = Me.MIDDLENAME.Get(context)
        End If
        If (Not Me.MAIDENNAME.Expression Is Nothing) Then
            fd.MAIDENNAME = Me.MAIDENNAME.Get(context)
        End If
        If (Not Me.NICKNAME.Expression Is Nothing) Then
            fd.NICKNAME = Me.NICKNAME.Get(context)
        End If
        ' For example, if fd already holds a title Guid and TITLECODEID is bound to an expression
        ' yielding Nothing, fd ends with Nothing. If TITLECODEID is unbound, fd keeps that Guid.
        If (Not Me.TITLECODEID.Expression Is Nothing) Then
            fd.TITLECODEID = Me.TITLECODEID.Get(context)
        End If
        If (Not Me.SUFFIXCODEID.Expression Is Nothing) Then
            fd.SUFFIXCODEID = Me.SUFFIXCODEID.Get(context)
        End If
        ' The FuzzyDate from Get is assigned directly, with no conversion or validation.
        If (Not Me.BIRTHDATE.Expression Is Nothing) Then
            fd.BIRTHDATE = Me.BIRTHDATE.Get(context)
        End If
        If (Not Me.GENDERCODE.Expression Is Nothing) Then
            fd.GENDERCODE = Me.GENDERCODE.Get(context)
        End If
        If (Not Me.WEBADDRESS.Expression Is Nothing) Then
            fd.WEBADDRESS = Me.WEBADDRESS.Get(context)
        End If
        ' The organization fields are written even when ISORGANIZATION was not bound or holds
        ' another member. No block in this method depends on another.
        If (Not Me.INDUSTRYCODEID.Expression Is Nothing) Then
            fd.INDUSTRYCODEID = Me.INDUSTRYCODEID.Get(context)
        End If
        If (Not Me.PARENTCORPID.Expression Is Nothing) Then
            fd.PARENTCORPID = Me.PARENTCORPID.Get(context)
        End If
        ' A bound count of 25 writes 25 and a bound 0 writes 0. Only an expression yielding
        ' Nothing leaves fd with no count.
        If (Not Me.NUMEMPLOYEES.Expression Is Nothing) Then
            fd.NUMEMPLOYEES = Me.NUMEMPLOYEES.Get(context)
        End If
        If (Not Me.NUMSUBSIDIARIES.Expression Is Nothing) Then
            fd.NUMSUBSIDIARIES = Me.NUMSUBSIDIARIES.Get(context)
        End If
        ' Each address part is written on its own. Binding only the city changes only
        ' ADDRESS_CITY, and the rest of the address in fd stays as it arrived.
        If (Not Me.ADDRESS_ADDRESSTYPECODEID.Expression Is Nothing) Then
            fd.ADDRESS_ADDRESSTYPECODEID = Me.ADDRESS_ADDRESSTYPECODEID.Get(context)
        End If
        If (Not Me.ADDRESS_COUNTRYID.Expression Is Nothing) Then
            fd.ADDRESS_COUNTRYID = Me.ADDRESS_COUNTRYID.Get(context)
        End If
        If (Not Me.ADDRESS_ADDRESSBLOCK.Expression Is Nothing) Then
            fd.ADDRESS_ADDRESSBLOCK = Me.ADDRESS_ADDRESSBLOCK.Get(context)
        End If
        If (Not Me.ADDRESS_CITY.Expression Is Nothing) Then
            fd.ADDRESS_CITY = Me.ADDRESS_CITY.Get(context)
        End If
        If (Not Me.ADDRESS_STATEID.Expression Is Nothing) Then
            fd.ADDRESS_STATEID = Me.ADDRESS_STATEID.Get(context)
        End If
        If (Not Me.ADDRESS_POSTCODE.Expression Is Nothing) Then
            fd.ADDRESS_POSTCODE = Me.ADDRESS_POSTCODE.Get(context)
        End If
        ' The do-not-mail flag is written here, and its reason code is written much further down
        ' in a separate block. Neither block looks at the other's value.
        If (Not Me.ADDRESS_DONOTMAIL.Expression Is Nothing) Then
            fd.ADDRESS_DONOTMAIL = Me.ADDRESS_DONOTMAIL.Get(context)
        End If
        If (Not Me.ADDRESS_COUNTYCODEID.Expression Is Nothing) Then
            fd.ADDRESS_COUNTYCODEID = Me.ADDRESS_COUNTYCODEID.Get(context)
        End If
        If (Not Me.ADDRESS_OMITFROMVALIDATION.Expression Is Nothing) Then
            fd.ADDRESS_OMITFROMVALIDATION = Me.ADDRESS_OMITFROMVALIDATION.Get(context)
        End If
        If (Not Me.ADDRESS_CONGRESSIONALDISTRICTCODEID.Expression Is Nothing) Then
            fd.ADDRESS_CONGRESSIONALDISTRICTCODEID = Me.ADDRESS_CONGRESSIONALDISTRICTCODEID.Get(context)
        End If
        If (Not Me.ADDRESS_STATEHOUSEDISTRICTCODEID.Expression Is Nothing) Then
            fd.ADDRESS_STATEHOUSEDISTRICTCODEID = Me.ADDRESS_STATEHOUSEDISTRICTCODEID.Get(context)
        End If
        If (Not Me.ADDRESS_STATESENATEDISTRICTCODEID.Expression Is Nothing) Then
            fd.ADDRESS_STATESENATEDISTRICTCODEID = Me.ADDRESS_STATESENATEDISTRICTCODEID.Get(context)
        End If
        If (Not Me.ADDRESS_LOCALPRECINCTCODEID.Expression Is Nothing) Then
            fd.ADDRESS_LOCALPRECINCTCODEID = Me.ADDRESS_LOCALPRECINCTCODEID.Get(context)
        End If
        If (Not Me.ADDRESS_INFOSOURCECODEID.Expression Is Nothing) Then
            fd.ADDRESS_INFOSOURCECODEID = Me.ADDRESS_INFOSOURCECODEID.Get(context)
        End If
        If (Not Me.ADDRESS_REGIONCODEID.Expression Is Nothing) Then
            fd.ADDRESS_REGIONCODEID = Me.ADDRESS_REGIONCODEID.Get(context)
        End If
        ' The validation date, message and certification value are copied as supplied. This method
        ' performs no address validation of its own.
        If (Not Me.ADDRESS_LASTVALIDATIONATTEMPTDATE.Expression Is Nothing) Then
            fd.ADDRESS_LASTVALIDATIONATTEMPTDATE = Me.ADDRESS_LASTVALIDATIONATTEMPTDATE.Get(context)
        End If
        If (Not Me.ADDRESS_VALIDATIONMESSAGE.Expression Is Nothing) Then
            fd.ADDRESS_VALIDATIONMESSAGE = Me.ADDRESS_VALIDATIONMESSAGE.Get(context)
        End If
        If (Not Me.ADDRESS_CERTIFICATIONDATA.Expression Is Nothing) Then
            fd.ADDRESS_CERTIFICATIONDATA = Me.ADDRESS_CERTIFICATIONDATA.Get(context)
        End If
        If (Not Me.EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression Is Nothing) Then
            fd.EMAILADDRESS_EMAILADDRESSTYPECODEID = Me.EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
        End If
        If (Not Me.EMAILADDRESS_EMAILADDRESS.Expression Is Nothing) Then
            fd.EMAILADDRESS_EMAILADDRESS = Me.EMAILADDRESS_EMAILADDRESS.Get(context)
        End If
        If (Not Me.CUSTOMIDENTIFIER.Expression Is Nothing) Then
            fd.CUSTOMIDENTIFIER = Me.CUSTOMIDENTIFIER.Get(context)
        End If
        ' VALIDATEONLY is copied without this method acting on it. Everything after this block
        ' still runs regardless of its value.
        If (Not Me.VALIDATEONLY.Expression Is Nothing) Then
            fd.VALIDATEONLY = Me.VALIDATEONLY.Get(context)
        End If
        If (Not Me.ADDRESS_CART.Expression Is Nothing) Then
            fd.ADDRESS_CART = Me.ADDRESS_CART.Get(context)
        End If
        If (Not Me.ADDRESS_DPC.Expression Is Nothing) Then
            fd.ADDRESS_DPC = Me.ADDRESS_DPC.Get(context)
        End If
        If (Not Me.ADDRESS_LOT.Expression Is Nothing) Then
            fd.ADDRESS_LOT = Me.ADDRESS_LOT.Get(context)
        End If
        ' The two MonthDay values are written independently, so a start without an end, or the
        ' reverse, is passed through as given.
        If (Not Me.ADDRESS_STARTDATE.Expression Is Nothing) Then
            fd.ADDRESS_STARTDATE = Me.ADDRESS_STARTDATE.Get(context)
        End If
        If (Not Me.ADDRESS_ENDDATE.Expression Is Nothing) Then
            fd.ADDRESS_ENDDATE = Me.ADDRESS_ENDDATE.Get(context)
        End If
        If (Not Me.PRIMARYADDRESSEE_NAMEFORMATTYPECODEID.Expression Is Nothing) Then
            fd.PRIMARYADDRESSEE_NAMEFORMATTYPECODEID = Me.PRIMARYADDRESSEE_NAMEFORMATTYPECODEID.Get(context)
        End If
        If (Not Me.PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID.Expression Is Nothing) Then
            fd.PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID = Me.PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID.Get(context)
        End If
        If (Not Me.PRIMARYSALUTATION_NAMEFORMATTYPECODEID.Expression Is Nothing) Then
            fd.PRIMARYSALUTATION_NAMEFORMATTYPECODEID = Me.PRIMARYSALUTATION_NAMEFORMATTYPECODEID.Get(context)
        End If
        If (Not Me.PRIMARYSALUTATION_NAMEFORMATFUNCTIONID.Expression Is Nothing) Then
            fd.PRIMARYSALUTATION_NAMEFORMATFUNCTIONID = Me.PRIMARYSALUTATION_NAMEFORMATFUNCTIONID.Get(context)
        End If
        ' Because the flag and the date are separate blocks, binding DECEASEDDATE alone writes the
        ' date and leaves ISDECEASED as it was in fd.
        If (Not Me.ISDECEASED.Expression Is Nothing) Then
            fd.ISDECEASED = Me.ISDECEASED.Get(context)
        End If
        If (Not Me.DECEASEDDATE.Expression Is Nothing) Then
            fd.DECEASEDDATE = Me.DECEASEDDATE.Get(context)
        End If
        If (Not Me.EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID.Expression Is Nothing) Then
            fd.EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID = Me.EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID.Get(context)
        End If
        If (Not Me.EDUCATIONALHISTORY_ISPRIMARYRECORD.Expression Is Nothing) Then
            fd.EDUCATIONALHISTORY_ISPRIMARYRECORD = Me.EDUCATIONALHISTORY_ISPRIMARYRECORD.Get(context)
        End If
        If (Not Me.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE.Expression Is Nothing) Then
            fd.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE = Me.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE.Get(context)
        End If
        ' The class year is written as the bound integer with no range check. A bound 0 becomes 0
        ' in fd.
        If (Not Me.EDUCATIONALHISTORY_CLASSOF.Expression Is Nothing) Then
            fd.EDUCATIONALHISTORY_CLASSOF = Me.EDUCATIONALHISTORY_CLASSOF.Get(context)
        End If
        If (Not Me.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID.Expression Is Nothing) Then
            fd.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID = Me.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID.Get(context)
        End If
        If (Not Me.EDUCATIONALHISTORY_STARTDATE.Expression Is Nothing) Then
            fd.EDUCATIONALHISTORY_STARTDATE = Me.EDUCATIONALHISTORY_STARTDATE.Get(context)
        End If
        ' The spouse id and the spouse name blocks that follow are independent. Binding both
        ' writes both, and neither overrides the other here.
        If (Not Me.SPOUSEID.Expression Is Nothing) Then
            fd.SPOUSEID = Me.SPOUSEID.Get(context)
        End If
        If (Not Me.SPOUSE_RELATIONSHIPTYPECODEID.Expression Is Nothing) Then
            fd.SPOUSE_RELATIONSHIPTYPECODEID = Me.SPOUSE_RELATIONSHIPTYPECODEID.Get(context)
        End If
        If (Not Me.SPOUSE_RECIPROCALTYPECODEID.Expression Is Nothing) Then
            fd.SPOUSE_RECIPROCALTYPECODEID = Me.SPOUSE_RECIPROCALTYPECODEID.Get(context)
        End If
        If (Not Me.SPOUSE_KEYNAME.Expression Is Nothing) Then
            fd.SPOUSE_KEYNAME = Me.SPOUSE_KEYNAME.Get(context)
        End If
        If (Not Me.SPOUSE_FIRSTNAME.Expression Is Nothing) Then
            fd.SPOUSE_FIRSTNAME = Me.SPOUSE_FIRSTNAME.Get(context)
        End If
        If (Not Me.SPOUSE_MIDDLENAME.Expression Is Nothing) Then
            fd.SPOUSE_MIDDLENAME = Me.SPOUSE_MIDDLENAME.Get(context)
        End If
        If (Not Me.SPOUSE_MAIDENNAME.Expression Is Nothing) Then
            fd.SPOUSE_MAIDENNAME = Me.SPOUSE_MAIDENNAME.Get(context)
        End If
        If (Not Me.SPOUSE_NICKNAME.Expression Is Nothing) Then
            fd.SPOUSE_NICKNAME = Me.SPOUSE_NICKNAME.Get(context)
        End If
        If (Not Me.SPOUSE_TITLECODEID.Expression Is Nothing) Then
            fd.SPOUSE_TITLECODEID = Me.SPOUSE_TITLECODEID.Get(context)
        End If
        If (Not Me.SPOUSE_SUFFIXCODEID.Expression Is Nothing) Then
            fd.SPOUSE_SUFFIXCODEID = Me.SPOUSE_SUFFIXCODEID.Get(context)
        End If
        If (Not Me.SPOUSE_GENDERCODE.Expression Is Nothing) Then
            fd.SPOUSE_GENDERCODE = Me.SPOUSE_GENDERCODE.Get(context)
        End If
        If (Not Me.SPOUSE_BIRTHDATE.Expression Is Nothing) Then
            fd.SPOUSE_BIRTHDATE = Me.SPOUSE_BIRTHDATE.Get(context)
        End If
        If (Not Me.SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression Is Nothing) Then
            fd.SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID = Me.SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
        End If
        If (Not Me.SPOUSE_EMAILADDRESS_EMAILADDRESS.Expression Is Nothing) Then
            fd.SPOUSE_EMAILADDRESS_EMAILADDRESS = Me.SPOUSE_EMAILADDRESS_EMAILADDRESS.Get(context)
        End If
        ' The spouse copy flags only set members of fd. Nothing is copied between address, phone
        ' or e-mail members in this method.
        If (Not Me.SPOUSE_COPY_ADDRESS.Expression Is Nothing) Then
            fd.SPOUSE_COPY_ADDRESS = Me.SPOUSE_COPY_ADDRESS.Get(context)
        End If
        If (Not Me.SPOUSE_COPY_PHONENUMBER.Expression Is Nothing) Then
            fd.SPOUSE_COPY_PHONENUMBER = Me.SPOUSE_COPY_PHONENUMBER.Get(context)
        End If
        If (Not Me.SPOUSE_COPY_EMAILADDRESS.Expression Is Nothing) Then
            fd.SPOUSE_COPY_EMAILADDRESS = Me.SPOUSE_COPY_EMAILADDRESS.Get(context)
        End If
        ' The primary business id and its detail fields are written by independent blocks in the
        ' same way as the spouse group.
        If (Not Me.PRIMARYBUSINESSID.Expression Is Nothing) Then
            fd.PRIMARYBUSINESSID = Me.PRIMARYBUSINESSID.Get(context)
        End If
        If (Not Me.PRIMARYBUSINESS_RELATIONSHIPTYPECODEID.Expression Is Nothing) Then
            fd.PRIMARYBUSINESS_RELATIONSHIPTYPECODEID = Me.PRIMARYBUSINESS_RELATIONSHIPTYPECODEID.Get(context)
        End If
        If (Not Me.PRIMARYBUSINESS_RECIPROCALTYPECODEID.Expression Is Nothing) Then
            fd.PRIMARYBUSINESS_RECIPROCALTYPECODEID = Me.PRIMARYBUSINESS_RECIPROCALTYPECODEID.Get(context)
        End If
        If (Not Me.PRIMARYBUSINESS_KEYNAME.Expression Is Nothing) Then
            fd.PRIMARYBUSINESS_KEYNAME = Me.PRIMARYBUSINESS_KEYNAME.Get(context)
        End If
        If (Not Me.PRIMARYBUSINESS_PHONE_PHONETYPECODEID.Expression Is Nothing) Then
            fd.PRIMARYBUSINESS_PHONE_PHONETYPECODEID = Me.PRIMARYBUSINESS_PHONE_PHONETYPECODEID.Get(context)
        End If
        If (Not Me.PRIMARYBUSINESS_PHONE_NUMBER.Expression Is Nothing) Then
            fd.PRIMARYBUSINESS_PHONE_NUMBER = Me.PRIMARYBUSINESS_PHONE_NUMBER.Get(context)
        End If
        If (Not Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression Is Nothing) Then
            fd.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID = Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
        End If
        If (Not Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS.Expression Is Nothing) Then
            fd.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS = Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS.Get(context)
        End If
        ' These blocks write only PRIMARYBUSINESS_ADDRESS_ members, so the constituent's ADDRESS_
        ' values written above are never overwritten.
        If (Not Me.PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID.Expression Is Nothing) Then
            fd.PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID = Me.PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID.Get(context)
        End If
        If (Not Me.PRIMARYBUSINESS_ADDRESS_COUNTRYID.Expression Is Nothing) Then
            fd.PRIMARYBUSINESS_ADDRESS_COUNTRYID = Me.PRIMARYBUSINESS_ADDRESS_COUNTRYID.Get(context)
        End If
        If (Not Me.PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK.Expression Is Nothing) Then
            fd.PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK = Me.PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK.Get(context)
        End If
        If (Not Me.PRIMARYBUSINESS_ADDRESS_CITY.Expression Is Nothing) Then
            fd.PRIMARYBUSINESS_ADDRESS_CITY = Me.PRIMARYBUSINESS_ADDRESS_CITY.Get(context)
        End If
        If (Not Me.PRIMARYBUSINESS_ADDRESS_STATEID.Expression Is Nothing) Then
            fd.PRIMARYBUSINESS_ADDRESS_STATEID = Me.PRIMARYBUSINESS_ADDRESS_STATEID.Get(context)
        End If
        If (Not Me.PRIMARYBUSINESS_ADDRESS_POSTCODE.Expression Is Nothing) Then
            fd.PRIMARYBUSINESS_ADDRESS_POSTCODE = Me.PRIMARYBUSINESS_ADDRESS_POSTCODE.Get(context)
        End If
        If (Not Me.PRIMARYBUSINESS_ADDRESS_CART.Expression Is Nothing) Then
            fd.PRIMARYBUSINESS_ADDRESS_CART = Me.PRIMARYBUSINESS_ADDRESS_CART.Get(context)
        End If
        If (Not Me.PRIMARYBUSINESS_ADDRESS_DPC.Expression Is Nothing) Then
            fd.PRIMARYBUSINESS_ADDRESS_DPC = Me.PRIMARYBUSINESS_ADDRESS_DPC.Get(context)
        End If
        If (Not Me.PRIMARYBUSINESS_ADDRESS_LOT.Expression Is Nothing) Then
            fd.PRIMARYBUSINESS_ADDRESS_LOT = Me.PRIMARYBUSINESS_ADDRESS_LOT.Get(context)
        End If
        If (Not Me.PRIMARYBUSINESS_ADDRESS_DONOTMAIL.Expression Is Nothing) Then
            fd.PRIMARYBUSINESS_ADDRESS_DONOTMAIL = Me.PRIMARYBUSINESS_ADDRESS_DONOTMAIL.Get(context)
        End If
        If (Not Me.PRIMARYBUSINESS_INDUSTRYCODEID.Expression Is Nothing) Then
            fd.PRIMARYBUSINESS_INDUSTRYCODEID = Me.PRIMARYBUSINESS_INDUSTRYCODEID.Get(context)
        End If
        If (Not Me.PRIMARYBUSINESS_NUMEMPLOYEES.Expression Is Nothing) Then
            fd.PRIMARYBUSINESS_NUMEMPLOYEES = Me.PRIMARYBUSINESS_NUMEMPLOYEES.Get(context)
        End If
        If (Not Me.PRIMARYBUSINESS_NUMSUBSIDIARIES.Expression Is Nothing) Then
            fd.PRIMARYBUSINESS_NUMSUBSIDIARIES = Me.PRIMARYBUSINESS_NUMSUBSIDIARIES.Get(context)
        End If
        If (Not Me.PRIMARYBUSINESS_WEBADDRESS.Expression Is Nothing) Then
            fd.PRIMARYBUSINESS_WEBADDRESS = Me.PRIMARYBUSINESS_WEBADDRESS.Get(context)
        End If
        If (Not Me.PRIMARYBUSINESS_PARENTCORPID.Expression Is Nothing) Then
            fd.PRIMARYBUSINESS_PARENTCORPID = Me.PRIMARYBUSINESS_PARENTCORPID.Get(context)
        End If
        ' The security attribute Guid is assigned without any lookup or permission check in this
        ' method.
        If (Not Me.CONSTIT_SECURITY_ATTRIBUTEID.Expression Is Nothing) Then
            fd.CONSTIT_SECURITY_ATTRIBUTEID = Me.CONSTIT_SECURITY_ATTRIBUTEID.Get(context)
        End If
        ' The group type, start date and description are three independent blocks. A description
        ' can be written without a type, for example.
        If (Not Me.GROUPTYPEID.Expression Is Nothing) Then
            fd.GROUPTYPEID = Me.GROUPTYPEID.Get(context)
        End If
        If (Not Me.GROUPSTARTDATE.Expression Is Nothing) Then
            fd.GROUPSTARTDATE = Me.GROUPSTARTDATE.Get(context)
        End If
        If (Not Me.GROUPDESCRIPTION.Expression Is Nothing) Then
            fd.GROUPDESCRIPTION = Me.GROUPDESCRIPTION.Get(context)
        End If
        ' This second run of educational history blocks writes members that the first run never
        ' touches, so running them later changes nothing that was written earlier.
        If (Not Me.EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID.Expression Is Nothing) Then
            fd.EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID = Me.EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID.Get(context)
        End If
        If (Not Me.EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID.Expression Is Nothing) Then
            fd.EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID = Me.EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID.Get(context)
        End If
        If (Not Me.EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID.Expression Is Nothing) Then
            fd.EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID = Me.EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID.Get(context)
        End If
        If (Not Me.EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID.Expression Is Nothing) Then
            fd.EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID = Me.EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID.Get(context)
        End If
        ' The preferred class year is written independently of EDUCATIONALHISTORY_CLASSOF above.
        ' If both are bound, both members receive their own values.
        If (Not Me.EDUCATIONALHISTORY_PREFERREDCLASSYEAR.Expression Is Nothing) Then
            fd.EDUCATIONALHISTORY_PREFERREDCLASSYEAR = Me.EDUCATIONALHISTORY_PREFERREDCLASSYEAR.Get(context)
        End If
        If (Not Me.EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID.Expression Is Nothing) Then
            fd.EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID = Me.EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID.Get(context)
        End If
        If (Not Me.EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE.Expression Is Nothing) Then
            fd.EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE = Me.EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE.Get(context)
        End If
        If (Not Me.EDUCATIONALHISTORY_COMMENT.Expression Is Nothing) Then
            fd.EDUCATIONALHISTORY_COMMENT = Me.EDUCATIONALHISTORY_COMMENT.Get(context)
        End If
        If (Not Me.EDUCATIONALHISTORY_DATEGRADUATED.Expression Is Nothing) Then
            fd.EDUCATIONALHISTORY_DATEGRADUATED = Me.EDUCATIONALHISTORY_DATEGRADUATED.Get(context)
        End If
        If (Not Me.EDUCATIONALHISTORY_DATELEFT.Expression Is Nothing) Then
            fd.EDUCATIONALHISTORY_DATELEFT = Me.EDUCATIONALHISTORY_DATELEFT.Get(context)
        End If
        If (Not Me.EDUCATIONALHISTORY_LEVELCODEID.Expression Is Nothing) Then
            fd.EDUCATIONALHISTORY_LEVELCODEID = Me.EDUCATIONALHISTORY_LEVELCODEID.Get(context)
        End If
        If (Not Me.EDUCATIONALHISTORY_REASONCODEID.Expression Is Nothing) Then
            fd.EDUCATIONALHISTORY_REASONCODEID = Me.EDUCATIONALHISTORY_REASONCODEID.Get(context)
        End If
        ' The constituent and business reason codes go to different members. Each is written only
        ' when its own argument is bound.
        If (Not Me.ADDRESS_DONOTMAILREASONCODEID.Expression Is Nothing) Then
            fd.ADDRESS_DONOTMAILREASONCODEID = Me.ADDRESS_DONOTMAILREASONCODEID.Get(context)
        End If
        If (Not Me.PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID.Expression Is Nothing) Then
            fd.PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID = Me.PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID.Get(context)
        End If
        ' The two primary-organization flags are written separately. Binding one never changes the
        ' member fed by the other.
        If (Not Me.PRIMARYBUSINESS_ISPRIMARYORGANIZATION.Expression Is Nothing) Then
            fd.PRIMARYBUSINESS_ISPRIMARYORGANIZATION = Me.PRIMARYBUSINESS_ISPRIMARYORGANIZATION.Get(context)
        End If
        If (Not Me.ISPRIMARYORGANIZATION.Expression Is Nothing) Then
            fd.ISPRIMARYORGANIZATION = Me.ISPRIMARYORGANIZATION.Get(context)
        End If
        ' The site Guid is assigned as yielded. A bound expression yielding Nothing clears the
        ' site member in fd.
        If (Not Me.CONSTITUENT_SITEID.Expression Is Nothing) Then
            fd.CONSTITUENT_SITEID = Me.CONSTITUENT_SITEID.Get(context)
        End If
        If (Not Me.ADDRESS_HISTORICALSTARTDATE.Expression Is Nothing) Then
            fd.ADDRESS_HISTORICALSTARTDATE = Me.ADDRESS_HISTORICALSTARTDATE.Get(context)
        End If
        ' This flag follows the same bound-or-skip rule. This method does no copying of contact
        ' details itself.
        If (Not Me.PRIMARYMEMBER_COPYCONTACTINFO.Expression Is Nothing) Then
            fd.PRIMARYMEMBER_COPYCONTACTINFO = Me.PRIMARYMEMBER_COPYCONTACTINFO.Get(context)
        End If
        ' The job title string is written unchanged, including Nothing or an empty string when the
        ' bound expression yields one.
        If (Not Me.PRIMARYBUSINESS_JOBTITLE.Expression Is Nothing) Then
            fd.PRIMARYBUSINESS_JOBTITLE = Me.PRIMARYBUSINESS_JOBTITLE.Get(context)
        End If
        If (Not Me.PRIMARYBUSINESS_JOBCATEGORYCODEID.Expression Is Nothing) Then
            fd.PRIMARYBUSINESS_JOBCATEGORYCODEID = Me.PRIMARYBUSINESS_JOBCATEGORYCODEID.Get(context)
        End If
        ' This is the last block. A new argument needs both a property declared above and a block
        ' like this one, because a property without a block is declared but never copied into fd.
        If (Not Me.PRIMARYBUSINESS_CAREERLEVELCODEID.Expression Is Nothing) Then
            fd.PRIMARYBUSINESS_CAREERLEVELCODEID = Me.PRIMARYBUSINESS_CAREERLEVELCODEID.Get(context)
        End If
    End Sub

End Class
End Namespace

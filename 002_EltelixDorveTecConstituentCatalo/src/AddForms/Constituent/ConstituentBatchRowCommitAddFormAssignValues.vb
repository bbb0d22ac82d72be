' Copies workflow argument values into a constituent batch row commit add-form data object. The
' class is a workflow activity whose public InArgument properties are bound to expressions in a
' designer or in XAML. AssignValuesToFormData receives a form data instance and, for each bound
' argument, evaluates it against the activity context and writes the result to the form field of
' the same name. Unbound arguments are skipped, so their form fields keep the values they already
' held. No field is computed from another: each is handled on its own, in the same sequence as the
' argument declarations.
#Region "Namespaces"

Imports Eltelix.DorveTec.Workflow.CatalogActivities
#End Region

Namespace AddForms.Constituent

''' <summary>
''' The toolbox attribute gives the embedded icon resource and the caption a workflow designer
''' toolbox shows for this activity. The GeneratedCode attribute lets code analysis tools treat the
''' class as generated. Because the class is NotInheritable, extra form fields must be added to this
''' class rather than to a subclass.
''' </summary>
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentBatchRowCommitAddForm (Assign Values)")> _
Public NotInheritable Class ConstituentBatchRowCommitAddFormAssignValues
    Inherits FormDataAssignValues(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.ConstituentBatchRowCommitAddFormData)

#Region " FormDataAssignValues Overrides "
    ''' <summary>
    ''' Fills fd in place from the activity's arguments. The reference to fd is never replaced; only
    ''' its properties are set, so the caller sees every change on the same object it passed in. The
    ''' context must be the one the runtime supplied for this execution, because the workflow
    ''' runtime reads an InArgument value only through the context of the activity that owns it.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData( _
            ByVal context As System.Activities.CodeActivityContext, _
            ByVal fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.ConstituentBatchRowCommitAddFormData)

        ' Every block here follows one rule. An argument whose Expression is Nothing was never
        ' bound, so its form field is left as it was. A bound argument is evaluated and always
        ' written, even when the result is Nothing. For example, with BATCHNUMBER bound to a
        ' variable holding "B-12" and KEYNAME unbound, fd.BATCHNUMBER becomes "B-12" while
        ' fd.KEYNAME keeps its earlier value.
        If Me.BATCHNUMBER.Expression IsNot Nothing Then
            fd.BATCHNUMBER = Me.BATCHNUMBER.Get(context)
        End If
        ' The argument uses the enumeration nested in the form data class, so the value is
        ' assigned as it stands and needs no mapping. A new member added to that enumeration needs
        ' no change in this method.
        If Me.ISORGANIZATION.Expression IsNot Nothing Then
            fd.ISORGANIZATION = Me.ISORGANIZATION.Get(context)
        End If
        ' The name fields are plain strings with no trimming or validation here. A bound
        ' expression that yields an empty string writes the empty string, which is not the same as
        ' leaving the argument unbound and keeping the previous value.
        If Me.KEYNAME.Expression IsNot Nothing Then
            fd.KEYNAME = Me.KEYNAME.Get(context)
        End If
        If Me.FIRSTNAME.Expression IsNot Nothing Then
            fd.FIRSTNAME = Me.FIRSTNAME.Get(context)
        End If
        If Me.MIDDLENAME.Expression IsNot Nothing Then
            fd.MIDDLENAME = Me.MIDDLENAME.Get(context)
        End If
        If Me.MAIDENNAME.Expression IsNot Nothing Then
            fd.MAIDENNAME = Me.MAIDENNAME.Get(context)
        End If
        If Me.NICKNAME.Expression IsNot Nothing Then
            fd.NICKNAME = Me.NICKNAME.Get(context)
        End If
        ' Code table selections travel as Nullable(Of Guid). A bound expression yielding Nothing
        ' clears the selection on fd, while an unbound argument preserves whatever selection fd
        ' already held.
        If Me.TITLECODEID.Expression IsNot Nothing Then
            fd.TITLECODEID = Me.TITLECODEID.Get(context)
        End If
        If Me.SUFFIXCODEID.Expression IsNot Nothing Then
            fd.SUFFIXCODEID = Me.SUFFIXCODEID.Get(context)
        End If
        ' FuzzyDate values are passed straight through with no conversion or range check. Any
        ' rules about partial or incomplete dates are therefore applied outside this method.
        If Me.BIRTHDATE.Expression IsNot Nothing Then
            fd.BIRTHDATE = Me.BIRTHDATE.Get(context)
        End If
        If Me.GENDERCODE.Expression IsNot Nothing Then
            fd.GENDERCODE = Me.GENDERCODE.Get(context)
        End If
        If Me.WEBADDRESS.Expression IsNot Nothing Then
            fd.WEBADDRESS = Me.WEBADDRESS.Get(context)
        End If
        If Me.INDUSTRYCODEID.Expression IsNot Nothing Then
            fd.INDUSTRYCODEID = Me.INDUSTRYCODEID.Get(context)
        End If
        If Me.PARENTCORPID.Expression IsNot Nothing Then
            fd.PARENTCORPID = Me.PARENTCORPID.Get(context)
        End If
        ' Counts are Nullable(Of Integer), so a bound value of 0 writes 0, which is distinct from
        ' writing Nothing. Negative numbers are not rejected here.
        If Me.NUMEMPLOYEES.Expression IsNot Nothing Then
            fd.NUMEMPLOYEES = Me.NUMEMPLOYEES.Get(context)
        End If
        If Me.NUMSUBSIDIARIES.Expression IsNot Nothing Then
            fd.NUMSUBSIDIARIES = Me.NUMSUBSIDIARIES.Get(context)
        End If
        ' The ADDRESS_ fields make up the main address of the row, yet each part is copied on its
        ' own. Binding only ADDRESS_CITY updates the city and leaves the country, state and
        ' postcode untouched, even if that produces a partial address.
        If Me.ADDRESS_ADDRESSTYPECODEID.Expression IsNot Nothing Then
            fd.ADDRESS_ADDRESSTYPECODEID = Me.ADDRESS_ADDRESSTYPECODEID.Get(context)
        End If
        If Me.ADDRESS_COUNTRYID.Expression IsNot Nothing Then
            fd.ADDRESS_COUNTRYID = Me.ADDRESS_COUNTRYID.Get(context)
        End If
        If Me.ADDRESS_ADDRESSBLOCK.Expression IsNot Nothing Then
            fd.ADDRESS_ADDRESSBLOCK = Me.ADDRESS_ADDRESSBLOCK.Get(context)
        End If
        If Me.ADDRESS_CITY.Expression IsNot Nothing Then
            fd.ADDRESS_CITY = Me.ADDRESS_CITY.Get(context)
        End If
        If Me.ADDRESS_STATEID.Expression IsNot Nothing Then
            fd.ADDRESS_STATEID = Me.ADDRESS_STATEID.Get(context)
        End If
        If Me.ADDRESS_POSTCODE.Expression IsNot Nothing Then
            fd.ADDRESS_POSTCODE = Me.ADDRESS_POSTCODE.Get(context)
        End If
        ' A Nullable(Of Boolean) flag has four outcomes here. A bound expression writes True,
        ' False or Nothing, and an unbound argument causes no write at all.
        If Me.ADDRESS_DONOTMAIL.Expression IsNot Nothing Then
            fd.ADDRESS_DONOTMAIL = Me.ADDRESS_DONOTMAIL.Get(context)
        End If
        If Me.ADDRESS_COUNTYCODEID.Expression IsNot Nothing Then
            fd.ADDRESS_COUNTYCODEID = Me.ADDRESS_COUNTYCODEID.Get(context)
        End If
        If Me.ADDRESS_OMITFROMVALIDATION.Expression IsNot Nothing Then
            fd.ADDRESS_OMITFROMVALIDATION = Me.ADDRESS_OMITFROMVALIDATION.Get(context)
        End If
        If Me.ADDRESS_CONGRESSIONALDISTRICTCODEID.Expression IsNot Nothing Then
            fd.ADDRESS_CONGRESSIONALDISTRICTCODEID = Me.ADDRESS_CONGRESSIONALDISTRICTCODEID.Get(context)
        End If
        If Me.ADDRESS_STATEHOUSEDISTRICTCODEID.Expression IsNot Nothing Then
            fd.ADDRESS_STATEHOUSEDISTRICTCODEID = Me.ADDRESS_STATEHOUSEDISTRICTCODEID.Get(context)
        End If
        If Me.ADDRESS_STATESENATEDISTRICTCODEID.Expression IsNot Nothing Then
            fd.ADDRESS_STATESENATEDISTRICTCODEID = Me.ADDRESS_STATESENATEDISTRICTCODEID.Get(context)
        End If
        If Me.ADDRESS_LOCALPRECINCTCODEID.Expression IsNot Nothing Then
            fd.ADDRESS_LOCALPRECINCTCODEID = Me.ADDRESS_LOCALPRECINCTCODEID.Get(context)
        End If
        If Me.ADDRESS_INFOSOURCECODEID.Expression IsNot Nothing Then
            fd.ADDRESS_INFOSOURCECODEID = Me.ADDRESS_INFOSOURCECODEID.Get(context)
        End If
        If Me.ADDRESS_REGIONCODEID.Expression IsNot Nothing Then
            fd.ADDRESS_REGIONCODEID = Me.ADDRESS_REGIONCODEID.Get(context)
        End If
        ' A Nullable(Of Date) is assigned as given, with no adjustment of time zone or time of day
        ' in this method.
        If Me.ADDRESS_LASTVALIDATIONATTEMPTDATE.Expression IsNot Nothing Then
            fd.ADDRESS_LASTVALIDATIONATTEMPTDATE = Me.ADDRESS_LASTVALIDATIONATTEMPTDATE.Get(context)
        End If
        If Me.ADDRESS_VALIDATIONMESSAGE.Expression IsNot Nothing Then
            fd.ADDRESS_VALIDATIONMESSAGE = Me.ADDRESS_VALIDATIONMESSAGE.Get(context)
        End If
        If Me.ADDRESS_CERTIFICATIONDATA.Expression IsNot Nothing Then
            fd.ADDRESS_CERTIFICATIONDATA = Me.ADDRESS_CERTIFICATIONDATA.Get(context)
        End If
        ' The email type and the email text are independent arguments. Binding only the address
        ' text writes the text and leaves the type field as it was, with no pairing check.
        If Me.EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression IsNot Nothing Then
            fd.EMAILADDRESS_EMAILADDRESSTYPECODEID = Me.EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
        End If
        If Me.EMAILADDRESS_EMAILADDRESS.Expression IsNot Nothing Then
            fd.EMAILADDRESS_EMAILADDRESS = Me.EMAILADDRESS_EMAILADDRESS.Get(context)
        End If
        If Me.CUSTOMIDENTIFIER.Expression IsNot Nothing Then
            fd.CUSTOMIDENTIFIER = Me.CUSTOMIDENTIFIER.Get(context)
        End If
        ' VALIDATEONLY is copied like any other field, and this activity does not act on it. Any
        ' effect it has depends on how the filled form data is used after this method returns.
        If Me.VALIDATEONLY.Expression IsNot Nothing Then
            fd.VALIDATEONLY = Me.VALIDATEONLY.Get(context)
        End If
        ' The postal sort fields and the MonthDay start and end dates come after the general
        ' fields rather than inside the first address block. No assignment in this method reads
        ' another field, so moving a block would not change what ends up on fd.
        If Me.ADDRESS_CART.Expression IsNot Nothing Then
            fd.ADDRESS_CART = Me.ADDRESS_CART.Get(context)
        End If
        If Me.ADDRESS_DPC.Expression IsNot Nothing Then
            fd.ADDRESS_DPC = Me.ADDRESS_DPC.Get(context)
        End If
        If Me.ADDRESS_LOT.Expression IsNot Nothing Then
            fd.ADDRESS_LOT = Me.ADDRESS_LOT.Get(context)
        End If
        If Me.ADDRESS_STARTDATE.Expression IsNot Nothing Then
            fd.ADDRESS_STARTDATE = Me.ADDRESS_STARTDATE.Get(context)
        End If
        If Me.ADDRESS_ENDDATE.Expression IsNot Nothing Then
            fd.ADDRESS_ENDDATE = Me.ADDRESS_ENDDATE.Get(context)
        End If
        ' The addressee and salutation settings each come as a pair: a format type code and a
        ' format function identifier. Each half is copied separately, so a caller can set one half
        ' without the other.
        If Me.PRIMARYADDRESSEE_NAMEFORMATTYPECODEID.Expression IsNot Nothing Then
            fd.PRIMARYADDRESSEE_NAMEFORMATTYPECODEID = Me.PRIMARYADDRESSEE_NAMEFORMATTYPECODEID.Get(context)
        End If
        If Me.PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID.Expression IsNot Nothing Then
            fd.PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID = Me.PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID.Get(context)
        End If
        If Me.PRIMARYSALUTATION_NAMEFORMATTYPECODEID.Expression IsNot Nothing Then
            fd.PRIMARYSALUTATION_NAMEFORMATTYPECODEID = Me.PRIMARYSALUTATION_NAMEFORMATTYPECODEID.Get(context)
        End If
        If Me.PRIMARYSALUTATION_NAMEFORMATFUNCTIONID.Expression IsNot Nothing Then
            fd.PRIMARYSALUTATION_NAMEFORMATFUNCTIONID = Me.PRIMARYSALUTATION_NAMEFORMATFUNCTIONID.Get(context)
        End If
        ' No check ties DECEASEDDATE to ISDECEASED. Binding a date while leaving ISDECEASED
        ' unbound writes the date alone, and ISDECEASED set to False does not clear a bound date.
        If Me.ISDECEASED.Expression IsNot Nothing Then
            fd.ISDECEASED = Me.ISDECEASED.Get(context)
        End If
        If Me.DECEASEDDATE.Expression IsNot Nothing Then
            fd.DECEASEDDATE = Me.DECEASEDDATE.Get(context)
        End If
        ' The EDUCATIONALHISTORY_ fields describe one education record attached to the row. The
        ' institution, type, status and degree identifiers are copied without any check that they
        ' agree with one another.
        If Me.EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID.Expression IsNot Nothing Then
            fd.EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID = Me.EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID.Get(context)
        End If
        If Me.EDUCATIONALHISTORY_ISPRIMARYRECORD.Expression IsNot Nothing Then
            fd.EDUCATIONALHISTORY_ISPRIMARYRECORD = Me.EDUCATIONALHISTORY_ISPRIMARYRECORD.Get(context)
        End If
        If Me.EDUCATIONALHISTORY_EDUCATIONALHISTORYTYPECODEID.Expression IsNot Nothing Then
            fd.EDUCATIONALHISTORY_EDUCATIONALHISTORYTYPECODEID = Me.EDUCATIONALHISTORY_EDUCATIONALHISTORYTYPECODEID.Get(context)
        End If
        If Me.EDUCATIONALHISTORY_EDUCATIONALHISTORYSTATUSCODEID.Expression IsNot Nothing Then
            fd.EDUCATIONALHISTORY_EDUCATIONALHISTORYSTATUSCODEID = Me.EDUCATIONALHISTORY_EDUCATIONALHISTORYSTATUSCODEID.Get(context)
        End If
        If Me.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE.Expression IsNot Nothing Then
            fd.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE = Me.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE.Get(context)
        End If
        If Me.EDUCATIONALHISTORY_CLASSOF.Expression IsNot Nothing Then
            fd.EDUCATIONALHISTORY_CLASSOF = Me.EDUCATIONALHISTORY_CLASSOF.Get(context)
        End If
        If Me.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID.Expression IsNot Nothing Then
            fd.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID = Me.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID.Get(context)
        End If
        ' Unlike most numeric arguments, EDUCATIONALHISTORY_GPA is a plain Decimal, so a bound
        ' expression always writes a number and can never clear the field to Nothing. The only way
        ' to leave the field untouched is to leave the argument unbound.
        If Me.EDUCATIONALHISTORY_GPA.Expression IsNot Nothing Then
            fd.EDUCATIONALHISTORY_GPA = Me.EDUCATIONALHISTORY_GPA.Get(context)
        End If
        If Me.EDUCATIONALHISTORY_STARTDATE.Expression IsNot Nothing Then
            fd.EDUCATIONALHISTORY_STARTDATE = Me.EDUCATIONALHISTORY_STARTDATE.Get(context)
        End If
        If Me.EDUCATIONALHISTORY_ENDDATE.Expression IsNot Nothing Then
            fd.EDUCATIONALHISTORY_ENDDATE = Me.EDUCATIONALHISTORY_ENDDATE.Get(context)
        End If
        If Me.EDUCATIONALHISTORY_KNOWNNAME.Expression IsNot Nothing Then
            fd.EDUCATIONALHISTORY_KNOWNNAME = Me.EDUCATIONALHISTORY_KNOWNNAME.Get(context)
        End If
        If Me.EDUCATIONALHISTORY_FRATERNITY.Expression IsNot Nothing Then
            fd.EDUCATIONALHISTORY_FRATERNITY = Me.EDUCATIONALHISTORY_FRATERNITY.Get(context)
        End If
        ' A spouse can be given as an existing record through SPOUSEID, or described through the
        ' SPOUSE_ name fields. Both sets are copied if bound, and this method does not choose
        ' between them.
        If Me.SPOUSEID.Expression IsNot Nothing Then
            fd.SPOUSEID = Me.SPOUSEID.Get(context)
        End If
        If Me.SPOUSE_RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then
            fd.SPOUSE_RELATIONSHIPTYPECODEID = Me.SPOUSE_RELATIONSHIPTYPECODEID.Get(context)
        End If
        If Me.SPOUSE_RECIPROCALTYPECODEID.Expression IsNot Nothing Then
            fd.SPOUSE_RECIPROCALTYPECODEID = Me.SPOUSE_RECIPROCALTYPECODEID.Get(context)
        End If
        If Me.SPOUSE_KEYNAME.Expression IsNot Nothing Then
            fd.SPOUSE_KEYNAME = Me.SPOUSE_KEYNAME.Get(context)
        End If
        If Me.SPOUSE_FIRSTNAME.Expression IsNot Nothing Then
            fd.SPOUSE_FIRSTNAME = Me.SPOUSE_FIRSTNAME.Get(context)
        End If
        If Me.SPOUSE_MIDDLENAME.Expression IsNot Nothing Then
            fd.SPOUSE_MIDDLENAME = Me.SPOUSE_MIDDLENAME.Get(context)
        End If
        If Me.SPOUSE_MAIDENNAME.Expression IsNot Nothing Then
            fd.SPOUSE_MAIDENNAME = Me.SPOUSE_MAIDENNAME.Get(context)
        End If
        If Me.SPOUSE_NICKNAME.Expression IsNot Nothing Then
            fd.SPOUSE_NICKNAME = Me.SPOUSE_NICKNAME.Get(context)
        End If
        If Me.SPOUSE_TITLECODEID.Expression IsNot Nothing Then
            fd.SPOUSE_TITLECODEID = Me.SPOUSE_TITLECODEID.Get(context)
        End If
        If Me.SPOUSE_SUFFIXCODEID.Expression IsNot Nothing Then
            fd.SPOUSE_SUFFIXCODEID = Me.SPOUSE_SUFFIXCODEID.Get(context)
        End If
        If Me.SPOUSE_GENDERCODE.Expression IsNot Nothing Then
            fd.SPOUSE_GENDERCODE = Me.SPOUSE_GENDERCODE.Get(context)
        End If
        If Me.SPOUSE_BIRTHDATE.Expression IsNot Nothing Then
            fd.SPOUSE_BIRTHDATE = Me.SPOUSE_BIRTHDATE.Get(context)
        End If
        If Me.SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression IsNot Nothing Then
            fd.SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID = Me.SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
        End If
        If Me.SPOUSE_EMAILADDRESS_EMAILADDRESS.Expression IsNot Nothing Then
            fd.SPOUSE_EMAILADDRESS_EMAILADDRESS = Me.SPOUSE_EMAILADDRESS_EMAILADDRESS.Get(context)
        End If
        ' The three SPOUSE_COPY_ flags are nullable Booleans copied as given. Nothing here copies
        ' any address, phone or email value itself; only the flags reach fd.
        If Me.SPOUSE_COPY_ADDRESS.Expression IsNot Nothing Then
            fd.SPOUSE_COPY_ADDRESS = Me.SPOUSE_COPY_ADDRESS.Get(context)
        End If
        If Me.SPOUSE_COPY_PHONENUMBER.Expression IsNot Nothing Then
            fd.SPOUSE_COPY_PHONENUMBER = Me.SPOUSE_COPY_PHONENUMBER.Get(context)
        End If
        If Me.SPOUSE_COPY_EMAILADDRESS.Expression IsNot Nothing Then
            fd.SPOUSE_COPY_EMAILADDRESS = Me.SPOUSE_COPY_EMAILADDRESS.Get(context)
        End If
        ' The primary business mirrors the spouse pattern: an existing record identifier, or a
        ' name with its own phone, email and address fields. Each field is written on its own when
        ' its argument is bound.
        If Me.PRIMARYBUSINESSID.Expression IsNot Nothing Then
            fd.PRIMARYBUSINESSID = Me.PRIMARYBUSINESSID.Get(context)
        End If
        If Me.PRIMARYBUSINESS_RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then
            fd.PRIMARYBUSINESS_RELATIONSHIPTYPECODEID = Me.PRIMARYBUSINESS_RELATIONSHIPTYPECODEID.Get(context)
        End If
        If Me.PRIMARYBUSINESS_RECIPROCALTYPECODEID.Expression IsNot Nothing Then
            fd.PRIMARYBUSINESS_RECIPROCALTYPECODEID = Me.PRIMARYBUSINESS_RECIPROCALTYPECODEID.Get(context)
        End If
        If Me.PRIMARYBUSINESS_KEYNAME.Expression IsNot Nothing Then
            fd.PRIMARYBUSINESS_KEYNAME = Me.PRIMARYBUSINESS_KEYNAME.Get(context)
        End If
        If Me.PRIMARYBUSINESS_PHONE_PHONETYPECODEID.Expression IsNot Nothing Then
            fd.PRIMARYBUSINESS_PHONE_PHONETYPECODEID = Me.PRIMARYBUSINESS_PHONE_PHONETYPECODEID.Get(context)
        End If
        If Me.PRIMARYBUSINESS_PHONE_NUMBER.Expression IsNot Nothing Then
            fd.PRIMARYBUSINESS_PHONE_NUMBER = Me.PRIMARYBUSINESS_PHONE_NUMBER.Get(context)
        End If
        If Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression IsNot Nothing Then
            fd.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID = Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
        End If
        If Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS.Expression IsNot Nothing Then
            fd.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS = Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS.Get(context)
        End If
        If Me.PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID.Expression IsNot Nothing Then
            fd.PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID = Me.PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID.Get(context)
        End If
        If Me.PRIMARYBUSINESS_ADDRESS_COUNTRYID.Expression IsNot Nothing Then
            fd.PRIMARYBUSINESS_ADDRESS_COUNTRYID = Me.PRIMARYBUSINESS_ADDRESS_COUNTRYID.Get(context)
        End If
        If Me.PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK.Expression IsNot Nothing Then
            fd.PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK = Me.PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK.Get(context)
        End If
        If Me.PRIMARYBUSINESS_ADDRESS_CITY.Expression IsNot Nothing Then
            fd.PRIMARYBUSINESS_ADDRESS_CITY = Me.PRIMARYBUSINESS_ADDRESS_CITY.Get(context)
        End If
        If Me.PRIMARYBUSINESS_ADDRESS_STATEID.Expression IsNot Nothing Then
            fd.PRIMARYBUSINESS_ADDRESS_STATEID = Me.PRIMARYBUSINESS_ADDRESS_STATEID.Get(context)
        End If
        If Me.PRIMARYBUSINESS_ADDRESS_POSTCODE.Expression IsNot Nothing Then
            fd.PRIMARYBUSINESS_ADDRESS_POSTCODE = Me.PRIMARYBUSINESS_ADDRESS_POSTCODE.Get(context)
        End If
        ' The business address sort fields are copied after the business postcode and before the
        ' business do-not-mail flag. They follow the same unbound-skips, bound-writes rule as the
        ' constituent's address fields.
        If Me.PRIMARYBUSINESS_ADDRESS_CART.Expression IsNot Nothing Then
            fd.PRIMARYBUSINESS_ADDRESS_CART = Me.PRIMARYBUSINESS_ADDRESS_CART.Get(context)
        End If
        If Me.PRIMARYBUSINESS_ADDRESS_DPC.Expression IsNot Nothing Then
            fd.PRIMARYBUSINESS_ADDRESS_DPC = Me.PRIMARYBUSINESS_ADDRESS_DPC.Get(context)
        End If
        If Me.PRIMARYBUSINESS_ADDRESS_LOT.Expression IsNot Nothing Then
            fd.PRIMARYBUSINESS_ADDRESS_LOT = Me.PRIMARYBUSINESS_ADDRESS_LOT.Get(context)
        End If
        If Me.PRIMARYBUSINESS_ADDRESS_DONOTMAIL.Expression IsNot Nothing Then
            fd.PRIMARYBUSINESS_ADDRESS_DONOTMAIL = Me.PRIMARYBUSINESS_ADDRESS_DONOTMAIL.Get(context)
        End If
        If Me.PRIMARYBUSINESS_INDUSTRYCODEID.Expression IsNot Nothing Then
            fd.PRIMARYBUSINESS_INDUSTRYCODEID = Me.PRIMARYBUSINESS_INDUSTRYCODEID.Get(context)
        End If
        If Me.PRIMARYBUSINESS_NUMEMPLOYEES.Expression IsNot Nothing Then
            fd.PRIMARYBUSINESS_NUMEMPLOYEES = Me.PRIMARYBUSINESS_NUMEMPLOYEES.Get(context)
        End If
        If Me.PRIMARYBUSINESS_NUMSUBSIDIARIES.Expression IsNot Nothing Then
            fd.PRIMARYBUSINESS_NUMSUBSIDIARIES = Me.PRIMARYBUSINESS_NUMSUBSIDIARIES.Get(context)
        End If
        If Me.PRIMARYBUSINESS_WEBADDRESS.Expression IsNot Nothing Then
            fd.PRIMARYBUSINESS_WEBADDRESS = Me.PRIMARYBUSINESS_WEBADDRESS.Get(context)
        End If
        If Me.PRIMARYBUSINESS_PARENTCORPID.Expression IsNot Nothing Then
            fd.PRIMARYBUSINESS_PARENTCORPID = Me.PRIMARYBUSINESS_PARENTCORPID.Get(context)
        End If
        ' The security attribute identifier is copied like any other nullable Guid. This method
        ' applies no access rule based on it.
        If Me.CONSTIT_SECURITY_ATTRIBUTEID.Expression IsNot Nothing Then
            fd.CONSTIT_SECURITY_ATTRIBUTEID = Me.CONSTIT_SECURITY_ATTRIBUTEID.Get(context)
        End If
        ' The group type, start date and description are written independently. Setting
        ' GROUPTYPEID does not require or fill in the other two.
        If Me.GROUPTYPEID.Expression IsNot Nothing Then
            fd.GROUPTYPEID = Me.GROUPTYPEID.Get(context)
        End If
        If Me.GROUPSTARTDATE.Expression IsNot Nothing Then
            fd.GROUPSTARTDATE = Me.GROUPSTARTDATE.Get(context)
        End If
        If Me.GROUPDESCRIPTION.Expression IsNot Nothing Then
            fd.GROUPDESCRIPTION = Me.GROUPDESCRIPTION.Get(context)
        End If
        ' A second set of education fields is appended after the group fields. They write to the
        ' same form data object as the earlier EDUCATIONALHISTORY_ block, so together they
        ' describe one education record.
        If Me.EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID.Expression IsNot Nothing Then
            fd.EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID = Me.EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID.Get(context)
        End If
        If Me.EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID.Expression IsNot Nothing Then
            fd.EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID = Me.EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID.Get(context)
        End If
        If Me.EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID.Expression IsNot Nothing Then
            fd.EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID = Me.EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID.Get(context)
        End If
        If Me.EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID.Expression IsNot Nothing Then
            fd.EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID = Me.EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID.Get(context)
        End If
        If Me.EDUCATIONALHISTORY_PREFERREDCLASSYEAR.Expression IsNot Nothing Then
            fd.EDUCATIONALHISTORY_PREFERREDCLASSYEAR = Me.EDUCATIONALHISTORY_PREFERREDCLASSYEAR.Get(context)
        End If
        If Me.EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID.Expression IsNot Nothing Then
            fd.EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID = Me.EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID.Get(context)
        End If
        ' Source date, graduation date and date left are FuzzyDate values copied unchanged. No
        ' ordering between them, such as graduated before left, is enforced here.
        If Me.EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE.Expression IsNot Nothing Then
            fd.EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE = Me.EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE.Get(context)
        End If
        If Me.EDUCATIONALHISTORY_COMMENT.Expression IsNot Nothing Then
            fd.EDUCATIONALHISTORY_COMMENT = Me.EDUCATIONALHISTORY_COMMENT.Get(context)
        End If
        If Me.EDUCATIONALHISTORY_DATEGRADUATED.Expression IsNot Nothing Then
            fd.EDUCATIONALHISTORY_DATEGRADUATED = Me.EDUCATIONALHISTORY_DATEGRADUATED.Get(context)
        End If
        If Me.EDUCATIONALHISTORY_DATELEFT.Expression IsNot Nothing Then
            fd.EDUCATIONALHISTORY_DATELEFT = Me.EDUCATIONALHISTORY_DATELEFT.Get(context)
        End If
        If Me.EDUCATIONALHISTORY_LEVELCODEID.Expression IsNot Nothing Then
            fd.EDUCATIONALHISTORY_LEVELCODEID = Me.EDUCATIONALHISTORY_LEVELCODEID.Get(context)
        End If
        If Me.EDUCATIONALHISTORY_REASONCODEID.Expression IsNot Nothing Then
            fd.EDUCATIONALHISTORY_REASONCODEID = Me.EDUCATIONALHISTORY_REASONCODEID.Get(context)
        End If
        ' The do-not-mail reason is copied even when ADDRESS_DONOTMAIL is unbound or False. The
        ' flag and its reason stay independent in this method.
        If Me.ADDRESS_DONOTMAILREASONCODEID.Expression IsNot Nothing Then
            fd.ADDRESS_DONOTMAILREASONCODEID = Me.ADDRESS_DONOTMAILREASONCODEID.Get(context)
        End If
        ' This is the final assignment. After it the method returns without further validation, so
        ' fd holds the earlier contents plus whatever the bound arguments supplied.
        If Me.PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID.Expression IsNot Nothing Then
            fd.PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID = Me.PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID.Get(context)
        End If


    End Sub
#End Region

#Region " Arguments "
    ''' <summary>
    ''' Each property is an input argument that a designer or XAML binds to an expression. Its type
    ''' fixes what Get returns in AssignValuesToFormData. A property left as an argument with no
    ''' expression counts as unbound there.
    ''' </summary>
    Public Property BATCHNUMBER As System.Activities.InArgument(Of String)

    ''' <summary>
    ''' The argument is typed with the form data's nested enumeration, so workflow expressions must
    ''' produce that enumeration type rather than a raw integer or string.
    ''' </summary>
    Public Property ISORGANIZATION As System.Activities.InArgument(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.ConstituentBatchRowCommitAddFormData.ISORGANIZATIONVALUES)

    Public Property KEYNAME As System.Activities.InArgument(Of String)

    Public Property FIRSTNAME As System.Activities.InArgument(Of String)

    Public Property MIDDLENAME As System.Activities.InArgument(Of String)

    Public Property MAIDENNAME As System.Activities.InArgument(Of String)

    Public Property NICKNAME As System.Activities.InArgument(Of String)

    ''' <summary>
    ''' Nullable(Of Guid) lets a bound expression clear a code selection by yielding Nothing, as
    ''' distinct from leaving the argument unbound.
    ''' </summary>
    Public Property TITLECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

    Public Property SUFFIXCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

    ''' <summary>
    ''' FuzzyDate is used for dates that may be incomplete. The type is taken as it stands, and its
    ''' contents are not inspected in this class.
    ''' </summary>
    Public Property BIRTHDATE As System.Activities.InArgument(Of FuzzyDate)

    Public Property GENDERCODE As System.Activities.InArgument(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.ConstituentBatchRowCommitAddFormData.GENDERCODEVALUES)

    Public Property WEBADDRESS As System.Activities.InArgument(Of String)

    Public Property INDUSTRYCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

    Public Property PARENTCORPID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

    Public Property NUMEMPLOYEES As System.Activities.InArgument(Of System.Nullable(Of Integer))

    Public Property NUMSUBSIDIARIES As System.Activities.InArgument(Of System.Nullable(Of Integer))

    Public Property ADDRESS_ADDRESSTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

    Public Property ADDRESS_COUNTRYID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

    Public Property ADDRESS_ADDRESSBLOCK As System.Activities.InArgument(Of String)

    Public Property ADDRESS_CITY As System.Activities.InArgument(Of String)

    Public Property ADDRESS_STATEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

    Public Property ADDRESS_POSTCODE As System.Activities.InArgument(Of String)

    ''' <summary>
    ''' The Boolean is nullable, so a bound expression can deliberately write Nothing instead of
    ''' True or False.
    ''' </summary>
    Public Property ADDRESS_DONOTMAIL As System.Activities.InArgument(Of System.Nullable(Of Boolean))

    Public Property ADDRESS_COUNTYCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

    Public Property ADDRESS_OMITFROMVALIDATION As System.Activities.InArgument(Of System.Nullable(Of Boolean))

    Public Property ADDRESS_CONGRESSIONALDISTRICTCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

    Public Property ADDRESS_STATEHOUSEDISTRICTCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

    Public Property ADDRESS_STATESENATEDISTRICTCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

    Public Property ADDRESS_LOCALPRECINCTCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

    Public Property ADDRESS_INFOSOURCECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

    Public Property ADDRESS_REGIONCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

    Public Property ADDRESS_LASTVALIDATIONATTEMPTDATE As System.Activities.InArgument(Of System.Nullable(Of Date))

    Public Property ADDRESS_VALIDATIONMESSAGE As System.Activities.InArgument(Of String)

    ''' <summary>
    ''' ADDRESS_CERTIFICATIONDATA is a nullable Integer; its value is passed through without
    ''' interpretation here.
    ''' </summary>
    Public Property ADDRESS_CERTIFICATIONDATA As System.Activities.InArgument(Of System.Nullable(Of Integer))

    Public Property EMAILADDRESS_EMAILADDRESSTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

    Public Property EMAILADDRESS_EMAILADDRESS As System.Activities.InArgument(Of String)

    Public Property CUSTOMIDENTIFIER As System.Activities.InArgument(Of String)

    ''' <summary>
    ''' VALIDATEONLY is nullable, so leaving it unbound and binding it to Nothing have different
    ''' effects on fd.
    ''' </summary>
    Public Property VALIDATEONLY As System.Activities.InArgument(Of System.Nullable(Of Boolean))

    Public Property ADDRESS_CART As System.Activities.InArgument(Of String)

    Public Property ADDRESS_DPC As System.Activities.InArgument(Of String)

    Public Property ADDRESS_LOT As System.Activities.InArgument(Of String)

    ''' <summary>
    ''' MonthDay carries the address start and end values, passed through as given with no range
    ''' check in this class.
    ''' </summary>
    Public Property ADDRESS_STARTDATE As System.Activities.InArgument(Of MonthDay)

    Public Property ADDRESS_ENDDATE As System.Activities.InArgument(Of MonthDay)

    Public Property PRIMARYADDRESSEE_NAMEFORMATTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

    Public Property PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

    Public Property PRIMARYSALUTATION_NAMEFORMATTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

    Public Property PRIMARYSALUTATION_NAMEFORMATFUNCTIONID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

    Public Property ISDECEASED As System.Activities.InArgument(Of System.Nullable(Of Boolean))

    Public Property DECEASEDDATE As System.Activities.InArgument(Of FuzzyDate)

    Public Property EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

    Public Property EDUCATIONALHISTORY_ISPRIMARYRECORD As System.Activities.InArgument(Of System.Nullable(Of Boolean))

    Public Property EDUCATIONALHISTORY_EDUCATIONALHISTORYTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

    Public Property EDUCATIONALHISTORY_EDUCATIONALHISTORYSTATUSCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

    Public Property EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE As System.Activities.InArgument(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.ConstituentBatchRowCommitAddFormData.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES)

    Public Property EDUCATIONALHISTORY_CLASSOF As System.Activities.InArgument(Of System.Nullable(Of Integer))

    Public Property EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

    ''' <summary>
    ''' EDUCATIONALHISTORY_GPA is the one numeric argument here that is not nullable. Its bound
    ''' value therefore always produces a Decimal.
    ''' </summary>
    Public Property EDUCATIONALHISTORY_GPA As System.Activities.InArgument(Of Decimal)

    Public Property EDUCATIONALHISTORY_STARTDATE As System.Activities.InArgument(Of FuzzyDate)

    Public Property EDUCATIONALHISTORY_ENDDATE As System.Activities.InArgument(Of FuzzyDate)

    Public Property EDUCATIONALHISTORY_KNOWNNAME As System.Activities.InArgument(Of String)

    Public Property EDUCATIONALHISTORY_FRATERNITY As System.Activities.InArgument(Of String)

    ''' <summary>
    ''' SPOUSEID points at an existing record, while the SPOUSE_ name properties below describe a
    ''' spouse by name. Both may be bound at once.
    ''' </summary>
    Public Property SPOUSEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

    Public Property SPOUSE_RELATIONSHIPTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

    Public Property SPOUSE_RECIPROCALTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

    Public Property SPOUSE_KEYNAME As System.Activities.InArgument(Of String)

    Public Property SPOUSE_FIRSTNAME As System.Activities.InArgument(Of String)

    Public Property SPOUSE_MIDDLENAME As System.Activities.InArgument(Of String)

    Public Property SPOUSE_MAIDENNAME As System.Activities.InArgument(Of String)

    Public Property SPOUSE_NICKNAME As System.Activities.InArgument(Of String)

    Public Property SPOUSE_TITLECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

    Public Property SPOUSE_SUFFIXCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

    ''' <summary>
    ''' The spouse gender uses its own nested enumeration on the form data type, separate from the
    ''' one used for GENDERCODE.
    ''' </summary>
    Public Property SPOUSE_GENDERCODE As System.Activities.InArgument(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.ConstituentBatchRowCommitAddFormData.SPOUSE_GENDERCODEVALUES)

    Public Property SPOUSE_BIRTHDATE As System.Activities.InArgument(Of FuzzyDate)

    Public Property SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

    Public Property SPOUSE_EMAILADDRESS_EMAILADDRESS As System.Activities.InArgument(Of String)

    ''' <summary>
    ''' The copy flags are nullable, so a workflow can say yes, no, or explicitly nothing for each
    ''' of them.
    ''' </summary>
    Public Property SPOUSE_COPY_ADDRESS As System.Activities.InArgument(Of System.Nullable(Of Boolean))

    Public Property SPOUSE_COPY_PHONENUMBER As System.Activities.InArgument(Of System.Nullable(Of Boolean))

    Public Property SPOUSE_COPY_EMAILADDRESS As System.Activities.InArgument(Of System.Nullable(Of Boolean))

    Public Property PRIMARYBUSINESSID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

    Public Property PRIMARYBUSINESS_RELATIONSHIPTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

    Public Property PRIMARYBUSINESS_RECIPROCALTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

    Public Property PRIMARYBUSINESS_KEYNAME As System.Activities.InArgument(Of String)

    Public Property PRIMARYBUSINESS_PHONE_PHONETYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

    Public Property PRIMARYBUSINESS_PHONE_NUMBER As System.Activities.InArgument(Of String)

    Public Property PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

    Public Property PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS As System.Activities.InArgument(Of String)

    Public Property PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

    Public Property PRIMARYBUSINESS_ADDRESS_COUNTRYID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

    Public Property PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK As System.Activities.InArgument(Of String)

    Public Property PRIMARYBUSINESS_ADDRESS_CITY As System.Activities.InArgument(Of String)

    Public Property PRIMARYBUSINESS_ADDRESS_STATEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

    Public Property PRIMARYBUSINESS_ADDRESS_POSTCODE As System.Activities.InArgument(Of String)

    Public Property PRIMARYBUSINESS_ADDRESS_CART As System.Activities.InArgument(Of String)

    Public Property PRIMARYBUSINESS_ADDRESS_DPC As System.Activities.InArgument(Of String)

    Public Property PRIMARYBUSINESS_ADDRESS_LOT As System.Activities.InArgument(Of String)

    Public Property PRIMARYBUSINESS_ADDRESS_DONOTMAIL As System.Activities.InArgument(Of System.Nullable(Of Boolean))

    Public Property PRIMARYBUSINESS_INDUSTRYCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

    Public Property PRIMARYBUSINESS_NUMEMPLOYEES As System.Activities.InArgument(Of System.Nullable(Of Integer))

    Public Property PRIMARYBUSINESS_NUMSUBSIDIARIES As System.Activities.InArgument(Of System.Nullable(Of Integer))

    Public Property PRIMARYBUSINESS_WEBADDRESS As System.Activities.InArgument(Of String)

    Public Property PRIMARYBUSINESS_PARENTCORPID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

    ''' <summary>
    ''' CONSTIT_SECURITY_ATTRIBUTEID is a nullable Guid and is copied unchanged when bound.
    ''' </summary>
    Public Property CONSTIT_SECURITY_ATTRIBUTEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

    Public Property GROUPTYPEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

    ''' <summary>
    ''' GROUPSTARTDATE is a plain nullable Date rather than a FuzzyDate, so partial dates cannot be
    ''' expressed through it.
    ''' </summary>
    Public Property GROUPSTARTDATE As System.Activities.InArgument(Of System.Nullable(Of Date))

    Public Property GROUPDESCRIPTION As System.Activities.InArgument(Of String)

    Public Property EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

    Public Property EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

    Public Property EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

    Public Property EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

    ''' <summary>
    ''' The preferred class year is a nullable Integer, copied without any range check.
    ''' </summary>
    Public Property EDUCATIONALHISTORY_PREFERREDCLASSYEAR As System.Activities.InArgument(Of System.Nullable(Of Integer))

    Public Property EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

    Public Property EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE As System.Activities.InArgument(Of FuzzyDate)

    Public Property EDUCATIONALHISTORY_COMMENT As System.Activities.InArgument(Of String)

    Public Property EDUCATIONALHISTORY_DATEGRADUATED As System.Activities.InArgument(Of FuzzyDate)

    Public Property EDUCATIONALHISTORY_DATELEFT As System.Activities.InArgument(Of FuzzyDate)

    Public Property EDUCATIONALHISTORY_LEVELCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

    Public Property EDUCATIONALHISTORY_REASONCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

    ''' <summary>
    ''' The do-not-mail reason is a nullable Guid code selection that sits alongside the
    ''' ADDRESS_DONOTMAIL flag.
    ''' </summary>
    Public Property ADDRESS_DONOTMAILREASONCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

    ''' <summary>
    ''' A new form field needs both a property here and a matching If block in
    ''' AssignValuesToFormData. A property without its block can still be bound in a designer, but
    ''' its value never reaches fd.
    ''' </summary>
    Public Property PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

#End Region

End Class

End Namespace

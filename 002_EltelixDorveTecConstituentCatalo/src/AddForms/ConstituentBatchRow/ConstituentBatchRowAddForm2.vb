' Builds a workflow activity that fills a ConstituentBatchRowAddForm2Data object from values bound
' to its workflow arguments. Each field of that data object has a matching InArgument property
' here. AssignValuesToFormData copies an argument into the data object only when the workflow has
' bound an expression to it, so every unbound field keeps whatever value the object already held.
' ExecuteDataFormLoad gets the data object through the web API client's LoadData for a context
' record id. The four CatalogSpec properties return fixed strings that describe the form. The
' AddForm base class calls both overridden methods and supplies the CodeActivityContext they use.
Imports System
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Diagnostics
Imports Eltelix.DorveTec.Constituent.Catalog
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentBatchRow
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.ConstituentBatchRow
    ''' <summary>
    ''' Add Dataform template for Constituent batch records.
    ''' </summary>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentBatchRowAddForm2")>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    <DesignerAttribute(GetType(AddFormDesigner))>
    Public NotInheritable Class ConstituentBatchRowAddForm2
        Inherits AddForm(Of ConstituentBatchRowAddForm2Data)

        ''' <summary>
        ''' Parameterless constructor that only chains to the AddForm base. The DebuggerNonUserCode
        ''' attribute makes the debugger treat it as non-user code and step over it.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()>
        Public Sub New()
            ' No argument gets a default value here, so every value this activity supplies comes
            ' from what a workflow binds to the properties below.
            MyBase.New()
        End Sub

        ''' <summary>
        ''' ISORGANIZATION holds a value of the enum nested in ConstituentBatchRowAddForm2Data, so a
        ''' bound expression must yield that enum type rather than a Boolean or a string. The same
        ''' holds for GENDERCODE, SPOUSE_GENDERCODE and EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE,
        ''' which also use nested enums.
        ''' </summary>
        Public Property ISORGANIZATION As InArgument(Of ConstituentBatchRowAddForm2Data.ISORGANIZATIONVALUES)

        ''' <summary>
        ''' Name parts are plain strings. A bound expression that evaluates to Nothing is still
        ''' copied and replaces any name already in the form data. An unbound argument leaves the
        ''' field untouched.
        ''' </summary>
        Public Property KEYNAME As InArgument(Of String)

        Public Property FIRSTNAME As InArgument(Of String)

        Public Property MIDDLENAME As InArgument(Of String)

        Public Property MAIDENNAME As InArgument(Of String)

        Public Property NICKNAME As InArgument(Of String)

        ''' <summary>
        ''' Code references such as TITLECODEID are Nullable(Of Guid), so an expression may yield
        ''' Nothing to send no code. The Guid is passed through as given and is never looked up or
        ''' checked in this class.
        ''' </summary>
        Public Property TITLECODEID As InArgument(Of Nullable(Of Guid))

        Public Property SUFFIXCODEID As InArgument(Of Nullable(Of Guid))

        ''' <summary>
        ''' BIRTHDATE uses the FuzzyDate type rather than DateTime, and so do DECEASEDDATE,
        ''' SPOUSE_BIRTHDATE and several educational history dates. A bound expression must produce
        ''' a FuzzyDate for each of them.
        ''' </summary>
        Public Property BIRTHDATE As InArgument(Of FuzzyDate)

        Public Property GENDERCODE As InArgument(Of ConstituentBatchRowAddForm2Data.GENDERCODEVALUES)

        ''' <summary>
        ''' Nothing in this class checks these fields against ISORGANIZATION or GENDERCODE. Whatever
        ''' combination the workflow binds is copied as given.
        ''' </summary>
        Public Property WEBADDRESS As InArgument(Of String)

        Public Property INDUSTRYCODEID As InArgument(Of Nullable(Of Guid))

        Public Property PARENTCORPID As InArgument(Of Nullable(Of Guid))

        ''' <summary>
        ''' The counts are Nullable(Of Integer) and no range is enforced here. For example,
        ''' NUMEMPLOYEES bound to -1 sets fd.NUMEMPLOYEES to -1 unchanged.
        ''' </summary>
        Public Property NUMEMPLOYEES As InArgument(Of Nullable(Of Integer))

        Public Property NUMSUBSIDIARIES As InArgument(Of Nullable(Of Integer))

        ''' <summary>
        ''' The ADDRESS_ prefix groups the address fields of the row. Each one is bound and copied
        ''' on its own, so a workflow may supply ADDRESS_CITY without ADDRESS_COUNTRYID, and only
        ''' the city reaches the form data.
        ''' </summary>
        Public Property ADDRESS_ADDRESSTYPECODEID As InArgument(Of Nullable(Of Guid))

        Public Property ADDRESS_COUNTRYID As InArgument(Of Nullable(Of Guid))

        Public Property ADDRESS_ADDRESSBLOCK As InArgument(Of String)

        Public Property ADDRESS_CITY As InArgument(Of String)

        Public Property ADDRESS_STATEID As InArgument(Of Nullable(Of Guid))

        Public Property ADDRESS_POSTCODE As InArgument(Of String)

        ''' <summary>
        ''' ADDRESS_DONOTMAIL is a Nullable(Of Boolean) with three states: True, False and Nothing.
        ''' Binding an expression that yields Nothing sets the field to Nothing, while leaving the
        ''' argument unbound keeps the field's prior value.
        ''' </summary>
        Public Property ADDRESS_DONOTMAIL As InArgument(Of Nullable(Of Boolean))

        Public Property ADDRESS_COUNTYCODEID As InArgument(Of Nullable(Of Guid))

        Public Property ADDRESS_OMITFROMVALIDATION As InArgument(Of Nullable(Of Boolean))

        Public Property ADDRESS_CONGRESSIONALDISTRICTCODEID As InArgument(Of Nullable(Of Guid))

        Public Property ADDRESS_STATEHOUSEDISTRICTCODEID As InArgument(Of Nullable(Of Guid))

        Public Property ADDRESS_STATESENATEDISTRICTCODEID As InArgument(Of Nullable(Of Guid))

        Public Property ADDRESS_LOCALPRECINCTCODEID As InArgument(Of Nullable(Of Guid))

        Public Property ADDRESS_INFOSOURCECODEID As InArgument(Of Nullable(Of Guid))

        Public Property ADDRESS_REGIONCODEID As InArgument(Of Nullable(Of Guid))

        ''' <summary>
        ''' No address validation runs in this class. The message, attempt date and certification
        ''' value are only carried from the workflow into the form data.
        ''' </summary>
        Public Property ADDRESS_VALIDATIONMESSAGE As InArgument(Of String)

        ''' <summary>
        ''' ADDRESS_LASTVALIDATIONATTEMPTDATE is a full Nullable(Of DateTime), unlike the FuzzyDate
        ''' and MonthDay types that other date fields use.
        ''' </summary>
        Public Property ADDRESS_LASTVALIDATIONATTEMPTDATE As InArgument(Of Nullable(Of DateTime))

        Public Property ADDRESS_CERTIFICATIONDATA As InArgument(Of Nullable(Of Integer))

        ''' <summary>
        ''' The email type code and the email text are separate arguments. Binding one does not
        ''' require the other, and neither is checked here.
        ''' </summary>
        Public Property EMAILADDRESS_EMAILADDRESSTYPECODEID As InArgument(Of Nullable(Of Guid))

        Public Property EMAILADDRESS_EMAILADDRESS As InArgument(Of String)

        ''' <summary>
        ''' CUSTOMIDENTIFIER and SEQUENCE are copied like every other field. A duplicate or
        ''' out-of-order SEQUENCE value is not detected in this class.
        ''' </summary>
        Public Property CUSTOMIDENTIFIER As InArgument(Of String)

        Public Property SEQUENCE As InArgument(Of Nullable(Of Integer))

        Public Property ADDRESS_CART As InArgument(Of String)

        Public Property ADDRESS_DPC As InArgument(Of String)

        Public Property ADDRESS_LOT As InArgument(Of String)

        ''' <summary>
        ''' ADDRESS_STARTDATE and ADDRESS_ENDDATE use MonthDay, not a full date. The two are never
        ''' compared here, so an end that falls before the start is passed on unchanged.
        ''' </summary>
        Public Property ADDRESS_STARTDATE As InArgument(Of MonthDay)

        Public Property ADDRESS_ENDDATE As InArgument(Of MonthDay)

        ''' <summary>
        ''' Addressee and salutation each take a type code id and a function id as separate
        ''' Nullable(Of Guid) arguments. Any of the four may be left unbound.
        ''' </summary>
        Public Property PRIMARYADDRESSEE_NAMEFORMATTYPECODEID As InArgument(Of Nullable(Of Guid))

        Public Property PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID As InArgument(Of Nullable(Of Guid))

        Public Property PRIMARYSALUTATION_NAMEFORMATTYPECODEID As InArgument(Of Nullable(Of Guid))

        Public Property PRIMARYSALUTATION_NAMEFORMATFUNCTIONID As InArgument(Of Nullable(Of Guid))

        ''' <summary>
        ''' ISDECEASED and DECEASEDDATE are independent arguments. Binding only DECEASEDDATE copies
        ''' just the date and leaves fd.ISDECEASED at its prior value.
        ''' </summary>
        Public Property ISDECEASED As InArgument(Of Nullable(Of Boolean))

        Public Property DECEASEDDATE As InArgument(Of FuzzyDate)

        ''' <summary>
        ''' The EDUCATIONALHISTORY_ fields here and further below all feed the same form data
        ''' object. They are not grouped into a sub-object; each is a flat field copied on its own.
        ''' </summary>
        Public Property EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID As InArgument(Of Nullable(Of Guid))

        Public Property EDUCATIONALHISTORY_ISPRIMARYRECORD As InArgument(Of Nullable(Of Boolean))

        Public Property EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE As InArgument(Of ConstituentBatchRowAddForm2Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES)

        Public Property EDUCATIONALHISTORY_CLASSOF As InArgument(Of Nullable(Of Integer))

        Public Property EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID As InArgument(Of Nullable(Of Guid))

        Public Property EDUCATIONALHISTORY_STARTDATE As InArgument(Of FuzzyDate)

        ''' <summary>
        ''' SPOUSEID and the SPOUSE_ name fields are separate arguments. When both are bound, this
        ''' class copies both and does not choose between an id and the names.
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

        Public Property SPOUSE_GENDERCODE As InArgument(Of ConstituentBatchRowAddForm2Data.SPOUSE_GENDERCODEVALUES)

        Public Property SPOUSE_BIRTHDATE As InArgument(Of FuzzyDate)

        Public Property SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID As InArgument(Of Nullable(Of Guid))

        Public Property SPOUSE_EMAILADDRESS_EMAILADDRESS As InArgument(Of String)

        ''' <summary>
        ''' The SPOUSE_COPY_ flags are Nullable(Of Boolean) and are only transported here. Nothing
        ''' in this class copies any address, phone or email between records.
        ''' </summary>
        Public Property SPOUSE_COPY_ADDRESS As InArgument(Of Nullable(Of Boolean))

        Public Property SPOUSE_COPY_PHONENUMBER As InArgument(Of Nullable(Of Boolean))

        Public Property SPOUSE_COPY_EMAILADDRESS As InArgument(Of Nullable(Of Boolean))

        ''' <summary>
        ''' The PRIMARYBUSINESS_ fields mirror the main address, email and organization fields in
        ''' flat form. They follow the same bound-only copy rule as every other argument.
        ''' </summary>
        Public Property PRIMARYBUSINESSID As InArgument(Of Nullable(Of Guid))

        Public Property PRIMARYBUSINESS_RELATIONSHIPTYPECODEID As InArgument(Of Nullable(Of Guid))

        Public Property PRIMARYBUSINESS_RECIPROCALTYPECODEID As InArgument(Of Nullable(Of Guid))

        Public Property PRIMARYBUSINESS_KEYNAME As InArgument(Of String)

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

        Public Property PRIMARYBUSINESS_ADDRESS_DONOTMAIL As InArgument(Of Nullable(Of Boolean))

        Public Property PRIMARYBUSINESS_INDUSTRYCODEID As InArgument(Of Nullable(Of Guid))

        Public Property PRIMARYBUSINESS_NUMEMPLOYEES As InArgument(Of Nullable(Of Integer))

        Public Property PRIMARYBUSINESS_NUMSUBSIDIARIES As InArgument(Of Nullable(Of Integer))

        Public Property PRIMARYBUSINESS_WEBADDRESS As InArgument(Of String)

        Public Property PRIMARYBUSINESS_PARENTCORPID As InArgument(Of Nullable(Of Guid))

        ''' <summary>
        ''' The security attribute and group fields are plain nullable values and strings with no
        ''' checks in this class. GROUPSTARTDATE is a full Nullable(Of DateTime).
        ''' </summary>
        Public Property CONSTIT_SECURITY_ATTRIBUTEID As InArgument(Of Nullable(Of Guid))

        Public Property GROUPTYPEID As InArgument(Of Nullable(Of Guid))

        Public Property GROUPSTARTDATE As InArgument(Of Nullable(Of DateTime))

        Public Property GROUPDESCRIPTION As InArgument(Of String)

        ''' <summary>
        ''' These educational history fields are declared after the group fields but follow the same
        ''' pattern. AssignValuesToFormData handles them in this same declaration order.
        ''' </summary>
        Public Property EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID As InArgument(Of Nullable(Of Guid))

        Public Property EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID As InArgument(Of Nullable(Of Guid))

        Public Property EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID As InArgument(Of Nullable(Of Guid))

        Public Property EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID As InArgument(Of Nullable(Of Guid))

        Public Property EDUCATIONALHISTORY_PREFERREDCLASSYEAR As InArgument(Of Nullable(Of Integer))

        Public Property EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID As InArgument(Of Nullable(Of Guid))

        Public Property EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE As InArgument(Of FuzzyDate)

        Public Property EDUCATIONALHISTORY_COMMENT As InArgument(Of String)

        Public Property EDUCATIONALHISTORY_DATEGRADUATED As InArgument(Of FuzzyDate)

        Public Property EDUCATIONALHISTORY_DATELEFT As InArgument(Of FuzzyDate)

        Public Property EDUCATIONALHISTORY_LEVELCODEID As InArgument(Of Nullable(Of Guid))

        Public Property EDUCATIONALHISTORY_REASONCODEID As InArgument(Of Nullable(Of Guid))

        ''' <summary>
        ''' The do-not-mail reason codes sit apart from their DONOTMAIL flags. No check here ties a
        ''' reason to a True flag, so a reason with a False or unbound flag is still copied.
        ''' </summary>
        Public Property ADDRESS_DONOTMAILREASONCODEID As InArgument(Of Nullable(Of Guid))

        Public Property PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID As InArgument(Of Nullable(Of Guid))

        ''' <summary>
        ''' There are two separate primary-organization flags, one for the business fields and one
        ''' for the row itself. They are bound and copied independently.
        ''' </summary>
        Public Property PRIMARYBUSINESS_ISPRIMARYORGANIZATION As InArgument(Of Nullable(Of Boolean))

        Public Property ISPRIMARYORGANIZATION As InArgument(Of Nullable(Of Boolean))

        ''' <summary>
        ''' CONSTITUENT_SITEID is a Nullable(Of Guid). Leaving it unbound keeps whatever site value
        ''' the form data already had.
        ''' </summary>
        Public Property CONSTITUENT_SITEID As InArgument(Of Nullable(Of Guid))

        ''' <summary>
        ''' ADDRESS_HISTORICALSTARTDATE is a full Nullable(Of DateTime) and is separate from the
        ''' MonthDay ADDRESS_STARTDATE. Binding one has no effect on the other.
        ''' </summary>
        Public Property ADDRESS_HISTORICALSTARTDATE As InArgument(Of Nullable(Of DateTime))

        ''' <summary>
        ''' Copies each bound argument into fd, the form data object the base class passes in. For
        ''' each property, a non-Nothing Expression means the workflow bound something, and only
        ''' then does Get(context) evaluate it for the current execution. For example, if KEYNAME is
        ''' bound to a variable holding "Smith" and FIRSTNAME is unbound, fd.KEYNAME becomes "Smith"
        ''' and fd.FIRSTNAME keeps its earlier value.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As ConstituentBatchRowAddForm2Data)
            ' Every line below uses the same guard-then-copy pattern, and no line reads another
            ' field, so the order of the lines does not change the result. A new field needs both
            ' a property above and a matching line here, or its value never reaches fd.
            If Me.ISORGANIZATION.Expression IsNot Nothing Then fd.ISORGANIZATION = Me.ISORGANIZATION.Get(context)
            If Me.KEYNAME.Expression IsNot Nothing Then fd.KEYNAME = Me.KEYNAME.Get(context)
            If Me.FIRSTNAME.Expression IsNot Nothing Then fd.FIRSTNAME = Me.FIRSTNAME.Get(context)
            If Me.MIDDLENAME.Expression IsNot Nothing Then fd.MIDDLENAME = Me.MIDDLENAME.Get(context)
            If Me.MAIDENNAME.Expression IsNot Nothing Then fd.MAIDENNAME = Me.MAIDENNAME.Get(context)
            If Me.NICKNAME.Expression IsNot Nothing Then fd.NICKNAME = Me.NICKNAME.Get(context)
            If Me.TITLECODEID.Expression IsNot Nothing Then fd.TITLECODEID = Me.TITLECODEID.Get(context)
            If Me.SUFFIXCODEID.Expression IsNot Nothing Then fd.SUFFIXCODEID = Me.SUFFIXCODEID.Get(context)
            ' FuzzyDate values are assigned directly, with no conversion to or from DateTime in
            ' this class.
            If Me.BIRTHDATE.Expression IsNot Nothing Then fd.BIRTHDATE = Me.BIRTHDATE.Get(context)
            If Me.GENDERCODE.Expression IsNot Nothing Then fd.GENDERCODE = Me.GENDERCODE.Get(context)
            If Me.WEBADDRESS.Expression IsNot Nothing Then fd.WEBADDRESS = Me.WEBADDRESS.Get(context)
            If Me.INDUSTRYCODEID.Expression IsNot Nothing Then fd.INDUSTRYCODEID = Me.INDUSTRYCODEID.Get(context)
            If Me.PARENTCORPID.Expression IsNot Nothing Then fd.PARENTCORPID = Me.PARENTCORPID.Get(context)
            If Me.NUMEMPLOYEES.Expression IsNot Nothing Then fd.NUMEMPLOYEES = Me.NUMEMPLOYEES.Get(context)
            If Me.NUMSUBSIDIARIES.Expression IsNot Nothing Then fd.NUMSUBSIDIARIES = Me.NUMSUBSIDIARIES.Get(context)
            If Me.ADDRESS_ADDRESSTYPECODEID.Expression IsNot Nothing Then fd.ADDRESS_ADDRESSTYPECODEID = Me.ADDRESS_ADDRESSTYPECODEID.Get(context)
            If Me.ADDRESS_COUNTRYID.Expression IsNot Nothing Then fd.ADDRESS_COUNTRYID = Me.ADDRESS_COUNTRYID.Get(context)
            If Me.ADDRESS_ADDRESSBLOCK.Expression IsNot Nothing Then fd.ADDRESS_ADDRESSBLOCK = Me.ADDRESS_ADDRESSBLOCK.Get(context)
            If Me.ADDRESS_CITY.Expression IsNot Nothing Then fd.ADDRESS_CITY = Me.ADDRESS_CITY.Get(context)
            If Me.ADDRESS_STATEID.Expression IsNot Nothing Then fd.ADDRESS_STATEID = Me.ADDRESS_STATEID.Get(context)
            If Me.ADDRESS_POSTCODE.Expression IsNot Nothing Then fd.ADDRESS_POSTCODE = Me.ADDRESS_POSTCODE.Get(context)
            ' For Nullable(Of Boolean) fields, a bound expression that yields Nothing clears the
            ' value in fd. This differs from the unbound case, which skips the assignment.
            If Me.ADDRESS_DONOTMAIL.Expression IsNot Nothing Then fd.ADDRESS_DONOTMAIL = Me.ADDRESS_DONOTMAIL.Get(context)
            If Me.ADDRESS_COUNTYCODEID.Expression IsNot Nothing Then fd.ADDRESS_COUNTYCODEID = Me.ADDRESS_COUNTYCODEID.Get(context)
            If Me.ADDRESS_OMITFROMVALIDATION.Expression IsNot Nothing Then fd.ADDRESS_OMITFROMVALIDATION = Me.ADDRESS_OMITFROMVALIDATION.Get(context)
            If Me.ADDRESS_CONGRESSIONALDISTRICTCODEID.Expression IsNot Nothing Then fd.ADDRESS_CONGRESSIONALDISTRICTCODEID = Me.ADDRESS_CONGRESSIONALDISTRICTCODEID.Get(context)
            If Me.ADDRESS_STATEHOUSEDISTRICTCODEID.Expression IsNot Nothing Then fd.ADDRESS_STATEHOUSEDISTRICTCODEID = Me.ADDRESS_STATEHOUSEDISTRICTCODEID.Get(context)
            If Me.ADDRESS_STATESENATEDISTRICTCODEID.Expression IsNot Nothing Then fd.ADDRESS_STATESENATEDISTRICTCODEID = Me.ADDRESS_STATESENATEDISTRICTCODEID.Get(context)
            If Me.ADDRESS_LOCALPRECINCTCODEID.Expression IsNot Nothing Then fd.ADDRESS_LOCALPRECINCTCODEID = Me.ADDRESS_LOCALPRECINCTCODEID.Get(context)
            If Me.ADDRESS_INFOSOURCECODEID.Expression IsNot Nothing Then fd.ADDRESS_INFOSOURCECODEID = Me.ADDRESS_INFOSOURCECODEID.Get(context)
            If Me.ADDRESS_REGIONCODEID.Expression IsNot Nothing Then fd.ADDRESS_REGIONCODEID = Me.ADDRESS_REGIONCODEID.Get(context)
            If Me.ADDRESS_VALIDATIONMESSAGE.Expression IsNot Nothing Then fd.ADDRESS_VALIDATIONMESSAGE = Me.ADDRESS_VALIDATIONMESSAGE.Get(context)
            If Me.ADDRESS_LASTVALIDATIONATTEMPTDATE.Expression IsNot Nothing Then fd.ADDRESS_LASTVALIDATIONATTEMPTDATE = Me.ADDRESS_LASTVALIDATIONATTEMPTDATE.Get(context)
            If Me.ADDRESS_CERTIFICATIONDATA.Expression IsNot Nothing Then fd.ADDRESS_CERTIFICATIONDATA = Me.ADDRESS_CERTIFICATIONDATA.Get(context)
            If Me.EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression IsNot Nothing Then fd.EMAILADDRESS_EMAILADDRESSTYPECODEID = Me.EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
            If Me.EMAILADDRESS_EMAILADDRESS.Expression IsNot Nothing Then fd.EMAILADDRESS_EMAILADDRESS = Me.EMAILADDRESS_EMAILADDRESS.Get(context)
            If Me.CUSTOMIDENTIFIER.Expression IsNot Nothing Then fd.CUSTOMIDENTIFIER = Me.CUSTOMIDENTIFIER.Get(context)
            ' SEQUENCE is taken exactly as evaluated. For example, an expression yielding 3 sets
            ' fd.SEQUENCE to 3, with no renumbering.
            If Me.SEQUENCE.Expression IsNot Nothing Then fd.SEQUENCE = Me.SEQUENCE.Get(context)
            If Me.ADDRESS_CART.Expression IsNot Nothing Then fd.ADDRESS_CART = Me.ADDRESS_CART.Get(context)
            If Me.ADDRESS_DPC.Expression IsNot Nothing Then fd.ADDRESS_DPC = Me.ADDRESS_DPC.Get(context)
            If Me.ADDRESS_LOT.Expression IsNot Nothing Then fd.ADDRESS_LOT = Me.ADDRESS_LOT.Get(context)
            ' MonthDay values go straight into fd, so any year the workflow had in mind is not
            ' carried.
            If Me.ADDRESS_STARTDATE.Expression IsNot Nothing Then fd.ADDRESS_STARTDATE = Me.ADDRESS_STARTDATE.Get(context)
            If Me.ADDRESS_ENDDATE.Expression IsNot Nothing Then fd.ADDRESS_ENDDATE = Me.ADDRESS_ENDDATE.Get(context)
            If Me.PRIMARYADDRESSEE_NAMEFORMATTYPECODEID.Expression IsNot Nothing Then fd.PRIMARYADDRESSEE_NAMEFORMATTYPECODEID = Me.PRIMARYADDRESSEE_NAMEFORMATTYPECODEID.Get(context)
            If Me.PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID.Expression IsNot Nothing Then fd.PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID = Me.PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID.Get(context)
            If Me.PRIMARYSALUTATION_NAMEFORMATTYPECODEID.Expression IsNot Nothing Then fd.PRIMARYSALUTATION_NAMEFORMATTYPECODEID = Me.PRIMARYSALUTATION_NAMEFORMATTYPECODEID.Get(context)
            If Me.PRIMARYSALUTATION_NAMEFORMATFUNCTIONID.Expression IsNot Nothing Then fd.PRIMARYSALUTATION_NAMEFORMATFUNCTIONID = Me.PRIMARYSALUTATION_NAMEFORMATFUNCTIONID.Get(context)
            If Me.ISDECEASED.Expression IsNot Nothing Then fd.ISDECEASED = Me.ISDECEASED.Get(context)
            If Me.DECEASEDDATE.Expression IsNot Nothing Then fd.DECEASEDDATE = Me.DECEASEDDATE.Get(context)
            If Me.EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID = Me.EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID.Get(context)
            If Me.EDUCATIONALHISTORY_ISPRIMARYRECORD.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_ISPRIMARYRECORD = Me.EDUCATIONALHISTORY_ISPRIMARYRECORD.Get(context)
            If Me.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE = Me.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE.Get(context)
            If Me.EDUCATIONALHISTORY_CLASSOF.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_CLASSOF = Me.EDUCATIONALHISTORY_CLASSOF.Get(context)
            If Me.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID = Me.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID.Get(context)
            If Me.EDUCATIONALHISTORY_STARTDATE.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_STARTDATE = Me.EDUCATIONALHISTORY_STARTDATE.Get(context)
            ' SPOUSEID and the spouse name lines that follow are guarded separately, so binding
            ' only SPOUSE_KEYNAME fills the name and leaves fd.SPOUSEID as it was.
            If Me.SPOUSEID.Expression IsNot Nothing Then fd.SPOUSEID = Me.SPOUSEID.Get(context)
            If Me.SPOUSE_RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then fd.SPOUSE_RELATIONSHIPTYPECODEID = Me.SPOUSE_RELATIONSHIPTYPECODEID.Get(context)
            If Me.SPOUSE_RECIPROCALTYPECODEID.Expression IsNot Nothing Then fd.SPOUSE_RECIPROCALTYPECODEID = Me.SPOUSE_RECIPROCALTYPECODEID.Get(context)
            If Me.SPOUSE_KEYNAME.Expression IsNot Nothing Then fd.SPOUSE_KEYNAME = Me.SPOUSE_KEYNAME.Get(context)
            If Me.SPOUSE_FIRSTNAME.Expression IsNot Nothing Then fd.SPOUSE_FIRSTNAME = Me.SPOUSE_FIRSTNAME.Get(context)
            If Me.SPOUSE_MIDDLENAME.Expression IsNot Nothing Then fd.SPOUSE_MIDDLENAME = Me.SPOUSE_MIDDLENAME.Get(context)
            If Me.SPOUSE_MAIDENNAME.Expression IsNot Nothing Then fd.SPOUSE_MAIDENNAME = Me.SPOUSE_MAIDENNAME.Get(context)
            If Me.SPOUSE_NICKNAME.Expression IsNot Nothing Then fd.SPOUSE_NICKNAME = Me.SPOUSE_NICKNAME.Get(context)
            If Me.SPOUSE_TITLECODEID.Expression IsNot Nothing Then fd.SPOUSE_TITLECODEID = Me.SPOUSE_TITLECODEID.Get(context)
            If Me.SPOUSE_SUFFIXCODEID.Expression IsNot Nothing Then fd.SPOUSE_SUFFIXCODEID = Me.SPOUSE_SUFFIXCODEID.Get(context)
            If Me.SPOUSE_GENDERCODE.Expression IsNot Nothing Then fd.SPOUSE_GENDERCODE = Me.SPOUSE_GENDERCODE.Get(context)
            If Me.SPOUSE_BIRTHDATE.Expression IsNot Nothing Then fd.SPOUSE_BIRTHDATE = Me.SPOUSE_BIRTHDATE.Get(context)
            If Me.SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression IsNot Nothing Then fd.SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID = Me.SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
            If Me.SPOUSE_EMAILADDRESS_EMAILADDRESS.Expression IsNot Nothing Then fd.SPOUSE_EMAILADDRESS_EMAILADDRESS = Me.SPOUSE_EMAILADDRESS_EMAILADDRESS.Get(context)
            ' The three copy flags are assigned like any other nullable value. Setting them here
            ' only records the choice in fd.
            If Me.SPOUSE_COPY_ADDRESS.Expression IsNot Nothing Then fd.SPOUSE_COPY_ADDRESS = Me.SPOUSE_COPY_ADDRESS.Get(context)
            If Me.SPOUSE_COPY_PHONENUMBER.Expression IsNot Nothing Then fd.SPOUSE_COPY_PHONENUMBER = Me.SPOUSE_COPY_PHONENUMBER.Get(context)
            If Me.SPOUSE_COPY_EMAILADDRESS.Expression IsNot Nothing Then fd.SPOUSE_COPY_EMAILADDRESS = Me.SPOUSE_COPY_EMAILADDRESS.Get(context)
            ' The primary business block is copied field by field. Binding only
            ' PRIMARYBUSINESS_KEYNAME, for example, leaves every other PRIMARYBUSINESS_ field in
            ' fd untouched.
            If Me.PRIMARYBUSINESSID.Expression IsNot Nothing Then fd.PRIMARYBUSINESSID = Me.PRIMARYBUSINESSID.Get(context)
            If Me.PRIMARYBUSINESS_RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_RELATIONSHIPTYPECODEID = Me.PRIMARYBUSINESS_RELATIONSHIPTYPECODEID.Get(context)
            If Me.PRIMARYBUSINESS_RECIPROCALTYPECODEID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_RECIPROCALTYPECODEID = Me.PRIMARYBUSINESS_RECIPROCALTYPECODEID.Get(context)
            If Me.PRIMARYBUSINESS_KEYNAME.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_KEYNAME = Me.PRIMARYBUSINESS_KEYNAME.Get(context)
            If Me.PRIMARYBUSINESS_PHONE_PHONETYPECODEID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_PHONE_PHONETYPECODEID = Me.PRIMARYBUSINESS_PHONE_PHONETYPECODEID.Get(context)
            If Me.PRIMARYBUSINESS_PHONE_NUMBER.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_PHONE_NUMBER = Me.PRIMARYBUSINESS_PHONE_NUMBER.Get(context)
            If Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID = Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
            If Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS = Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS.Get(context)
            If Me.PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID = Me.PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID.Get(context)
            If Me.PRIMARYBUSINESS_ADDRESS_COUNTRYID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ADDRESS_COUNTRYID = Me.PRIMARYBUSINESS_ADDRESS_COUNTRYID.Get(context)
            If Me.PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK = Me.PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK.Get(context)
            If Me.PRIMARYBUSINESS_ADDRESS_CITY.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ADDRESS_CITY = Me.PRIMARYBUSINESS_ADDRESS_CITY.Get(context)
            If Me.PRIMARYBUSINESS_ADDRESS_STATEID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ADDRESS_STATEID = Me.PRIMARYBUSINESS_ADDRESS_STATEID.Get(context)
            If Me.PRIMARYBUSINESS_ADDRESS_POSTCODE.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ADDRESS_POSTCODE = Me.PRIMARYBUSINESS_ADDRESS_POSTCODE.Get(context)
            If Me.PRIMARYBUSINESS_ADDRESS_CART.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ADDRESS_CART = Me.PRIMARYBUSINESS_ADDRESS_CART.Get(context)
            If Me.PRIMARYBUSINESS_ADDRESS_DPC.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ADDRESS_DPC = Me.PRIMARYBUSINESS_ADDRESS_DPC.Get(context)
            If Me.PRIMARYBUSINESS_ADDRESS_LOT.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ADDRESS_LOT = Me.PRIMARYBUSINESS_ADDRESS_LOT.Get(context)
            If Me.PRIMARYBUSINESS_ADDRESS_DONOTMAIL.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ADDRESS_DONOTMAIL = Me.PRIMARYBUSINESS_ADDRESS_DONOTMAIL.Get(context)
            If Me.PRIMARYBUSINESS_INDUSTRYCODEID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_INDUSTRYCODEID = Me.PRIMARYBUSINESS_INDUSTRYCODEID.Get(context)
            If Me.PRIMARYBUSINESS_NUMEMPLOYEES.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_NUMEMPLOYEES = Me.PRIMARYBUSINESS_NUMEMPLOYEES.Get(context)
            If Me.PRIMARYBUSINESS_NUMSUBSIDIARIES.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_NUMSUBSIDIARIES = Me.PRIMARYBUSINESS_NUMSUBSIDIARIES.Get(context)
            If Me.PRIMARYBUSINESS_WEBADDRESS.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_WEBADDRESS = Me.PRIMARYBUSINESS_WEBADDRESS.Get(context)
            If Me.PRIMARYBUSINESS_PARENTCORPID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_PARENTCORPID = Me.PRIMARYBUSINESS_PARENTCORPID.Get(context)
            ' The security attribute id is copied as an opaque Guid. This method does not evaluate
            ' or apply it.
            If Me.CONSTIT_SECURITY_ATTRIBUTEID.Expression IsNot Nothing Then fd.CONSTIT_SECURITY_ATTRIBUTEID = Me.CONSTIT_SECURITY_ATTRIBUTEID.Get(context)
            If Me.GROUPTYPEID.Expression IsNot Nothing Then fd.GROUPTYPEID = Me.GROUPTYPEID.Get(context)
            ' GROUPSTARTDATE is copied as a Nullable(Of DateTime). Any time-of-day part the
            ' expression carries goes into fd unchanged.
            If Me.GROUPSTARTDATE.Expression IsNot Nothing Then fd.GROUPSTARTDATE = Me.GROUPSTARTDATE.Get(context)
            If Me.GROUPDESCRIPTION.Expression IsNot Nothing Then fd.GROUPDESCRIPTION = Me.GROUPDESCRIPTION.Get(context)
            If Me.EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID = Me.EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID.Get(context)
            If Me.EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID = Me.EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID.Get(context)
            If Me.EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID = Me.EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID.Get(context)
            If Me.EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID = Me.EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID.Get(context)
            If Me.EDUCATIONALHISTORY_PREFERREDCLASSYEAR.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_PREFERREDCLASSYEAR = Me.EDUCATIONALHISTORY_PREFERREDCLASSYEAR.Get(context)
            If Me.EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID = Me.EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID.Get(context)
            If Me.EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE = Me.EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE.Get(context)
            If Me.EDUCATIONALHISTORY_COMMENT.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_COMMENT = Me.EDUCATIONALHISTORY_COMMENT.Get(context)
            If Me.EDUCATIONALHISTORY_DATEGRADUATED.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_DATEGRADUATED = Me.EDUCATIONALHISTORY_DATEGRADUATED.Get(context)
            If Me.EDUCATIONALHISTORY_DATELEFT.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_DATELEFT = Me.EDUCATIONALHISTORY_DATELEFT.Get(context)
            If Me.EDUCATIONALHISTORY_LEVELCODEID.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_LEVELCODEID = Me.EDUCATIONALHISTORY_LEVELCODEID.Get(context)
            If Me.EDUCATIONALHISTORY_REASONCODEID.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_REASONCODEID = Me.EDUCATIONALHISTORY_REASONCODEID.Get(context)
            ' The do-not-mail reason is copied whether or not ADDRESS_DONOTMAIL was bound or set
            ' to True.
            If Me.ADDRESS_DONOTMAILREASONCODEID.Expression IsNot Nothing Then fd.ADDRESS_DONOTMAILREASONCODEID = Me.ADDRESS_DONOTMAILREASONCODEID.Get(context)
            If Me.PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID = Me.PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID.Get(context)
            If Me.PRIMARYBUSINESS_ISPRIMARYORGANIZATION.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ISPRIMARYORGANIZATION = Me.PRIMARYBUSINESS_ISPRIMARYORGANIZATION.Get(context)
            If Me.ISPRIMARYORGANIZATION.Expression IsNot Nothing Then fd.ISPRIMARYORGANIZATION = Me.ISPRIMARYORGANIZATION.Get(context)
            If Me.CONSTITUENT_SITEID.Expression IsNot Nothing Then fd.CONSTITUENT_SITEID = Me.CONSTITUENT_SITEID.Get(context)
            ' This is the last field copied. Nothing after it adjusts fd, so fd holds exactly the
            ' bound values over its prior contents.
            If Me.ADDRESS_HISTORICALSTARTDATE.Expression IsNot Nothing Then fd.ADDRESS_HISTORICALSTARTDATE = Me.ADDRESS_HISTORICALSTARTDATE.Get(context)
        End Sub

        ''' <summary>
        ''' Supplies the form data for the given context record id by delegating to the web API
        ''' client. The provider and contextRecordId are passed through unchanged, and whatever
        ''' LoadData returns is handed back to the base class as the form data.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As ConstituentBatchRowAddForm2Data
            ' The Global-qualified path is needed because this activity class has the same simple
            ' name, ConstituentBatchRowAddForm2, as the web API client type. An unqualified name
            ' would resolve to this class instead of the client type.
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentBatchRow.ConstituentBatchRowAddForm2.LoadData(provider, contextRecordId)
        End Function

        ''' <summary>
        ''' The four CatalogSpec properties below return constant strings and have no state or
        ''' inputs.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                ' This form name is fixed and returned the same on every call.
                Return "Constituent Batch Row Add Form 2"
            End Get
        End Property

        ''' <summary>
        ''' This description repeats the class summary text word for word.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                ' Changing this string changes only the description the property reports, not how
                ' the data is loaded or copied.
                Return "Add Dataform template for Constituent batch records."
            End Get
        End Property

        ''' <summary>
        ''' Names the kind of record this form adds.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                ' The record type is a fixed string, independent of the ISORGANIZATION or other
                ' argument values.
                Return "Constituent Batch Row"
            End Get
        End Property

        ''' <summary>
        ''' Names the kind of record the form is opened in context of, which is the record whose id
        ''' arrives as contextRecordId in ExecuteDataFormLoad.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                ' The context record type is fixed as "Batch" for every instance of this activity.
                Return "Batch"
            End Get
        End Property

    End Class
End Namespace

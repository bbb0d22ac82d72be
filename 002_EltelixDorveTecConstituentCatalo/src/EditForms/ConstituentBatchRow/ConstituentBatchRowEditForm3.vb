' Wraps a constituent batch row edit form as a Windows Workflow Foundation activity so that a
' workflow can load a batch row through the web API client and set its fields. Each form field is
' exposed as an optional InArgument property, and ConstituentBatchRowEditForm3Data carries the
' values between the workflow and the form. AssignValuesToFormData copies only the arguments that
' have an expression bound. Unbound fields keep whatever the data object already holds, so values
' already on it, such as those returned by ExecuteDataFormLoad, survive. The three read-only
' properties at the end return fixed catalog metadata strings and hold no state.
Imports System.ComponentModel
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentBatchRow
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI


'ConstituentBatchRowEditForm3

Namespace EditForms.ConstituentBatchRow

    ''' <summary>
    ''' The toolbox attribute pairs an embedded image resource name with the activity's display
    ''' name. The System.ComponentModel Designer attribute links EditFormDesigner to this type for
    ''' design surfaces. The class is NotInheritable, so callers change its behaviour by binding its
    ''' arguments rather than by subclassing it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentBatchRowEditForm3")>
    <Designer(GetType(EditFormDesigner))>
    Public NotInheritable Class ConstituentBatchRowEditForm3
        Inherits EditForm(Of ConstituentBatchRowEditForm3Data)


        ''' <summary>
        ''' Each property is a workflow input whose Expression stays Nothing until a workflow binds
        ''' it. That unbound state is what AssignValuesToFormData tests, so leaving an argument
        ''' unbound is different from binding it to an expression that yields Nothing. The enum type
        ''' here is nested in ConstituentBatchRowEditForm3Data, so the allowed values are defined
        ''' there and not in this class.
        ''' </summary>
        Public Property ISORGANIZATION As InArgument(Of ConstituentBatchRowEditForm3Data.ISORGANIZATIONVALUES)
        ''' <summary>
        ''' The String arguments can be bound to an expression that returns Nothing or an empty
        ''' string, and that value is written to the data object as it is. Nothing in this class
        ''' trims or validates text.
        ''' </summary>
        Public Property KEYNAME As InArgument(Of String)
        Public Property FIRSTNAME As InArgument(Of String)
        Public Property MIDDLENAME As InArgument(Of String)
        Public Property MAIDENNAME As InArgument(Of String)
        Public Property NICKNAME As InArgument(Of String)
        ''' <summary>
        ''' The Guid-valued arguments are Nullable. A bound expression that returns Nothing
        ''' therefore writes Nothing onto the matching field and clears it, while an unbound
        ''' argument leaves the field untouched.
        ''' </summary>
        Public Property TITLECODEID As InArgument(Of System.Nullable(Of Guid))
        Public Property SUFFIXCODEID As InArgument(Of System.Nullable(Of Guid))
        ''' <summary>
        ''' BIRTHDATE uses FuzzyDate rather than Date, so any value bound here must already be a
        ''' FuzzyDate; no conversion from Date happens in this class.
        ''' </summary>
        Public Property BIRTHDATE As InArgument(Of FuzzyDate)
        Public Property GENDERCODE As InArgument(Of ConstituentBatchRowEditForm3Data.GENDERCODEVALUES)
        Public Property WEBADDRESS As InArgument(Of String)
        Public Property INDUSTRYCODEID As InArgument(Of System.Nullable(Of Guid))
        Public Property PARENTCORPID As InArgument(Of System.Nullable(Of Guid))
        ''' <summary>
        ''' NUMEMPLOYEES and NUMSUBSIDIARIES are nullable integers. This class applies no range
        ''' check, so a negative or zero count passes through to the form data unchanged.
        ''' </summary>
        Public Property NUMEMPLOYEES As InArgument(Of System.Nullable(Of Integer))
        Public Property NUMSUBSIDIARIES As InArgument(Of System.Nullable(Of Integer))
        ''' <summary>
        ''' The ADDRESS_ arguments are copied one field at a time. This class imposes no rule that
        ''' an address be complete, so binding only ADDRESS_CITY, for example, sets just that one
        ''' field on the data object.
        ''' </summary>
        Public Property ADDRESS_ADDRESSTYPECODEID As InArgument(Of System.Nullable(Of Guid))
        Public Property ADDRESS_COUNTRYID As InArgument(Of System.Nullable(Of Guid))
        Public Property ADDRESS_ADDRESSBLOCK As InArgument(Of String)
        Public Property ADDRESS_CITY As InArgument(Of String)
        Public Property ADDRESS_STATEID As InArgument(Of System.Nullable(Of Guid))
        Public Property ADDRESS_POSTCODE As InArgument(Of String)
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
        ''' ADDRESS_LASTVALIDATIONATTEMPTDATE is a nullable Date, unlike the FuzzyDate and MonthDay
        ''' fields, so a full date-and-time value is expected here.
        ''' </summary>
        Public Property ADDRESS_LASTVALIDATIONATTEMPTDATE As InArgument(Of System.Nullable(Of Date))
        Public Property ADDRESS_VALIDATIONMESSAGE As InArgument(Of String)
        ''' <summary>
        ''' ADDRESS_CERTIFICATIONDATA is a nullable Integer and is copied as a raw number; this
        ''' class attaches no meaning to its values.
        ''' </summary>
        Public Property ADDRESS_CERTIFICATIONDATA As InArgument(Of System.Nullable(Of Integer))
        Public Property EMAILADDRESS_EMAILADDRESSTYPECODEID As InArgument(Of System.Nullable(Of Guid))
        Public Property EMAILADDRESS_EMAILADDRESS As InArgument(Of String)
        Public Property CUSTOMIDENTIFIER As InArgument(Of String)
        ''' <summary>
        ''' SEQUENCE is copied as given; this class does not check it for uniqueness or order
        ''' against other rows.
        ''' </summary>
        Public Property SEQUENCE As InArgument(Of System.Nullable(Of Integer))
        Public Property ADDRESS_CART As InArgument(Of String)
        Public Property ADDRESS_DPC As InArgument(Of String)
        Public Property ADDRESS_LOT As InArgument(Of String)
        ''' <summary>
        ''' ADDRESS_STARTDATE and ADDRESS_ENDDATE use MonthDay, not Date or FuzzyDate. No check here
        ''' keeps the start before the end.
        ''' </summary>
        Public Property ADDRESS_STARTDATE As InArgument(Of MonthDay)
        Public Property ADDRESS_ENDDATE As InArgument(Of MonthDay)
        ''' <summary>
        ''' The addressee and salutation settings each come as a format type code plus a function
        ''' ID. This class never checks that the two agree, so binding only one of a pair changes
        ''' just that field.
        ''' </summary>
        Public Property PRIMARYADDRESSEE_NAMEFORMATTYPECODEID As InArgument(Of System.Nullable(Of Guid))
        Public Property PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID As InArgument(Of System.Nullable(Of Guid))
        Public Property PRIMARYSALUTATION_NAMEFORMATTYPECODEID As InArgument(Of System.Nullable(Of Guid))
        Public Property PRIMARYSALUTATION_NAMEFORMATFUNCTIONID As InArgument(Of System.Nullable(Of Guid))
        ''' <summary>
        ''' ISDECEASED and DECEASEDDATE are independent arguments. A DECEASEDDATE can be written
        ''' while ISDECEASED stays unbound or False, because this class does not link them.
        ''' </summary>
        Public Property ISDECEASED As InArgument(Of System.Nullable(Of Boolean))
        Public Property DECEASEDDATE As InArgument(Of FuzzyDate)
        Public Property EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID As InArgument(Of System.Nullable(Of Guid))
        Public Property EDUCATIONALHISTORY_ISPRIMARYRECORD As InArgument(Of System.Nullable(Of Boolean))
        Public Property EDUCATIONALHISTORY_EDUCATIONALHISTORYTYPECODEID As InArgument(Of System.Nullable(Of Guid))
        Public Property EDUCATIONALHISTORY_EDUCATIONALHISTORYSTATUSCODEID As InArgument(Of System.Nullable(Of Guid))
        ''' <summary>
        ''' The constituency status argument is typed with an enum nested in
        ''' ConstituentBatchRowEditForm3Data, like ISORGANIZATION and the two gender codes.
        ''' </summary>
        Public Property EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE As InArgument(Of ConstituentBatchRowEditForm3Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES)
        Public Property EDUCATIONALHISTORY_CLASSOF As InArgument(Of System.Nullable(Of Integer))
        Public Property EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID As InArgument(Of System.Nullable(Of Guid))
        ''' <summary>
        ''' EDUCATIONALHISTORY_GPA is a plain Decimal, not Nullable, so once bound it always writes
        ''' a number. In Visual Basic an expression that yields Nothing for a Decimal becomes 0D, so
        ''' a bound GPA writes 0 rather than clearing the field; only leaving the argument unbound
        ''' keeps the existing value.
        ''' </summary>
        Public Property EDUCATIONALHISTORY_GPA As InArgument(Of Decimal)
        ''' <summary>
        ''' The education start and end dates are FuzzyDate values, and nothing here enforces that
        ''' the start precedes the end.
        ''' </summary>
        Public Property EDUCATIONALHISTORY_STARTDATE As InArgument(Of FuzzyDate)
        Public Property EDUCATIONALHISTORY_ENDDATE As InArgument(Of FuzzyDate)
        Public Property EDUCATIONALHISTORY_KNOWNNAME As InArgument(Of String)
        Public Property EDUCATIONALHISTORY_FRATERNITY As InArgument(Of String)
        ''' <summary>
        ''' SPOUSEID and the SPOUSE_ name and detail arguments can all be bound together. This class
        ''' copies every bound one and does not choose between an existing spouse ID and the name
        ''' fields.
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
        Public Property SPOUSE_GENDERCODE As InArgument(Of ConstituentBatchRowEditForm3Data.SPOUSE_GENDERCODEVALUES)
        Public Property SPOUSE_BIRTHDATE As InArgument(Of FuzzyDate)
        Public Property SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID As InArgument(Of System.Nullable(Of Guid))
        Public Property SPOUSE_EMAILADDRESS_EMAILADDRESS As InArgument(Of String)
        ''' <summary>
        ''' The three SPOUSE_COPY_ flags are nullable Booleans and so have three states here:
        ''' unbound leaves the field unchanged, and a bound value writes True, False or Nothing.
        ''' </summary>
        Public Property SPOUSE_COPY_ADDRESS As InArgument(Of System.Nullable(Of Boolean))
        Public Property SPOUSE_COPY_PHONENUMBER As InArgument(Of System.Nullable(Of Boolean))
        Public Property SPOUSE_COPY_EMAILADDRESS As InArgument(Of System.Nullable(Of Boolean))
        ''' <summary>
        ''' The PRIMARYBUSINESS group mirrors the constituent's own organization and address fields
        ''' under its own prefix. These are separate fields on the data object, and this class
        ''' copies nothing between the two groups.
        ''' </summary>
        Public Property PRIMARYBUSINESSID As InArgument(Of System.Nullable(Of Guid))
        Public Property PRIMARYBUSINESS_RELATIONSHIPTYPECODEID As InArgument(Of System.Nullable(Of Guid))
        Public Property PRIMARYBUSINESS_RECIPROCALTYPECODEID As InArgument(Of System.Nullable(Of Guid))
        Public Property PRIMARYBUSINESS_KEYNAME As InArgument(Of String)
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
        Public Property PRIMARYBUSINESS_ADDRESS_CART As InArgument(Of String)
        Public Property PRIMARYBUSINESS_ADDRESS_DPC As InArgument(Of String)
        Public Property PRIMARYBUSINESS_ADDRESS_LOT As InArgument(Of String)
        Public Property PRIMARYBUSINESS_ADDRESS_DONOTMAIL As InArgument(Of System.Nullable(Of Boolean))
        Public Property PRIMARYBUSINESS_INDUSTRYCODEID As InArgument(Of System.Nullable(Of Guid))
        Public Property PRIMARYBUSINESS_NUMEMPLOYEES As InArgument(Of System.Nullable(Of Integer))
        Public Property PRIMARYBUSINESS_NUMSUBSIDIARIES As InArgument(Of System.Nullable(Of Integer))
        Public Property PRIMARYBUSINESS_WEBADDRESS As InArgument(Of String)
        Public Property PRIMARYBUSINESS_PARENTCORPID As InArgument(Of System.Nullable(Of Guid))

        ''' <summary>
        ''' CONSTIT_SECURITY_ATTRIBUTEID stands apart from the field groups above but is handled the
        ''' same way, with its own guarded copy at the end of AssignValuesToFormData.
        ''' </summary>
        Public Property CONSTIT_SECURITY_ATTRIBUTEID As InArgument(Of System.Nullable(Of Guid))


        ''' <summary>
        ''' Copies every bound argument onto the matching property of the
        ''' ConstituentBatchRowEditForm3Data instance, one guarded assignment per argument, in the
        ''' order the properties are declared. No field depends on another, so the order has no
        ''' effect. A newly declared argument also needs its own block here, or its value is
        ''' silently ignored. For example, if KEYNAME is bound to "Smith" and FIRSTNAME is unbound,
        ''' KEYNAME becomes "Smith" and FIRSTNAME keeps its prior value.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As ConstituentBatchRowEditForm3Data)
            ' The test on Expression separates an unbound argument from one bound to an
            ' expression. Only bound arguments are evaluated with Get(context), so unbound fields
            ' keep their current value rather than being reset.
            If ISORGANIZATION.Expression IsNot Nothing Then
                fd.ISORGANIZATION = ISORGANIZATION.Get(context)
            End If
            If KEYNAME.Expression IsNot Nothing Then
                fd.KEYNAME = KEYNAME.Get(context)
            End If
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
            If TITLECODEID.Expression IsNot Nothing Then
                fd.TITLECODEID = TITLECODEID.Get(context)
            End If
            If SUFFIXCODEID.Expression IsNot Nothing Then
                fd.SUFFIXCODEID = SUFFIXCODEID.Get(context)
            End If
            ' BIRTHDATE is assigned as the FuzzyDate object the expression returns, with no
            ' conversion or check.
            If BIRTHDATE.Expression IsNot Nothing Then
                fd.BIRTHDATE = BIRTHDATE.Get(context)
            End If
            If GENDERCODE.Expression IsNot Nothing Then
                fd.GENDERCODE = GENDERCODE.Get(context)
            End If
            If WEBADDRESS.Expression IsNot Nothing Then
                fd.WEBADDRESS = WEBADDRESS.Get(context)
            End If
            If INDUSTRYCODEID.Expression IsNot Nothing Then
                fd.INDUSTRYCODEID = INDUSTRYCODEID.Get(context)
            End If
            If PARENTCORPID.Expression IsNot Nothing Then
                fd.PARENTCORPID = PARENTCORPID.Get(context)
            End If
            If NUMEMPLOYEES.Expression IsNot Nothing Then
                fd.NUMEMPLOYEES = NUMEMPLOYEES.Get(context)
            End If
            If NUMSUBSIDIARIES.Expression IsNot Nothing Then
                fd.NUMSUBSIDIARIES = NUMSUBSIDIARIES.Get(context)
            End If
            ' Address fields are copied individually with no check that country, state and
            ' postcode belong together. Any such consistency rules are left to whatever later
            ' consumes the form data.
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
            If ADDRESS_DONOTMAIL.Expression IsNot Nothing Then
                fd.ADDRESS_DONOTMAIL = ADDRESS_DONOTMAIL.Get(context)
            End If
            If ADDRESS_COUNTYCODEID.Expression IsNot Nothing Then
                fd.ADDRESS_COUNTYCODEID = ADDRESS_COUNTYCODEID.Get(context)
            End If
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
            ' ADDRESS_LASTVALIDATIONATTEMPTDATE and ADDRESS_VALIDATIONMESSAGE are copied like any
            ' other input, so a workflow can set them directly.
            If ADDRESS_LASTVALIDATIONATTEMPTDATE.Expression IsNot Nothing Then
                fd.ADDRESS_LASTVALIDATIONATTEMPTDATE = ADDRESS_LASTVALIDATIONATTEMPTDATE.Get(context)
            End If
            If ADDRESS_VALIDATIONMESSAGE.Expression IsNot Nothing Then
                fd.ADDRESS_VALIDATIONMESSAGE = ADDRESS_VALIDATIONMESSAGE.Get(context)
            End If
            If ADDRESS_CERTIFICATIONDATA.Expression IsNot Nothing Then
                fd.ADDRESS_CERTIFICATIONDATA = ADDRESS_CERTIFICATIONDATA.Get(context)
            End If
            If EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression IsNot Nothing Then
                fd.EMAILADDRESS_EMAILADDRESSTYPECODEID = EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
            End If
            If EMAILADDRESS_EMAILADDRESS.Expression IsNot Nothing Then
                fd.EMAILADDRESS_EMAILADDRESS = EMAILADDRESS_EMAILADDRESS.Get(context)
            End If
            If CUSTOMIDENTIFIER.Expression IsNot Nothing Then
                fd.CUSTOMIDENTIFIER = CUSTOMIDENTIFIER.Get(context)
            End If
            If SEQUENCE.Expression IsNot Nothing Then
                fd.SEQUENCE = SEQUENCE.Get(context)
            End If
            If ADDRESS_CART.Expression IsNot Nothing Then
                fd.ADDRESS_CART = ADDRESS_CART.Get(context)
            End If
            If ADDRESS_DPC.Expression IsNot Nothing Then
                fd.ADDRESS_DPC = ADDRESS_DPC.Get(context)
            End If
            If ADDRESS_LOT.Expression IsNot Nothing Then
                fd.ADDRESS_LOT = ADDRESS_LOT.Get(context)
            End If
            If ADDRESS_STARTDATE.Expression IsNot Nothing Then
                fd.ADDRESS_STARTDATE = ADDRESS_STARTDATE.Get(context)
            End If
            If ADDRESS_ENDDATE.Expression IsNot Nothing Then
                fd.ADDRESS_ENDDATE = ADDRESS_ENDDATE.Get(context)
            End If
            ' Each half of the addressee and salutation format pairs is guarded separately, so a
            ' workflow may update a type code without touching its function ID.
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
            ' ISDECEASED and DECEASEDDATE are guarded and copied separately, so either one can
            ' change without the other.
            If ISDECEASED.Expression IsNot Nothing Then
                fd.ISDECEASED = ISDECEASED.Get(context)
            End If
            If DECEASEDDATE.Expression IsNot Nothing Then
                fd.DECEASEDDATE = DECEASEDDATE.Get(context)
            End If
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
            If EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE.Expression IsNot Nothing Then
                fd.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE = EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE.Get(context)
            End If
            If EDUCATIONALHISTORY_CLASSOF.Expression IsNot Nothing Then
                fd.EDUCATIONALHISTORY_CLASSOF = EDUCATIONALHISTORY_CLASSOF.Get(context)
            End If
            If EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID.Expression IsNot Nothing Then
                fd.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID = EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID.Get(context)
            End If
            ' For example, a GPA argument bound to 3.5 writes 3.5, while one bound to an
            ' expression yielding Nothing writes 0 because the argument type is a non-nullable
            ' Decimal.
            If EDUCATIONALHISTORY_GPA.Expression IsNot Nothing Then
                fd.EDUCATIONALHISTORY_GPA = EDUCATIONALHISTORY_GPA.Get(context)
            End If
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
            ' Spouse fields are copied one by one. When both SPOUSEID and SPOUSE_KEYNAME are
            ' bound, both land on the data object, and this method does not reconcile them.
            If SPOUSEID.Expression IsNot Nothing Then
                fd.SPOUSEID = SPOUSEID.Get(context)
            End If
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
            If SPOUSE_GENDERCODE.Expression IsNot Nothing Then
                fd.SPOUSE_GENDERCODE = SPOUSE_GENDERCODE.Get(context)
            End If
            If SPOUSE_BIRTHDATE.Expression IsNot Nothing Then
                fd.SPOUSE_BIRTHDATE = SPOUSE_BIRTHDATE.Get(context)
            End If
            If SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression IsNot Nothing Then
                fd.SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID = SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
            End If
            If SPOUSE_EMAILADDRESS_EMAILADDRESS.Expression IsNot Nothing Then
                fd.SPOUSE_EMAILADDRESS_EMAILADDRESS = SPOUSE_EMAILADDRESS_EMAILADDRESS.Get(context)
            End If
            ' The copy flags are written only when bound, so an unbound flag keeps whatever value
            ' the data object held before this call.
            If SPOUSE_COPY_ADDRESS.Expression IsNot Nothing Then
                fd.SPOUSE_COPY_ADDRESS = SPOUSE_COPY_ADDRESS.Get(context)
            End If
            If SPOUSE_COPY_PHONENUMBER.Expression IsNot Nothing Then
                fd.SPOUSE_COPY_PHONENUMBER = SPOUSE_COPY_PHONENUMBER.Get(context)
            End If
            If SPOUSE_COPY_EMAILADDRESS.Expression IsNot Nothing Then
                fd.SPOUSE_COPY_EMAILADDRESS = SPOUSE_COPY_EMAILADDRESS.Get(context)
            End If
            ' The primary business ID and its descriptive fields are copied independently, in the
            ' same way as the spouse block.
            If PRIMARYBUSINESSID.Expression IsNot Nothing Then
                fd.PRIMARYBUSINESSID = PRIMARYBUSINESSID.Get(context)
            End If
            If PRIMARYBUSINESS_RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then
                fd.PRIMARYBUSINESS_RELATIONSHIPTYPECODEID = PRIMARYBUSINESS_RELATIONSHIPTYPECODEID.Get(context)
            End If
            If PRIMARYBUSINESS_RECIPROCALTYPECODEID.Expression IsNot Nothing Then
                fd.PRIMARYBUSINESS_RECIPROCALTYPECODEID = PRIMARYBUSINESS_RECIPROCALTYPECODEID.Get(context)
            End If
            If PRIMARYBUSINESS_KEYNAME.Expression IsNot Nothing Then
                fd.PRIMARYBUSINESS_KEYNAME = PRIMARYBUSINESS_KEYNAME.Get(context)
            End If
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
            If PRIMARYBUSINESS_ADDRESS_DONOTMAIL.Expression IsNot Nothing Then
                fd.PRIMARYBUSINESS_ADDRESS_DONOTMAIL = PRIMARYBUSINESS_ADDRESS_DONOTMAIL.Get(context)
            End If
            If PRIMARYBUSINESS_INDUSTRYCODEID.Expression IsNot Nothing Then
                fd.PRIMARYBUSINESS_INDUSTRYCODEID = PRIMARYBUSINESS_INDUSTRYCODEID.Get(context)
            End If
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
            ' This guarded assignment covers the last argument declared, so every InArgument
            ' property in this class has a matching block in this method.
            If CONSTIT_SECURITY_ATTRIBUTEID.Expression IsNot Nothing Then
                fd.CONSTIT_SECURITY_ATTRIBUTEID = CONSTIT_SECURITY_ATTRIBUTEID.Get(context)
            End If
        End Sub

        ''' <summary>
        ''' Delegates the load to the shared LoadData on the web API client's edit form class,
        ''' passing the provider and the record ID unchanged. That call produces the populated data
        ''' object returned here; no fields are adjusted afterwards.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, recordId As String) As ConstituentBatchRowEditForm3Data
            ' The Global prefix is required. This activity class is also named
            ' ConstituentBatchRowEditForm3, and inside the class that bare name resolves to the
            ' activity itself, not to the web API client type. The enclosing namespace also starts
            ' with Eltelix, so an unprefixed Eltelix path could be resolved relative to it.
            ' Global forces resolution from the root namespace.
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentBatchRow.ConstituentBatchRowEditForm3.LoadData(provider, recordId)
        End Function

        ''' <summary>
        ''' Returns a fixed literal. Changing it changes the name every reader of this property
        ''' sees, so keep it in step with whatever catalog entry it is meant to match.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Constituent Batch Row Edit Form 3"
            End Get
        End Property

        ''' <summary>
        ''' Like CatalogSpecName, this returns a fixed description string and does no lookup.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Edit Dataform template for Constituent batch records."
            End Get
        End Property


        ''' <summary>
        ''' Returns a fixed record type string, kept separate from the name and description so each
        ''' can be read on its own.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Constituent Batch Row"
            End Get
        End Property


    End Class
End Namespace

Option Explicit On
Option Strict On

Imports System
Imports System.Activities
Imports System.ComponentModel
Imports System.ComponentModel.Design

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent
Imports Eltelix.DorveTec.Workflow.CatalogActivities


Namespace AddForms.Constituent
''' <summary>
''' Sealed subclass of AddForm specialised to ConstituentBatchRowCommitAddForm2Data. It overrides
''' two members that move data, AssignValuesToFormData and ExecuteDataFormLoad, and four read-only
''' properties that return fixed catalog strings. The Designer attribute attaches AddFormDesigner as
''' its design-time surface.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
<Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentBatchRowCommitAddForm2")>  _
<ComponentModel.Designer(GetType(Workflow.CatalogActivities.AddFormDesigner))> _
Public NotInheritable Class ConstituentBatchRowCommitAddForm2
    Inherits AddForm(Of ConstituentBatchRowCommitAddForm2Data)

    ''' <summary>
    ''' Each argument is an auto-property that stays Nothing until the workflow sets it. A property
    ''' left as an InArgument with no expression counts as "not supplied" in AssignValuesToFormData.
    ''' </summary>
    Public Property BATCHNUMBER() As InArgument(Of String)
    ''' <summary>
    ''' The enum-typed arguments (ISORGANIZATION, GENDERCODE, SPOUSE_GENDERCODE,
    ''' EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE) are not Nullable. A bound expression always
    ''' yields an enum value and can never express "no value", unlike the Nullable arguments.
    ''' </summary>
    Public Property ISORGANIZATION() As InArgument(Of ConstituentBatchRowCommitAddForm2Data.ISORGANIZATIONVALUES)
    ''' <summary>
    ''' KEYNAME is copied with no trimming or conversion. An expression returning "  Example  " is
    ''' stored with its spaces, and one returning Nothing stores Nothing.
    ''' </summary>
    Public Property KEYNAME() As InArgument(Of String)
    ''' <summary>
    ''' FIRSTNAME, MIDDLENAME, MAIDENNAME and NICKNAME are four separate arguments. Binding one
    ''' never writes another name field, so a caller that binds only FIRSTNAME keeps the other three
    ''' as fd already had them.
    ''' </summary>
    Public Property FIRSTNAME() As InArgument(Of String)
    Public Property MIDDLENAME() As InArgument(Of String)
    ''' <summary>
    ''' MAIDENNAME is written whenever it is bound, whatever ISORGANIZATION or GENDERCODE hold. The
    ''' copy never looks at another argument to decide whether to write a field.
    ''' </summary>
    Public Property MAIDENNAME() As InArgument(Of String)
    Public Property NICKNAME() As InArgument(Of String)
    ''' <summary>
    ''' Nullable arguments can carry Nothing. If such an argument is bound and evaluates to Nothing,
    ''' the form field is set to Nothing rather than left unchanged.
    ''' </summary>
    Public Property TITLECODEID() As InArgument(Of System.Nullable(Of System.Guid))
    ''' <summary>
    ''' The argument and the field are both Nullable(Of Guid), so the value passes through
    ''' unchanged. Under Option Strict, changing the field to a plain Guid would stop the assignment
    ''' from compiling, because Nullable to Guid is a narrowing conversion.
    ''' </summary>
    Public Property SUFFIXCODEID() As InArgument(Of System.Nullable(Of System.Guid))
    ''' <summary>
    ''' BIRTHDATE uses the DorveTec FuzzyDate type rather than a Nullable wrapper. The copy hands
    ''' the evaluated value to fd.BIRTHDATE as is, without inspecting or normalising it.
    ''' </summary>
    Public Property BIRTHDATE() As InArgument(Of Eltelix.DorveTec.FuzzyDate)
    ''' <summary>
    ''' GENDERCODE's type is the enum nested in the data class. The argument and fd.GENDERCODE
    ''' therefore share one type, and the assignment needs no cast.
    ''' </summary>
    Public Property GENDERCODE() As InArgument(Of ConstituentBatchRowCommitAddForm2Data.GENDERCODEVALUES)
    ''' <summary>
    ''' WEBADDRESS is a plain String copied verbatim. Nothing here checks its format.
    ''' </summary>
    Public Property WEBADDRESS() As InArgument(Of String)
    ''' <summary>
    ''' INDUSTRYCODEID and PARENTCORPID are written whenever bound. ISORGANIZATION is never
    ''' consulted, so binding them for an individual still sets them in fd.
    ''' </summary>
    Public Property INDUSTRYCODEID() As InArgument(Of System.Nullable(Of System.Guid))
    Public Property PARENTCORPID() As InArgument(Of System.Nullable(Of System.Guid))
    ''' <summary>
    ''' Example: NUMEMPLOYEES bound to an expression yielding 250 sets the field to 250. Yielding
    ''' Nothing sets it to Nothing. With no binding, a prior value such as 40 stays 40. Negative
    ''' numbers pass through too, because no range is checked here.
    ''' </summary>
    Public Property NUMEMPLOYEES() As InArgument(Of System.Nullable(Of Integer))
    Public Property NUMSUBSIDIARIES() As InArgument(Of System.Nullable(Of Integer))
    ''' <summary>
    ''' The ADDRESS_ arguments are copied field by field with no grouping. Binding only ADDRESS_CITY
    ''' changes the city alone and leaves the type, country, state, post code and the rest as fd
    ''' held them.
    ''' </summary>
    Public Property ADDRESS_ADDRESSTYPECODEID() As InArgument(Of System.Nullable(Of System.Guid))
    Public Property ADDRESS_COUNTRYID() As InArgument(Of System.Nullable(Of System.Guid))
    Public Property ADDRESS_ADDRESSBLOCK() As InArgument(Of String)
    Public Property ADDRESS_CITY() As InArgument(Of String)
    ''' <summary>
    ''' ADDRESS_STATEID and ADDRESS_COUNTRYID are separate Nullable Guid ids. The copy does not
    ''' check that the state id belongs with the country id.
    ''' </summary>
    Public Property ADDRESS_STATEID() As InArgument(Of System.Nullable(Of System.Guid))
    Public Property ADDRESS_POSTCODE() As InArgument(Of String)
    ''' <summary>
    ''' ADDRESS_DONOTMAIL has three outcomes. Bound to False writes False, bound to an expression
    ''' yielding Nothing writes Nothing, and unbound keeps the earlier value. False and Nothing stay
    ''' distinct in fd.
    ''' </summary>
    Public Property ADDRESS_DONOTMAIL() As InArgument(Of System.Nullable(Of Boolean))
    Public Property ADDRESS_COUNTYCODEID() As InArgument(Of System.Nullable(Of System.Guid))
    ''' <summary>
    ''' ADDRESS_OMITFROMVALIDATION is carried into fd like any other flag. This class performs no
    ''' address validation itself, so the flag changes nothing here.
    ''' </summary>
    Public Property ADDRESS_OMITFROMVALIDATION() As InArgument(Of System.Nullable(Of Boolean))
    Public Property ADDRESS_CONGRESSIONALDISTRICTCODEID() As InArgument(Of System.Nullable(Of System.Guid))
    Public Property ADDRESS_STATEHOUSEDISTRICTCODEID() As InArgument(Of System.Nullable(Of System.Guid))
    Public Property ADDRESS_STATESENATEDISTRICTCODEID() As InArgument(Of System.Nullable(Of System.Guid))
    Public Property ADDRESS_LOCALPRECINCTCODEID() As InArgument(Of System.Nullable(Of System.Guid))
    ''' <summary>
    ''' ADDRESS_INFOSOURCECODEID and ADDRESS_REGIONCODEID, like the district and precinct ids above
    ''' them, are code ids copied one for one with no lookup.
    ''' </summary>
    Public Property ADDRESS_INFOSOURCECODEID() As InArgument(Of System.Nullable(Of System.Guid))
    Public Property ADDRESS_REGIONCODEID() As InArgument(Of System.Nullable(Of System.Guid))
    ''' <summary>
    ''' ADDRESS_LASTVALIDATIONATTEMPTDATE is a Nullable Date passed through as evaluated. No
    ''' time-of-day or time-zone adjustment happens in this class.
    ''' </summary>
    Public Property ADDRESS_LASTVALIDATIONATTEMPTDATE() As InArgument(Of System.Nullable(Of Date))
    Public Property ADDRESS_VALIDATIONMESSAGE() As InArgument(Of String)
    ''' <summary>
    ''' ADDRESS_CERTIFICATIONDATA is typed Nullable Integer, so only whole numbers or Nothing can
    ''' reach the field from here.
    ''' </summary>
    Public Property ADDRESS_CERTIFICATIONDATA() As InArgument(Of System.Nullable(Of Integer))
    ''' <summary>
    ''' The constituent's email type id and email address are separate arguments. Binding the
    ''' address without the type writes only the address.
    ''' </summary>
    Public Property EMAILADDRESS_EMAILADDRESSTYPECODEID() As InArgument(Of System.Nullable(Of System.Guid))
    Public Property EMAILADDRESS_EMAILADDRESS() As InArgument(Of String)
    ''' <summary>
    ''' CUSTOMIDENTIFIER is copied like the name strings. This class does not compare it against
    ''' anything.
    ''' </summary>
    Public Property CUSTOMIDENTIFIER() As InArgument(Of String)
    Public Property VALIDATEONLY() As InArgument(Of System.Nullable(Of Boolean))
    ''' <summary>
    ''' ADDRESS_CART, ADDRESS_DPC and ADDRESS_LOT are address strings copied individually, each only
    ''' when its own argument is bound.
    ''' </summary>
    Public Property ADDRESS_CART() As InArgument(Of String)
    Public Property ADDRESS_DPC() As InArgument(Of String)
    Public Property ADDRESS_LOT() As InArgument(Of String)
    ''' <summary>
    ''' ADDRESS_STARTDATE and ADDRESS_ENDDATE use the MonthDay type. That differs from the FuzzyDate
    ''' arguments and from the Nullable Date of ADDRESS_HISTORICALSTARTDATE, so a value of one type
    ''' cannot be bound to an argument of another without conversion.
    ''' </summary>
    Public Property ADDRESS_STARTDATE() As InArgument(Of Eltelix.DorveTec.MonthDay)
    Public Property ADDRESS_ENDDATE() As InArgument(Of Eltelix.DorveTec.MonthDay)
    ''' <summary>
    ''' The addressee and the salutation each come as a type-code id and a function id. Any subset
    ''' of these four may be bound, and the copy never requires them in pairs.
    ''' </summary>
    Public Property PRIMARYADDRESSEE_NAMEFORMATTYPECODEID() As InArgument(Of System.Nullable(Of System.Guid))
    Public Property PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID() As InArgument(Of System.Nullable(Of System.Guid))
    Public Property PRIMARYSALUTATION_NAMEFORMATTYPECODEID() As InArgument(Of System.Nullable(Of System.Guid))
    Public Property PRIMARYSALUTATION_NAMEFORMATFUNCTIONID() As InArgument(Of System.Nullable(Of System.Guid))
    ''' <summary>
    ''' ISDECEASED and DECEASEDDATE are independent. Binding DECEASEDDATE alone leaves ISDECEASED at
    ''' whatever fd held, and binding ISDECEASED to False does not clear DECEASEDDATE.
    ''' </summary>
    Public Property ISDECEASED() As InArgument(Of System.Nullable(Of Boolean))
    Public Property DECEASEDDATE() As InArgument(Of Eltelix.DorveTec.FuzzyDate)
    ''' <summary>
    ''' Six educational-history arguments are declared here and twelve more further down. The copy
    ''' follows the same split, and the split has no effect on the result.
    ''' </summary>
    Public Property EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID() As InArgument(Of System.Nullable(Of System.Guid))
    Public Property EDUCATIONALHISTORY_ISPRIMARYRECORD() As InArgument(Of System.Nullable(Of Boolean))
    Public Property EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE() As InArgument(Of ConstituentBatchRowCommitAddForm2Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES)
    ''' <summary>
    ''' EDUCATIONALHISTORY_CLASSOF and EDUCATIONALHISTORY_PREFERREDCLASSYEAR are both Nullable
    ''' Integer and are copied separately, so nothing here keeps them equal.
    ''' </summary>
    Public Property EDUCATIONALHISTORY_CLASSOF() As InArgument(Of System.Nullable(Of Integer))
    Public Property EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID() As InArgument(Of System.Nullable(Of System.Guid))
    Public Property EDUCATIONALHISTORY_STARTDATE() As InArgument(Of Eltelix.DorveTec.FuzzyDate)
    ''' <summary>
    ''' SPOUSEID and the SPOUSE_ name arguments are all copied when bound. Supplying SPOUSEID does
    ''' not suppress SPOUSE_KEYNAME, SPOUSE_FIRSTNAME or the others.
    ''' </summary>
    Public Property SPOUSEID() As InArgument(Of System.Nullable(Of System.Guid))
    Public Property SPOUSE_RELATIONSHIPTYPECODEID() As InArgument(Of System.Nullable(Of System.Guid))
    Public Property SPOUSE_RECIPROCALTYPECODEID() As InArgument(Of System.Nullable(Of System.Guid))
    Public Property SPOUSE_KEYNAME() As InArgument(Of String)
    Public Property SPOUSE_FIRSTNAME() As InArgument(Of String)
    Public Property SPOUSE_MIDDLENAME() As InArgument(Of String)
    Public Property SPOUSE_MAIDENNAME() As InArgument(Of String)
    Public Property SPOUSE_NICKNAME() As InArgument(Of String)
    ''' <summary>
    ''' SPOUSE_TITLECODEID and SPOUSE_SUFFIXCODEID are separate from TITLECODEID and SUFFIXCODEID.
    ''' The constituent's values are never used for the spouse.
    ''' </summary>
    Public Property SPOUSE_TITLECODEID() As InArgument(Of System.Nullable(Of System.Guid))
    Public Property SPOUSE_SUFFIXCODEID() As InArgument(Of System.Nullable(Of System.Guid))
    ''' <summary>
    ''' SPOUSE_GENDERCODE uses its own nested enum, SPOUSE_GENDERCODEVALUES, not GENDERCODEVALUES.
    ''' With Option Strict On, a value of one enum needs an explicit conversion to become the other.
    ''' </summary>
    Public Property SPOUSE_GENDERCODE() As InArgument(Of ConstituentBatchRowCommitAddForm2Data.SPOUSE_GENDERCODEVALUES)
    Public Property SPOUSE_BIRTHDATE() As InArgument(Of Eltelix.DorveTec.FuzzyDate)
    ''' <summary>
    ''' The spouse's email type id and address are copied separately from
    ''' EMAILADDRESS_EMAILADDRESSTYPECODEID and EMAILADDRESS_EMAILADDRESS and never fall back to
    ''' them.
    ''' </summary>
    Public Property SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID() As InArgument(Of System.Nullable(Of System.Guid))
    Public Property SPOUSE_EMAILADDRESS_EMAILADDRESS() As InArgument(Of String)
    Public Property SPOUSE_COPY_ADDRESS() As InArgument(Of System.Nullable(Of Boolean))
    Public Property SPOUSE_COPY_PHONENUMBER() As InArgument(Of System.Nullable(Of Boolean))
    Public Property SPOUSE_COPY_EMAILADDRESS() As InArgument(Of System.Nullable(Of Boolean))
    ''' <summary>
    ''' The PRIMARYBUSINESS_ arguments repeat name, phone, email, address and organisation fields
    ''' under a prefix. Each one maps to the fd field of the same name and to no other.
    ''' </summary>
    Public Property PRIMARYBUSINESSID() As InArgument(Of System.Nullable(Of System.Guid))
    Public Property PRIMARYBUSINESS_RELATIONSHIPTYPECODEID() As InArgument(Of System.Nullable(Of System.Guid))
    Public Property PRIMARYBUSINESS_RECIPROCALTYPECODEID() As InArgument(Of System.Nullable(Of System.Guid))
    Public Property PRIMARYBUSINESS_KEYNAME() As InArgument(Of String)
    ''' <summary>
    ''' PRIMARYBUSINESS_PHONE_PHONETYPECODEID and PRIMARYBUSINESS_PHONE_NUMBER are the only phone
    ''' type and number arguments in the class.
    ''' </summary>
    Public Property PRIMARYBUSINESS_PHONE_PHONETYPECODEID() As InArgument(Of System.Nullable(Of System.Guid))
    Public Property PRIMARYBUSINESS_PHONE_NUMBER() As InArgument(Of String)
    Public Property PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID() As InArgument(Of System.Nullable(Of System.Guid))
    Public Property PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS() As InArgument(Of String)
    ''' <summary>
    ''' The PRIMARYBUSINESS_ADDRESS_ arguments write their own fd fields only. They never fill the
    ''' constituent's ADDRESS_ fields, even when those are unbound.
    ''' </summary>
    Public Property PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID() As InArgument(Of System.Nullable(Of System.Guid))
    Public Property PRIMARYBUSINESS_ADDRESS_COUNTRYID() As InArgument(Of System.Nullable(Of System.Guid))
    Public Property PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK() As InArgument(Of String)
    Public Property PRIMARYBUSINESS_ADDRESS_CITY() As InArgument(Of String)
    Public Property PRIMARYBUSINESS_ADDRESS_STATEID() As InArgument(Of System.Nullable(Of System.Guid))
    Public Property PRIMARYBUSINESS_ADDRESS_POSTCODE() As InArgument(Of String)
    Public Property PRIMARYBUSINESS_ADDRESS_CART() As InArgument(Of String)
    Public Property PRIMARYBUSINESS_ADDRESS_DPC() As InArgument(Of String)
    Public Property PRIMARYBUSINESS_ADDRESS_LOT() As InArgument(Of String)
    ''' <summary>
    ''' PRIMARYBUSINESS_ADDRESS_DONOTMAIL and PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID, which
    ''' is declared further down, are copied independently, the same as the pair for the
    ''' constituent's own address.
    ''' </summary>
    Public Property PRIMARYBUSINESS_ADDRESS_DONOTMAIL() As InArgument(Of System.Nullable(Of Boolean))
    Public Property PRIMARYBUSINESS_INDUSTRYCODEID() As InArgument(Of System.Nullable(Of System.Guid))
    Public Property PRIMARYBUSINESS_NUMEMPLOYEES() As InArgument(Of System.Nullable(Of Integer))
    Public Property PRIMARYBUSINESS_NUMSUBSIDIARIES() As InArgument(Of System.Nullable(Of Integer))
    Public Property PRIMARYBUSINESS_WEBADDRESS() As InArgument(Of String)
    Public Property PRIMARYBUSINESS_PARENTCORPID() As InArgument(Of System.Nullable(Of System.Guid))
    ''' <summary>
    ''' CONSTIT_SECURITY_ATTRIBUTEID and CONSTITUENT_SITEID are Nullable Guid values copied as
    ''' given. This class does not look them up or compare them with anything.
    ''' </summary>
    Public Property CONSTIT_SECURITY_ATTRIBUTEID() As InArgument(Of System.Nullable(Of System.Guid))
    ''' <summary>
    ''' GROUPTYPEID, GROUPSTARTDATE and GROUPDESCRIPTION are three separate arguments. Binding
    ''' GROUPDESCRIPTION alone writes only the description.
    ''' </summary>
    Public Property GROUPTYPEID() As InArgument(Of System.Nullable(Of System.Guid))
    ''' <summary>
    ''' GROUPSTARTDATE is a Nullable Date, a different type from the FuzzyDate used for the
    ''' educational dates.
    ''' </summary>
    Public Property GROUPSTARTDATE() As InArgument(Of System.Nullable(Of Date))
    Public Property GROUPDESCRIPTION() As InArgument(Of String)
    ''' <summary>
    ''' The academic-catalog program and degree ids and the educational program and award code ids
    ''' are four independent arguments. Binding a catalog id does not clear its code-id counterpart,
    ''' or the reverse.
    ''' </summary>
    Public Property EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID() As InArgument(Of System.Nullable(Of System.Guid))
    Public Property EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID() As InArgument(Of System.Nullable(Of System.Guid))
    Public Property EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID() As InArgument(Of System.Nullable(Of System.Guid))
    Public Property EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID() As InArgument(Of System.Nullable(Of System.Guid))
    Public Property EDUCATIONALHISTORY_PREFERREDCLASSYEAR() As InArgument(Of System.Nullable(Of Integer))
    Public Property EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID() As InArgument(Of System.Nullable(Of System.Guid))
    Public Property EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE() As InArgument(Of Eltelix.DorveTec.FuzzyDate)
    ''' <summary>
    ''' EDUCATIONALHISTORY_COMMENT is free text copied verbatim. No length is checked here.
    ''' </summary>
    Public Property EDUCATIONALHISTORY_COMMENT() As InArgument(Of String)
    ''' <summary>
    ''' DATEGRADUATED and DATELEFT are both FuzzyDate and are copied separately. Nothing here checks
    ''' their order against EDUCATIONALHISTORY_STARTDATE.
    ''' </summary>
    Public Property EDUCATIONALHISTORY_DATEGRADUATED() As InArgument(Of Eltelix.DorveTec.FuzzyDate)
    Public Property EDUCATIONALHISTORY_DATELEFT() As InArgument(Of Eltelix.DorveTec.FuzzyDate)
    ''' <summary>
    ''' LEVELCODEID and REASONCODEID close the educational-history arguments. Both are Nullable Guid
    ''' and are copied on their own.
    ''' </summary>
    Public Property EDUCATIONALHISTORY_LEVELCODEID() As InArgument(Of System.Nullable(Of System.Guid))
    Public Property EDUCATIONALHISTORY_REASONCODEID() As InArgument(Of System.Nullable(Of System.Guid))
    ''' <summary>
    ''' ADDRESS_DONOTMAILREASONCODEID is written whenever it is bound, even if ADDRESS_DONOTMAIL is
    ''' unbound or False.
    ''' </summary>
    Public Property ADDRESS_DONOTMAILREASONCODEID() As InArgument(Of System.Nullable(Of System.Guid))
    Public Property PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID() As InArgument(Of System.Nullable(Of System.Guid))
    Public Property PRIMARYBUSINESS_ISPRIMARYORGANIZATION() As InArgument(Of System.Nullable(Of Boolean))
    Public Property ISPRIMARYORGANIZATION() As InArgument(Of System.Nullable(Of Boolean))
    Public Property CONSTITUENT_SITEID() As InArgument(Of System.Nullable(Of System.Guid))
    ''' <summary>
    ''' ADDRESS_HISTORICALSTARTDATE is declared far from the other ADDRESS_ arguments but maps to
    ''' its own fd field like them. Its position in the list has no effect.
    ''' </summary>
    Public Property ADDRESS_HISTORICALSTARTDATE() As InArgument(Of System.Nullable(Of Date))
    ''' <summary>
    ''' PRIMARYMEMBER_COPYCONTACTINFO is a Nullable Boolean passed through. This class copies no
    ''' contact details because of it.
    ''' </summary>
    Public Property PRIMARYMEMBER_COPYCONTACTINFO() As InArgument(Of System.Nullable(Of Boolean))
    ''' <summary>
    ''' PRIMARYBUSINESS_JOBTITLE is a plain string, while the job category and career level that
    ''' follow are Nullable Guid code ids.
    ''' </summary>
    Public Property PRIMARYBUSINESS_JOBTITLE() As InArgument(Of String)
    Public Property PRIMARYBUSINESS_JOBCATEGORYCODEID() As InArgument(Of System.Nullable(Of System.Guid))
    ''' <summary>
    ''' PRIMARYBUSINESS_CAREERLEVELCODEID is the last argument declared, and its block is also the
    ''' last one copied.
    ''' </summary>
    Public Property PRIMARYBUSINESS_CAREERLEVELCODEID() As InArgument(Of System.Nullable(Of System.Guid))

    ''' <summary>
    ''' Copies only the arguments that have an expression bound into the form data. Unbound
    ''' arguments leave their field in fd exactly as it was. Bound arguments overwrite it, even with
    ''' Nothing or an empty string. The test is on the binding, not on the value. Example: FIRSTNAME
    ''' bound to an expression that returns Nothing sets fd.FIRSTNAME to Nothing. FIRSTNAME with no
    ''' expression keeps whatever fd.FIRSTNAME already held. Each block reads one argument and
    ''' writes one field, and no block reads another field. Get(context) evaluates the bound
    ''' expression against this activity's context, so this must run inside the activity's
    ''' execution.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As ConstituentBatchRowCommitAddForm2Data)
        ' Expression is Nothing when no value was bound in the workflow. In that case the field
        ' keeps its current value, which is how "not supplied" differs from "supplied as empty".
        If (Me.BATCHNUMBER.Expression IsNot Nothing) Then
            ' Example: with BATCHNUMBER bound to an expression that yields "B-12", fd.BATCHNUMBER
            ' becomes "B-12". With no binding, the Get call is skipped entirely, so an unbound
            ' argument is never read.
            fd.BATCHNUMBER = Me.BATCHNUMBER.Get(context)
        End If
        ' Once bound, the evaluated enum value always replaces the field. The default member of
        ' the enum is written if the expression produces the type's default.
        If (Me.ISORGANIZATION.Expression IsNot Nothing) Then
            fd.ISORGANIZATION = Me.ISORGANIZATION.Get(context)
        End If
        If (Me.KEYNAME.Expression IsNot Nothing) Then
            ' KEYNAME is written only from its own argument. No block builds it from FIRSTNAME or
            ' the other name parts.
            fd.KEYNAME = Me.KEYNAME.Get(context)
        End If
        If (Me.FIRSTNAME.Expression IsNot Nothing) Then
            fd.FIRSTNAME = Me.FIRSTNAME.Get(context)
        End If
        If (Me.MIDDLENAME.Expression IsNot Nothing) Then
            fd.MIDDLENAME = Me.MIDDLENAME.Get(context)
        End If
        If (Me.MAIDENNAME.Expression IsNot Nothing) Then
            fd.MAIDENNAME = Me.MAIDENNAME.Get(context)
        End If
        If (Me.NICKNAME.Expression IsNot Nothing) Then
            fd.NICKNAME = Me.NICKNAME.Get(context)
        End If
        If (Me.TITLECODEID.Expression IsNot Nothing) Then
            fd.TITLECODEID = Me.TITLECODEID.Get(context)
        End If
        If (Me.SUFFIXCODEID.Expression IsNot Nothing) Then
            fd.SUFFIXCODEID = Me.SUFFIXCODEID.Get(context)
        End If
        If (Me.BIRTHDATE.Expression IsNot Nothing) Then
            fd.BIRTHDATE = Me.BIRTHDATE.Get(context)
        End If
        If (Me.GENDERCODE.Expression IsNot Nothing) Then
            fd.GENDERCODE = Me.GENDERCODE.Get(context)
        End If
        If (Me.WEBADDRESS.Expression IsNot Nothing) Then
            fd.WEBADDRESS = Me.WEBADDRESS.Get(context)
        End If
        If (Me.INDUSTRYCODEID.Expression IsNot Nothing) Then
            fd.INDUSTRYCODEID = Me.INDUSTRYCODEID.Get(context)
        End If
        If (Me.PARENTCORPID.Expression IsNot Nothing) Then
            fd.PARENTCORPID = Me.PARENTCORPID.Get(context)
        End If
        If (Me.NUMEMPLOYEES.Expression IsNot Nothing) Then
            fd.NUMEMPLOYEES = Me.NUMEMPLOYEES.Get(context)
        End If
        If (Me.NUMSUBSIDIARIES.Expression IsNot Nothing) Then
            fd.NUMSUBSIDIARIES = Me.NUMSUBSIDIARIES.Get(context)
        End If
        If (Me.ADDRESS_ADDRESSTYPECODEID.Expression IsNot Nothing) Then
            fd.ADDRESS_ADDRESSTYPECODEID = Me.ADDRESS_ADDRESSTYPECODEID.Get(context)
        End If
        If (Me.ADDRESS_COUNTRYID.Expression IsNot Nothing) Then
            fd.ADDRESS_COUNTRYID = Me.ADDRESS_COUNTRYID.Get(context)
        End If
        If (Me.ADDRESS_ADDRESSBLOCK.Expression IsNot Nothing) Then
            fd.ADDRESS_ADDRESSBLOCK = Me.ADDRESS_ADDRESSBLOCK.Get(context)
        End If
        If (Me.ADDRESS_CITY.Expression IsNot Nothing) Then
            fd.ADDRESS_CITY = Me.ADDRESS_CITY.Get(context)
        End If
        If (Me.ADDRESS_STATEID.Expression IsNot Nothing) Then
            fd.ADDRESS_STATEID = Me.ADDRESS_STATEID.Get(context)
        End If
        If (Me.ADDRESS_POSTCODE.Expression IsNot Nothing) Then
            fd.ADDRESS_POSTCODE = Me.ADDRESS_POSTCODE.Get(context)
        End If
        If (Me.ADDRESS_DONOTMAIL.Expression IsNot Nothing) Then
            fd.ADDRESS_DONOTMAIL = Me.ADDRESS_DONOTMAIL.Get(context)
        End If
        If (Me.ADDRESS_COUNTYCODEID.Expression IsNot Nothing) Then
            fd.ADDRESS_COUNTYCODEID = Me.ADDRESS_COUNTYCODEID.Get(context)
        End If
        If (Me.ADDRESS_OMITFROMVALIDATION.Expression IsNot Nothing) Then
            fd.ADDRESS_OMITFROMVALIDATION = Me.ADDRESS_OMITFROMVALIDATION.Get(context)
        End If
        ' The congressional, state house, state senate and local precinct ids are four blocks with
        ' no shared logic. Each can be set, cleared or left alone separately.
        If (Me.ADDRESS_CONGRESSIONALDISTRICTCODEID.Expression IsNot Nothing) Then
            fd.ADDRESS_CONGRESSIONALDISTRICTCODEID = Me.ADDRESS_CONGRESSIONALDISTRICTCODEID.Get(context)
        End If
        If (Me.ADDRESS_STATEHOUSEDISTRICTCODEID.Expression IsNot Nothing) Then
            fd.ADDRESS_STATEHOUSEDISTRICTCODEID = Me.ADDRESS_STATEHOUSEDISTRICTCODEID.Get(context)
        End If
        If (Me.ADDRESS_STATESENATEDISTRICTCODEID.Expression IsNot Nothing) Then
            fd.ADDRESS_STATESENATEDISTRICTCODEID = Me.ADDRESS_STATESENATEDISTRICTCODEID.Get(context)
        End If
        If (Me.ADDRESS_LOCALPRECINCTCODEID.Expression IsNot Nothing) Then
            fd.ADDRESS_LOCALPRECINCTCODEID = Me.ADDRESS_LOCALPRECINCTCODEID.Get(context)
        End If
        If (Me.ADDRESS_INFOSOURCECODEID.Expression IsNot Nothing) Then
            fd.ADDRESS_INFOSOURCECODEID = Me.ADDRESS_INFOSOURCECODEID.Get(context)
        End If
        If (Me.ADDRESS_REGIONCODEID.Expression IsNot Nothing) Then
            fd.ADDRESS_REGIONCODEID = Me.ADDRESS_REGIONCODEID.Get(context)
        End If
        If (Me.ADDRESS_LASTVALIDATIONATTEMPTDATE.Expression IsNot Nothing) Then
            fd.ADDRESS_LASTVALIDATIONATTEMPTDATE = Me.ADDRESS_LASTVALIDATIONATTEMPTDATE.Get(context)
        End If
        ' ADDRESS_VALIDATIONMESSAGE is stored as given, even when ADDRESS_OMITFROMVALIDATION is
        ' bound to True.
        If (Me.ADDRESS_VALIDATIONMESSAGE.Expression IsNot Nothing) Then
            fd.ADDRESS_VALIDATIONMESSAGE = Me.ADDRESS_VALIDATIONMESSAGE.Get(context)
        End If
        If (Me.ADDRESS_CERTIFICATIONDATA.Expression IsNot Nothing) Then
            fd.ADDRESS_CERTIFICATIONDATA = Me.ADDRESS_CERTIFICATIONDATA.Get(context)
        End If
        If (Me.EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression IsNot Nothing) Then
            fd.EMAILADDRESS_EMAILADDRESSTYPECODEID = Me.EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
        End If
        ' EMAILADDRESS_EMAILADDRESS is copied without format checks. The type id from the block
        ' above is independent of it.
        If (Me.EMAILADDRESS_EMAILADDRESS.Expression IsNot Nothing) Then
            fd.EMAILADDRESS_EMAILADDRESS = Me.EMAILADDRESS_EMAILADDRESS.Get(context)
        End If
        If (Me.CUSTOMIDENTIFIER.Expression IsNot Nothing) Then
            fd.CUSTOMIDENTIFIER = Me.CUSTOMIDENTIFIER.Get(context)
        End If
        ' Assigned like every other field. Nothing here treats VALIDATEONLY differently.
        If (Me.VALIDATEONLY.Expression IsNot Nothing) Then
            fd.VALIDATEONLY = Me.VALIDATEONLY.Get(context)
        End If
        If (Me.ADDRESS_CART.Expression IsNot Nothing) Then
            fd.ADDRESS_CART = Me.ADDRESS_CART.Get(context)
        End If
        If (Me.ADDRESS_DPC.Expression IsNot Nothing) Then
            fd.ADDRESS_DPC = Me.ADDRESS_DPC.Get(context)
        End If
        If (Me.ADDRESS_LOT.Expression IsNot Nothing) Then
            fd.ADDRESS_LOT = Me.ADDRESS_LOT.Get(context)
        End If
        If (Me.ADDRESS_STARTDATE.Expression IsNot Nothing) Then
            fd.ADDRESS_STARTDATE = Me.ADDRESS_STARTDATE.Get(context)
        End If
        ' ADDRESS_ENDDATE is not compared with ADDRESS_STARTDATE here, so an end before the start
        ' passes through unchanged.
        If (Me.ADDRESS_ENDDATE.Expression IsNot Nothing) Then
            fd.ADDRESS_ENDDATE = Me.ADDRESS_ENDDATE.Get(context)
        End If
        If (Me.PRIMARYADDRESSEE_NAMEFORMATTYPECODEID.Expression IsNot Nothing) Then
            fd.PRIMARYADDRESSEE_NAMEFORMATTYPECODEID = Me.PRIMARYADDRESSEE_NAMEFORMATTYPECODEID.Get(context)
        End If
        If (Me.PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID.Expression IsNot Nothing) Then
            fd.PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID = Me.PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID.Get(context)
        End If
        If (Me.PRIMARYSALUTATION_NAMEFORMATTYPECODEID.Expression IsNot Nothing) Then
            fd.PRIMARYSALUTATION_NAMEFORMATTYPECODEID = Me.PRIMARYSALUTATION_NAMEFORMATTYPECODEID.Get(context)
        End If
        If (Me.PRIMARYSALUTATION_NAMEFORMATFUNCTIONID.Expression IsNot Nothing) Then
            fd.PRIMARYSALUTATION_NAMEFORMATFUNCTIONID = Me.PRIMARYSALUTATION_NAMEFORMATFUNCTIONID.Get(context)
        End If
        ' Example: ISDECEASED bound to True sets fd.ISDECEASED to True. The DECEASEDDATE block
        ' that follows runs whatever this value is.
        If (Me.ISDECEASED.Expression IsNot Nothing) Then
            fd.ISDECEASED = Me.ISDECEASED.Get(context)
        End If
        If (Me.DECEASEDDATE.Expression IsNot Nothing) Then
            fd.DECEASEDDATE = Me.DECEASEDDATE.Get(context)
        End If
        If (Me.EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID.Expression IsNot Nothing) Then
            fd.EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID = Me.EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID.Get(context)
        End If
        If (Me.EDUCATIONALHISTORY_ISPRIMARYRECORD.Expression IsNot Nothing) Then
            fd.EDUCATIONALHISTORY_ISPRIMARYRECORD = Me.EDUCATIONALHISTORY_ISPRIMARYRECORD.Get(context)
        End If
        If (Me.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE.Expression IsNot Nothing) Then
            fd.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE = Me.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE.Get(context)
        End If
        If (Me.EDUCATIONALHISTORY_CLASSOF.Expression IsNot Nothing) Then
            fd.EDUCATIONALHISTORY_CLASSOF = Me.EDUCATIONALHISTORY_CLASSOF.Get(context)
        End If
        If (Me.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID.Expression IsNot Nothing) Then
            fd.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID = Me.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID.Get(context)
        End If
        If (Me.EDUCATIONALHISTORY_STARTDATE.Expression IsNot Nothing) Then
            ' EDUCATIONALHISTORY_STARTDATE ends the first run of educational blocks. The remaining
            ' educational fields are copied later, after the primary-business and group blocks.
            fd.EDUCATIONALHISTORY_STARTDATE = Me.EDUCATIONALHISTORY_STARTDATE.Get(context)
        End If
        ' The spouse fields are copied one by one like the rest. The copy flags below are passed
        ' through as given and are not applied to other fields here.
        If (Me.SPOUSEID.Expression IsNot Nothing) Then
            ' SPOUSEID is written before the spouse relationship and reciprocal type ids, but each
            ' of the three is read only from its own argument.
            fd.SPOUSEID = Me.SPOUSEID.Get(context)
        End If
        If (Me.SPOUSE_RELATIONSHIPTYPECODEID.Expression IsNot Nothing) Then
            fd.SPOUSE_RELATIONSHIPTYPECODEID = Me.SPOUSE_RELATIONSHIPTYPECODEID.Get(context)
        End If
        If (Me.SPOUSE_RECIPROCALTYPECODEID.Expression IsNot Nothing) Then
            fd.SPOUSE_RECIPROCALTYPECODEID = Me.SPOUSE_RECIPROCALTYPECODEID.Get(context)
        End If
        If (Me.SPOUSE_KEYNAME.Expression IsNot Nothing) Then
            fd.SPOUSE_KEYNAME = Me.SPOUSE_KEYNAME.Get(context)
        End If
        If (Me.SPOUSE_FIRSTNAME.Expression IsNot Nothing) Then
            fd.SPOUSE_FIRSTNAME = Me.SPOUSE_FIRSTNAME.Get(context)
        End If
        If (Me.SPOUSE_MIDDLENAME.Expression IsNot Nothing) Then
            fd.SPOUSE_MIDDLENAME = Me.SPOUSE_MIDDLENAME.Get(context)
        End If
        If (Me.SPOUSE_MAIDENNAME.Expression IsNot Nothing) Then
            fd.SPOUSE_MAIDENNAME = Me.SPOUSE_MAIDENNAME.Get(context)
        End If
        If (Me.SPOUSE_NICKNAME.Expression IsNot Nothing) Then
            fd.SPOUSE_NICKNAME = Me.SPOUSE_NICKNAME.Get(context)
        End If
        If (Me.SPOUSE_TITLECODEID.Expression IsNot Nothing) Then
            fd.SPOUSE_TITLECODEID = Me.SPOUSE_TITLECODEID.Get(context)
        End If
        If (Me.SPOUSE_SUFFIXCODEID.Expression IsNot Nothing) Then
            fd.SPOUSE_SUFFIXCODEID = Me.SPOUSE_SUFFIXCODEID.Get(context)
        End If
        If (Me.SPOUSE_GENDERCODE.Expression IsNot Nothing) Then
            fd.SPOUSE_GENDERCODE = Me.SPOUSE_GENDERCODE.Get(context)
        End If
        If (Me.SPOUSE_BIRTHDATE.Expression IsNot Nothing) Then
            fd.SPOUSE_BIRTHDATE = Me.SPOUSE_BIRTHDATE.Get(context)
        End If
        If (Me.SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression IsNot Nothing) Then
            fd.SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID = Me.SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
        End If
        If (Me.SPOUSE_EMAILADDRESS_EMAILADDRESS.Expression IsNot Nothing) Then
            fd.SPOUSE_EMAILADDRESS_EMAILADDRESS = Me.SPOUSE_EMAILADDRESS_EMAILADDRESS.Get(context)
        End If
        If (Me.SPOUSE_COPY_ADDRESS.Expression IsNot Nothing) Then
            fd.SPOUSE_COPY_ADDRESS = Me.SPOUSE_COPY_ADDRESS.Get(context)
        End If
        If (Me.SPOUSE_COPY_PHONENUMBER.Expression IsNot Nothing) Then
            fd.SPOUSE_COPY_PHONENUMBER = Me.SPOUSE_COPY_PHONENUMBER.Get(context)
        End If
        If (Me.SPOUSE_COPY_EMAILADDRESS.Expression IsNot Nothing) Then
            fd.SPOUSE_COPY_EMAILADDRESS = Me.SPOUSE_COPY_EMAILADDRESS.Get(context)
        End If
        ' The primary-business fields are copied independently. Supplying PRIMARYBUSINESSID does
        ' not stop the business name, phone, email or address arguments from also being copied.
        If (Me.PRIMARYBUSINESSID.Expression IsNot Nothing) Then
            fd.PRIMARYBUSINESSID = Me.PRIMARYBUSINESSID.Get(context)
        End If
        If (Me.PRIMARYBUSINESS_RELATIONSHIPTYPECODEID.Expression IsNot Nothing) Then
            fd.PRIMARYBUSINESS_RELATIONSHIPTYPECODEID = Me.PRIMARYBUSINESS_RELATIONSHIPTYPECODEID.Get(context)
        End If
        If (Me.PRIMARYBUSINESS_RECIPROCALTYPECODEID.Expression IsNot Nothing) Then
            fd.PRIMARYBUSINESS_RECIPROCALTYPECODEID = Me.PRIMARYBUSINESS_RECIPROCALTYPECODEID.Get(context)
        End If
        If (Me.PRIMARYBUSINESS_KEYNAME.Expression IsNot Nothing) Then
            fd.PRIMARYBUSINESS_KEYNAME = Me.PRIMARYBUSINESS_KEYNAME.Get(context)
        End If
        If (Me.PRIMARYBUSINESS_PHONE_PHONETYPECODEID.Expression IsNot Nothing) Then
            fd.PRIMARYBUSINESS_PHONE_PHONETYPECODEID = Me.PRIMARYBUSINESS_PHONE_PHONETYPECODEID.Get(context)
        End If
        If (Me.PRIMARYBUSINESS_PHONE_NUMBER.Expression IsNot Nothing) Then
            fd.PRIMARYBUSINESS_PHONE_NUMBER = Me.PRIMARYBUSINESS_PHONE_NUMBER.Get(context)
        End If
        If (Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression IsNot Nothing) Then
            fd.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID = Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
        End If
        If (Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS.Expression IsNot Nothing) Then
            fd.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS = Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS.Get(context)
        End If
        If (Me.PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID.Expression IsNot Nothing) Then
            fd.PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID = Me.PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID.Get(context)
        End If
        If (Me.PRIMARYBUSINESS_ADDRESS_COUNTRYID.Expression IsNot Nothing) Then
            fd.PRIMARYBUSINESS_ADDRESS_COUNTRYID = Me.PRIMARYBUSINESS_ADDRESS_COUNTRYID.Get(context)
        End If
        If (Me.PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK.Expression IsNot Nothing) Then
            fd.PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK = Me.PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK.Get(context)
        End If
        If (Me.PRIMARYBUSINESS_ADDRESS_CITY.Expression IsNot Nothing) Then
            fd.PRIMARYBUSINESS_ADDRESS_CITY = Me.PRIMARYBUSINESS_ADDRESS_CITY.Get(context)
        End If
        If (Me.PRIMARYBUSINESS_ADDRESS_STATEID.Expression IsNot Nothing) Then
            fd.PRIMARYBUSINESS_ADDRESS_STATEID = Me.PRIMARYBUSINESS_ADDRESS_STATEID.Get(context)
        End If
        If (Me.PRIMARYBUSINESS_ADDRESS_POSTCODE.Expression IsNot Nothing) Then
            fd.PRIMARYBUSINESS_ADDRESS_POSTCODE = Me.PRIMARYBUSINESS_ADDRESS_POSTCODE.Get(context)
        End If
        If (Me.PRIMARYBUSINESS_ADDRESS_CART.Expression IsNot Nothing) Then
            fd.PRIMARYBUSINESS_ADDRESS_CART = Me.PRIMARYBUSINESS_ADDRESS_CART.Get(context)
        End If
        If (Me.PRIMARYBUSINESS_ADDRESS_DPC.Expression IsNot Nothing) Then
            fd.PRIMARYBUSINESS_ADDRESS_DPC = Me.PRIMARYBUSINESS_ADDRESS_DPC.Get(context)
        End If
        If (Me.PRIMARYBUSINESS_ADDRESS_LOT.Expression IsNot Nothing) Then
            fd.PRIMARYBUSINESS_ADDRESS_LOT = Me.PRIMARYBUSINESS_ADDRESS_LOT.Get(context)
        End If
        ' Bound to True, PRIMARYBUSINESS_ADDRESS_DONOTMAIL writes True. The matching reason code
        ' is copied later in its own block and does not depend on this value.
        If (Me.PRIMARYBUSINESS_ADDRESS_DONOTMAIL.Expression IsNot Nothing) Then
            fd.PRIMARYBUSINESS_ADDRESS_DONOTMAIL = Me.PRIMARYBUSINESS_ADDRESS_DONOTMAIL.Get(context)
        End If
        If (Me.PRIMARYBUSINESS_INDUSTRYCODEID.Expression IsNot Nothing) Then
            fd.PRIMARYBUSINESS_INDUSTRYCODEID = Me.PRIMARYBUSINESS_INDUSTRYCODEID.Get(context)
        End If
        ' PRIMARYBUSINESS_NUMEMPLOYEES and NUMEMPLOYEES are distinct fields, so a value bound for
        ' one never reaches the other.
        If (Me.PRIMARYBUSINESS_NUMEMPLOYEES.Expression IsNot Nothing) Then
            fd.PRIMARYBUSINESS_NUMEMPLOYEES = Me.PRIMARYBUSINESS_NUMEMPLOYEES.Get(context)
        End If
        If (Me.PRIMARYBUSINESS_NUMSUBSIDIARIES.Expression IsNot Nothing) Then
            fd.PRIMARYBUSINESS_NUMSUBSIDIARIES = Me.PRIMARYBUSINESS_NUMSUBSIDIARIES.Get(context)
        End If
        If (Me.PRIMARYBUSINESS_WEBADDRESS.Expression IsNot Nothing) Then
            fd.PRIMARYBUSINESS_WEBADDRESS = Me.PRIMARYBUSINESS_WEBADDRESS.Get(context)
        End If
        If (Me.PRIMARYBUSINESS_PARENTCORPID.Expression IsNot Nothing) Then
            fd.PRIMARYBUSINESS_PARENTCORPID = Me.PRIMARYBUSINESS_PARENTCORPID.Get(context)
        End If
        If (Me.CONSTIT_SECURITY_ATTRIBUTEID.Expression IsNot Nothing) Then
            fd.CONSTIT_SECURITY_ATTRIBUTEID = Me.CONSTIT_SECURITY_ATTRIBUTEID.Get(context)
        End If
        If (Me.GROUPTYPEID.Expression IsNot Nothing) Then
            fd.GROUPTYPEID = Me.GROUPTYPEID.Get(context)
        End If
        ' GROUPSTARTDATE is written as evaluated, with any time-of-day part kept as it is.
        If (Me.GROUPSTARTDATE.Expression IsNot Nothing) Then
            fd.GROUPSTARTDATE = Me.GROUPSTARTDATE.Get(context)
        End If
        ' GROUPDESCRIPTION is stored verbatim. Binding it without GROUPTYPEID leaves the type as
        ' fd held it.
        If (Me.GROUPDESCRIPTION.Expression IsNot Nothing) Then
            fd.GROUPDESCRIPTION = Me.GROUPDESCRIPTION.Get(context)
        End If
        If (Me.EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID.Expression IsNot Nothing) Then
            fd.EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID = Me.EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID.Get(context)
        End If
        If (Me.EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID.Expression IsNot Nothing) Then
            fd.EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID = Me.EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID.Get(context)
        End If
        If (Me.EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID.Expression IsNot Nothing) Then
            fd.EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID = Me.EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID.Get(context)
        End If
        If (Me.EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID.Expression IsNot Nothing) Then
            fd.EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID = Me.EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID.Get(context)
        End If
        If (Me.EDUCATIONALHISTORY_PREFERREDCLASSYEAR.Expression IsNot Nothing) Then
            fd.EDUCATIONALHISTORY_PREFERREDCLASSYEAR = Me.EDUCATIONALHISTORY_PREFERREDCLASSYEAR.Get(context)
        End If
        If (Me.EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID.Expression IsNot Nothing) Then
            fd.EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID = Me.EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID.Get(context)
        End If
        If (Me.EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE.Expression IsNot Nothing) Then
            fd.EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE = Me.EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE.Get(context)
        End If
        If (Me.EDUCATIONALHISTORY_COMMENT.Expression IsNot Nothing) Then
            fd.EDUCATIONALHISTORY_COMMENT = Me.EDUCATIONALHISTORY_COMMENT.Get(context)
        End If
        If (Me.EDUCATIONALHISTORY_DATEGRADUATED.Expression IsNot Nothing) Then
            fd.EDUCATIONALHISTORY_DATEGRADUATED = Me.EDUCATIONALHISTORY_DATEGRADUATED.Get(context)
        End If
        If (Me.EDUCATIONALHISTORY_DATELEFT.Expression IsNot Nothing) Then
            fd.EDUCATIONALHISTORY_DATELEFT = Me.EDUCATIONALHISTORY_DATELEFT.Get(context)
        End If
        If (Me.EDUCATIONALHISTORY_LEVELCODEID.Expression IsNot Nothing) Then
            fd.EDUCATIONALHISTORY_LEVELCODEID = Me.EDUCATIONALHISTORY_LEVELCODEID.Get(context)
        End If
        If (Me.EDUCATIONALHISTORY_REASONCODEID.Expression IsNot Nothing) Then
            fd.EDUCATIONALHISTORY_REASONCODEID = Me.EDUCATIONALHISTORY_REASONCODEID.Get(context)
        End If
        If (Me.ADDRESS_DONOTMAILREASONCODEID.Expression IsNot Nothing) Then
            fd.ADDRESS_DONOTMAILREASONCODEID = Me.ADDRESS_DONOTMAILREASONCODEID.Get(context)
        End If
        If (Me.PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID.Expression IsNot Nothing) Then
            fd.PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID = Me.PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID.Get(context)
        End If
        If (Me.PRIMARYBUSINESS_ISPRIMARYORGANIZATION.Expression IsNot Nothing) Then
            fd.PRIMARYBUSINESS_ISPRIMARYORGANIZATION = Me.PRIMARYBUSINESS_ISPRIMARYORGANIZATION.Get(context)
        End If
        ' ISPRIMARYORGANIZATION and PRIMARYBUSINESS_ISPRIMARYORGANIZATION are separate arguments
        ' and separate fields. Each is copied only from its own binding.
        If (Me.ISPRIMARYORGANIZATION.Expression IsNot Nothing) Then
            fd.ISPRIMARYORGANIZATION = Me.ISPRIMARYORGANIZATION.Get(context)
        End If
        If (Me.CONSTITUENT_SITEID.Expression IsNot Nothing) Then
            fd.CONSTITUENT_SITEID = Me.CONSTITUENT_SITEID.Get(context)
        End If
        If (Me.ADDRESS_HISTORICALSTARTDATE.Expression IsNot Nothing) Then
            fd.ADDRESS_HISTORICALSTARTDATE = Me.ADDRESS_HISTORICALSTARTDATE.Get(context)
        End If
        If (Me.PRIMARYMEMBER_COPYCONTACTINFO.Expression IsNot Nothing) Then
            fd.PRIMARYMEMBER_COPYCONTACTINFO = Me.PRIMARYMEMBER_COPYCONTACTINFO.Get(context)
        End If
        ' Example: PRIMARYBUSINESS_JOBTITLE bound to an expression yielding "Director" writes
        ' "Director". Nothing here derives a job category or career level from it.
        If (Me.PRIMARYBUSINESS_JOBTITLE.Expression IsNot Nothing) Then
            fd.PRIMARYBUSINESS_JOBTITLE = Me.PRIMARYBUSINESS_JOBTITLE.Get(context)
        End If
        If (Me.PRIMARYBUSINESS_JOBCATEGORYCODEID.Expression IsNot Nothing) Then
            fd.PRIMARYBUSINESS_JOBCATEGORYCODEID = Me.PRIMARYBUSINESS_JOBCATEGORYCODEID.Get(context)
        End If
        If (Me.PRIMARYBUSINESS_CAREERLEVELCODEID.Expression IsNot Nothing) Then
            ' After this last block the Sub ends. It returns no value, so its whole effect is the
            ' set of fields written on fd.
            fd.PRIMARYBUSINESS_CAREERLEVELCODEID = Me.PRIMARYBUSINESS_CAREERLEVELCODEID.Get(context)
        End If
    End Sub

    ''' <summary>
    ''' Loads the form's initial data from the web service through the provider. The context and
    ''' contextRecordId parameters are not used. This agrees with CatalogSpecContextRecordType being
    ''' empty, so no record id reaches LoadData.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As ConstituentBatchRowCommitAddForm2Data
        ' Only the provider is passed. Every record gets the same load call whatever batch row is
        ' being committed.
        Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.ConstituentBatchRowCommitAddForm2.LoadData(provider)
    End Function

    ''' <summary>
    ''' Identifies the catalog spec this activity wraps. It reads the same as the web API client
    ''' class name used in ExecuteDataFormLoad, so the two should stay in step.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            ' The same literal is returned on every call. Nothing in this class builds or changes
            ' it.
            Return "Constituent Batch Row Commit Add Form 2"
        End Get
    End Property

    ''' <summary>
    ''' Returns fixed text describing the spec. No code in this class reads the property.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "Adds a constituent record to the system from a given batch."
        End Get
    End Property

    ''' <summary>
    ''' The add form creates records of type "Constituent".
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            ' The literal matches the Constituent segment of this class's namespace. No code here
            ' compares it with anything.
            Return "Constituent"
        End Get
    End Property

    ''' <summary>
    ''' An empty string means the form has no context record type. Callers therefore have no record
    ''' to supply, and ExecuteDataFormLoad ignores contextRecordId.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
        Get
            ' A zero-length literal is returned rather than Nothing, so a caller testing this
            ' property for Nothing gets False.
            Return ""
        End Get
    End Property

End Class

End Namespace

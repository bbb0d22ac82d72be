' Copies values into a constituent batch row form-data object as one step of a workflow, filling
' only the fields the workflow author bound. Each public property is an input argument that can
' hold an expression. When the activity runs, AssignValuesToFormData evaluates each bound
' expression against the current activity context and writes the result onto the same-named
' property of the form data it is given. Unbound arguments are skipped, so those fields keep
' whatever the form data already held. The only state involved is the passed-in form data; the
' argument properties are definitions, and their values exist only while the activity executes.
' With Option Strict On, each assignment compiles only if the argument's type converts to the
' form-data property's type without narrowing.
Option Explicit On 
Option Strict On

Imports System.Activities
Imports Eltelix.DorveTec.Workflow.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentBatchRow
Namespace AddForms.ConstituentBatchRow


''' <summary>
''' The generic base is closed over ConstituentBatchRowAddFormData, so the override below gets that
''' type as fd and can set its properties directly without a cast. NotInheritable stops any further
''' subclass from changing AssignValuesToFormData. The second attribute takes a type, a resource
''' name and display text. To add a field, declare another InArgument property above and add a
''' matching If block below. A property with no block is accepted as an argument but is never
''' copied.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
 ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentBatchRowAddForm (Assign Values)")>  _
Public NotInheritable Class ConstituentBatchRowAddFormAssignValues
    Inherits FormDataAssignValues(Of ConstituentBatchRowAddFormData)

    ' FIELD:ISORGANIZATION
    Public Property ISORGANIZATION As InArgument(Of ConstituentBatchRowAddFormData.ISORGANIZATIONVALUES)
    ' FIELD:KEYNAME
    Public Property KEYNAME As InArgument(Of String)
    ' FIELD:FIRSTNAME
    Public Property FIRSTNAME As InArgument(Of String)
    ' FIELD:MIDDLENAME
    Public Property MIDDLENAME As InArgument(Of String)
    ' FIELD:MAIDENNAME
    Public Property MAIDENNAME As InArgument(Of String)
    ' FIELD:NICKNAME
    Public Property NICKNAME As InArgument(Of String)
    ' FIELD:TITLECODEID
    Public Property TITLECODEID As InArgument(Of Guid?)
    ' FIELD:SUFFIXCODEID
    Public Property SUFFIXCODEID As InArgument(Of Guid?)
    ' FIELD:BIRTHDATE
    Public Property BIRTHDATE As InArgument(Of FuzzyDate)
    ' FIELD:GENDERCODE
    Public Property GENDERCODE As InArgument(Of ConstituentBatchRowAddFormData.GENDERCODEVALUES)
    ' FIELD:WEBADDRESS
    Public Property WEBADDRESS As InArgument(Of String)
    ' FIELD:INDUSTRYCODEID
    Public Property INDUSTRYCODEID As InArgument(Of Guid?)
    ' FIELD:PARENTCORPID
    Public Property PARENTCORPID As InArgument(Of Guid?)
    ' FIELD:NUMEMPLOYEES
    Public Property NUMEMPLOYEES As InArgument(Of Integer?)
    ' FIELD:NUMSUBSIDIARIES
    Public Property NUMSUBSIDIARIES As InArgument(Of Integer?)
    ' FIELD:ADDRESS_ADDRESSTYPECODEID
    Public Property ADDRESS_ADDRESSTYPECODEID As InArgument(Of Guid?)
    ' FIELD:ADDRESS_COUNTRYID
    Public Property ADDRESS_COUNTRYID As InArgument(Of Guid?)
    ' FIELD:ADDRESS_ADDRESSBLOCK
    Public Property ADDRESS_ADDRESSBLOCK As InArgument(Of String)
    ' FIELD:ADDRESS_CITY
    Public Property ADDRESS_CITY As InArgument(Of String)
    ' FIELD:ADDRESS_STATEID
    Public Property ADDRESS_STATEID As InArgument(Of Guid?)
    ' FIELD:ADDRESS_POSTCODE
    Public Property ADDRESS_POSTCODE As InArgument(Of String)
    ' FIELD:ADDRESS_DONOTMAIL
    Public Property ADDRESS_DONOTMAIL As InArgument(Of Boolean?)
    ' FIELD:ADDRESS_COUNTYCODEID
    Public Property ADDRESS_COUNTYCODEID As InArgument(Of Guid?)
    ' FIELD:ADDRESS_OMITFROMVALIDATION
    Public Property ADDRESS_OMITFROMVALIDATION As InArgument(Of Boolean?)
    ' FIELD:ADDRESS_CONGRESSIONALDISTRICTCODEID
    Public Property ADDRESS_CONGRESSIONALDISTRICTCODEID As InArgument(Of Guid?)
    ' FIELD:ADDRESS_STATEHOUSEDISTRICTCODEID
    Public Property ADDRESS_STATEHOUSEDISTRICTCODEID As InArgument(Of Guid?)
    ' FIELD:ADDRESS_STATESENATEDISTRICTCODEID
    Public Property ADDRESS_STATESENATEDISTRICTCODEID As InArgument(Of Guid?)
    ' FIELD:ADDRESS_LOCALPRECINCTCODEID
    Public Property ADDRESS_LOCALPRECINCTCODEID As InArgument(Of Guid?)
    ' FIELD:ADDRESS_INFOSOURCECODEID
    Public Property ADDRESS_INFOSOURCECODEID As InArgument(Of Guid?)
    ' FIELD:ADDRESS_REGIONCODEID
    Public Property ADDRESS_REGIONCODEID As InArgument(Of Guid?)
    ' FIELD:ADDRESS_VALIDATIONMESSAGE
    Public Property ADDRESS_VALIDATIONMESSAGE As InArgument(Of String)
    ' FIELD:ADDRESS_LASTVALIDATIONATTEMPTDATE
    Public Property ADDRESS_LASTVALIDATIONATTEMPTDATE As InArgument(Of Date?)
    ' FIELD:ADDRESS_CERTIFICATIONDATA
    Public Property ADDRESS_CERTIFICATIONDATA As InArgument(Of Integer?)
    ' FIELD:EMAILADDRESS_EMAILADDRESSTYPECODEID
    Public Property EMAILADDRESS_EMAILADDRESSTYPECODEID As InArgument(Of Guid?)
    ' FIELD:EMAILADDRESS_EMAILADDRESS
    Public Property EMAILADDRESS_EMAILADDRESS As InArgument(Of String)
    ' FIELD:CUSTOMIDENTIFIER
    Public Property CUSTOMIDENTIFIER As InArgument(Of String)
    ' FIELD:SEQUENCE
    Public Property SEQUENCE As InArgument(Of Integer?)
    ' FIELD:ADDRESS_CART
    Public Property ADDRESS_CART As InArgument(Of String)
    ' FIELD:ADDRESS_DPC
    Public Property ADDRESS_DPC As InArgument(Of String)
    ' FIELD:ADDRESS_LOT
    Public Property ADDRESS_LOT As InArgument(Of String)
    ' FIELD:ADDRESS_STARTDATE
    Public Property ADDRESS_STARTDATE As InArgument(Of MonthDay)
    ' FIELD:ADDRESS_ENDDATE
    Public Property ADDRESS_ENDDATE As InArgument(Of MonthDay)
    ' FIELD:PRIMARYADDRESSEE_NAMEFORMATTYPECODEID
    Public Property PRIMARYADDRESSEE_NAMEFORMATTYPECODEID As InArgument(Of Guid?)
    ' FIELD:PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID
    Public Property PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID As InArgument(Of Guid?)
    ' FIELD:PRIMARYSALUTATION_NAMEFORMATTYPECODEID
    Public Property PRIMARYSALUTATION_NAMEFORMATTYPECODEID As InArgument(Of Guid?)
    ' FIELD:PRIMARYSALUTATION_NAMEFORMATFUNCTIONID
    Public Property PRIMARYSALUTATION_NAMEFORMATFUNCTIONID As InArgument(Of Guid?)
    ' FIELD:ISDECEASED
    Public Property ISDECEASED As InArgument(Of Boolean?)
    ' FIELD:DECEASEDDATE
    Public Property DECEASEDDATE As InArgument(Of FuzzyDate)
    ' FIELD:EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID
    Public Property EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID As InArgument(Of Guid?)
    ' FIELD:EDUCATIONALHISTORY_ISPRIMARYRECORD
    Public Property EDUCATIONALHISTORY_ISPRIMARYRECORD As InArgument(Of Boolean?)
    ' FIELD:EDUCATIONALHISTORY_EDUCATIONALHISTORYTYPECODEID
    Public Property EDUCATIONALHISTORY_EDUCATIONALHISTORYTYPECODEID As InArgument(Of Guid?)
    ' FIELD:EDUCATIONALHISTORY_EDUCATIONALHISTORYSTATUSCODEID
    Public Property EDUCATIONALHISTORY_EDUCATIONALHISTORYSTATUSCODEID As InArgument(Of Guid?)
    ' FIELD:EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE
    Public Property EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE As InArgument(Of ConstituentBatchRowAddFormData.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES)
    ' FIELD:EDUCATIONALHISTORY_CLASSOF
    Public Property EDUCATIONALHISTORY_CLASSOF As InArgument(Of Integer?)
    ' FIELD:EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID
    Public Property EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID As InArgument(Of Guid?)
    ' FIELD:EDUCATIONALHISTORY_GPA
    Public Property EDUCATIONALHISTORY_GPA As InArgument(Of Decimal)
    ' FIELD:EDUCATIONALHISTORY_STARTDATE
    Public Property EDUCATIONALHISTORY_STARTDATE As InArgument(Of FuzzyDate)
    ' FIELD:EDUCATIONALHISTORY_ENDDATE
    Public Property EDUCATIONALHISTORY_ENDDATE As InArgument(Of FuzzyDate)
    ' FIELD:EDUCATIONALHISTORY_KNOWNNAME
    Public Property EDUCATIONALHISTORY_KNOWNNAME As InArgument(Of String)
    ' FIELD:EDUCATIONALHISTORY_FRATERNITY
    Public Property EDUCATIONALHISTORY_FRATERNITY As InArgument(Of String)
    ' FIELD:SPOUSEID
    Public Property SPOUSEID As InArgument(Of Guid?)
    ' FIELD:SPOUSE_RELATIONSHIPTYPECODEID
    Public Property SPOUSE_RELATIONSHIPTYPECODEID As InArgument(Of Guid?)
    ' FIELD:SPOUSE_RECIPROCALTYPECODEID
    Public Property SPOUSE_RECIPROCALTYPECODEID As InArgument(Of Guid?)
    ' FIELD:SPOUSE_KEYNAME
    Public Property SPOUSE_KEYNAME As InArgument(Of String)
    ' FIELD:SPOUSE_FIRSTNAME
    Public Property SPOUSE_FIRSTNAME As InArgument(Of String)
    ' FIELD:SPOUSE_MIDDLENAME
    Public Property SPOUSE_MIDDLENAME As InArgument(Of String)
    ' FIELD:SPOUSE_MAIDENNAME
    Public Property SPOUSE_MAIDENNAME As InArgument(Of String)
    ' FIELD:SPOUSE_NICKNAME
    Public Property SPOUSE_NICKNAME As InArgument(Of String)
    ' FIELD:SPOUSE_TITLECODEID
    Public Property SPOUSE_TITLECODEID As InArgument(Of Guid?)
    ' FIELD:SPOUSE_SUFFIXCODEID
    Public Property SPOUSE_SUFFIXCODEID As InArgument(Of Guid?)
    ' FIELD:SPOUSE_GENDERCODE
    Public Property SPOUSE_GENDERCODE As InArgument(Of ConstituentBatchRowAddFormData.SPOUSE_GENDERCODEVALUES)
    ' FIELD:SPOUSE_BIRTHDATE
    Public Property SPOUSE_BIRTHDATE As InArgument(Of FuzzyDate)
    ' FIELD:SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID
    Public Property SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID As InArgument(Of Guid?)
    ' FIELD:SPOUSE_EMAILADDRESS_EMAILADDRESS
    Public Property SPOUSE_EMAILADDRESS_EMAILADDRESS As InArgument(Of String)
    ' FIELD:SPOUSE_COPY_ADDRESS
    Public Property SPOUSE_COPY_ADDRESS As InArgument(Of Boolean?)
    ' FIELD:SPOUSE_COPY_PHONENUMBER
    Public Property SPOUSE_COPY_PHONENUMBER As InArgument(Of Boolean?)
    ' FIELD:SPOUSE_COPY_EMAILADDRESS
    Public Property SPOUSE_COPY_EMAILADDRESS As InArgument(Of Boolean?)
    ' FIELD:PRIMARYBUSINESSID
    Public Property PRIMARYBUSINESSID As InArgument(Of Guid?)
    ' FIELD:PRIMARYBUSINESS_RELATIONSHIPTYPECODEID
    Public Property PRIMARYBUSINESS_RELATIONSHIPTYPECODEID As InArgument(Of Guid?)
    ' FIELD:PRIMARYBUSINESS_RECIPROCALTYPECODEID
    Public Property PRIMARYBUSINESS_RECIPROCALTYPECODEID As InArgument(Of Guid?)
    ' FIELD:PRIMARYBUSINESS_KEYNAME
    Public Property PRIMARYBUSINESS_KEYNAME As InArgument(Of String)
    ' FIELD:PRIMARYBUSINESS_PHONE_PHONETYPECODEID
    Public Property PRIMARYBUSINESS_PHONE_PHONETYPECODEID As InArgument(Of Guid?)
    ' FIELD:PRIMARYBUSINESS_PHONE_NUMBER
    Public Property PRIMARYBUSINESS_PHONE_NUMBER As InArgument(Of String)
    ' FIELD:PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID
    Public Property PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID As InArgument(Of Guid?)
    ' FIELD:PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS
    Public Property PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS As InArgument(Of String)
    ' FIELD:PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID
    Public Property PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID As InArgument(Of Guid?)
    ' FIELD:PRIMARYBUSINESS_ADDRESS_COUNTRYID
    Public Property PRIMARYBUSINESS_ADDRESS_COUNTRYID As InArgument(Of Guid?)
    ' FIELD:PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK
    Public Property PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK As InArgument(Of String)
    ' FIELD:PRIMARYBUSINESS_ADDRESS_CITY
    Public Property PRIMARYBUSINESS_ADDRESS_CITY As InArgument(Of String)
    ' FIELD:PRIMARYBUSINESS_ADDRESS_STATEID
    Public Property PRIMARYBUSINESS_ADDRESS_STATEID As InArgument(Of Guid?)
    ' FIELD:PRIMARYBUSINESS_ADDRESS_POSTCODE
    Public Property PRIMARYBUSINESS_ADDRESS_POSTCODE As InArgument(Of String)
    ' FIELD:PRIMARYBUSINESS_ADDRESS_CART
    Public Property PRIMARYBUSINESS_ADDRESS_CART As InArgument(Of String)
    ' FIELD:PRIMARYBUSINESS_ADDRESS_DPC
    Public Property PRIMARYBUSINESS_ADDRESS_DPC As InArgument(Of String)
    ' FIELD:PRIMARYBUSINESS_ADDRESS_LOT
    Public Property PRIMARYBUSINESS_ADDRESS_LOT As InArgument(Of String)
    ' FIELD:PRIMARYBUSINESS_ADDRESS_DONOTMAIL
    Public Property PRIMARYBUSINESS_ADDRESS_DONOTMAIL As InArgument(Of Boolean?)
    ' FIELD:PRIMARYBUSINESS_INDUSTRYCODEID
    Public Property PRIMARYBUSINESS_INDUSTRYCODEID As InArgument(Of Guid?)
    ' FIELD:PRIMARYBUSINESS_NUMEMPLOYEES
    Public Property PRIMARYBUSINESS_NUMEMPLOYEES As InArgument(Of Integer?)
    ' FIELD:PRIMARYBUSINESS_NUMSUBSIDIARIES
    Public Property PRIMARYBUSINESS_NUMSUBSIDIARIES As InArgument(Of Integer?)
    ' FIELD:PRIMARYBUSINESS_WEBADDRESS
    Public Property PRIMARYBUSINESS_WEBADDRESS As InArgument(Of String)
    ' FIELD:PRIMARYBUSINESS_PARENTCORPID
    Public Property PRIMARYBUSINESS_PARENTCORPID As InArgument(Of Guid?)
    ' FIELD:CONSTIT_SECURITY_ATTRIBUTEID
    Public Property CONSTIT_SECURITY_ATTRIBUTEID As InArgument(Of Guid?)
    ' FIELD:GROUPTYPEID
    Public Property GROUPTYPEID As InArgument(Of Guid?)
    ' FIELD:GROUPSTARTDATE
    Public Property GROUPSTARTDATE As InArgument(Of DateTime?)
    ' FIELD:GROUPDESCRIPTION
    Public Property GROUPDESCRIPTION As InArgument(Of String)
    ' FIELD:EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID
    Public Property EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID As InArgument(Of Guid?)
    ' FIELD:EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID
    Public Property EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID As InArgument(Of Guid?)
    ' FIELD:EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID
    Public Property EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID As InArgument(Of Guid?)
    ' FIELD:EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID
    Public Property EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID As InArgument(Of Guid?)
    ' FIELD:EDUCATIONALHISTORY_PREFERREDCLASSYEAR
    Public Property EDUCATIONALHISTORY_PREFERREDCLASSYEAR As InArgument(Of Integer?)
    ' FIELD:EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID
    Public Property EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID As InArgument(Of Guid?)
    ' FIELD:EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE
    Public Property EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE As InArgument(Of FuzzyDate)
    ' FIELD:EDUCATIONALHISTORY_COMMENT
    Public Property EDUCATIONALHISTORY_COMMENT As InArgument(Of String)
    ' FIELD:EDUCATIONALHISTORY_DATEGRADUATED
    Public Property EDUCATIONALHISTORY_DATEGRADUATED As InArgument(Of FuzzyDate)
    ' FIELD:EDUCATIONALHISTORY_DATELEFT
    Public Property EDUCATIONALHISTORY_DATELEFT As InArgument(Of FuzzyDate)
    ' FIELD:EDUCATIONALHISTORY_LEVELCODEID
    Public Property EDUCATIONALHISTORY_LEVELCODEID As InArgument(Of Guid?)
    ' FIELD:EDUCATIONALHISTORY_REASONCODEID
    Public Property EDUCATIONALHISTORY_REASONCODEID As InArgument(Of Guid?)
    ' FIELD:ADDRESS_DONOTMAILREASONCODEID
    Public Property ADDRESS_DONOTMAILREASONCODEID As InArgument(Of Guid?)
    ' FIELD:PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID
    Public Property PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID As InArgument(Of Guid?)
    ''' <summary>
    ''' Nothing is returned; the method's whole effect is the property writes on fd. No block reads
    ''' anything from fd, and each one reads only its own argument, so every field depends only on
    ''' its own binding. context must be the context of the executing activity, because
    ''' InArgument.Get resolves the argument's value through it.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As ConstituentBatchRowAddFormData)
        ' Expression is Nothing when no expression was bound to the argument, which is how "not
        ' supplied" is told apart from "supplied". The value is a non-nullable enum, so once bound
        ' it always assigns one of that enum's members. The only way to leave fd's current value
        ' unchanged is to leave the argument unbound.
        If Me.ISORGANIZATION.Expression IsNot Nothing Then
            ' Get evaluates the bound expression now, in this execution, so different runs can
            ' produce different values from the same activity definition.
            fd.ISORGANIZATION = Me.ISORGANIZATION.Get(context)
        End If
        ' The name fields follow the same rule. If KEYNAME is bound to "Smith" and FIRSTNAME is
        ' unbound, then after this call fd.KEYNAME is "Smith", and fd.FIRSTNAME still holds its
        ' earlier value, for example "Ann".
        If Me.KEYNAME.Expression IsNot Nothing Then
            fd.KEYNAME = Me.KEYNAME.Get(context)
        End If
        ' A bound expression that evaluates to Nothing is still assigned. Binding FIRSTNAME to
        ' Nothing therefore clears the field, while leaving it unbound keeps it.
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
        ' The code-table references are Guid?, so a bound expression may return Nothing to clear
        ' the reference or return a Guid to set it. Whether that Guid is valid is not checked
        ' here.
        If Me.TITLECODEID.Expression IsNot Nothing Then
            fd.TITLECODEID = Me.TITLECODEID.Get(context)
        End If
        If Me.SUFFIXCODEID.Expression IsNot Nothing Then
            fd.SUFFIXCODEID = Me.SUFFIXCODEID.Get(context)
        End If
        ' FuzzyDate is copied exactly as the expression returns it. This method does no parsing
        ' and no range checking.
        If Me.BIRTHDATE.Expression IsNot Nothing Then
            fd.BIRTHDATE = Me.BIRTHDATE.Get(context)
        End If
        ' Gender is an enum like ISORGANIZATION, so binding it always overwrites the field with a
        ' concrete member.
        If Me.GENDERCODE.Expression IsNot Nothing Then
            fd.GENDERCODE = Me.GENDERCODE.Get(context)
        End If
        If Me.WEBADDRESS.Expression IsNot Nothing Then
            fd.WEBADDRESS = Me.WEBADDRESS.Get(context)
        End If
        ' The organization-style fields are copied independently of ISORGANIZATION. Setting an
        ' organization flag does not block person fields, and setting a person flag does not block
        ' these, because no block here looks at another field.
        If Me.INDUSTRYCODEID.Expression IsNot Nothing Then
            fd.INDUSTRYCODEID = Me.INDUSTRYCODEID.Get(context)
        End If
        If Me.PARENTCORPID.Expression IsNot Nothing Then
            fd.PARENTCORPID = Me.PARENTCORPID.Get(context)
        End If
        ' The counts are Integer?. A bound value of Nothing clears the field. A bound value such
        ' as 250 is passed through with no sign or range check, so negative numbers also reach fd.
        If Me.NUMEMPLOYEES.Expression IsNot Nothing Then
            fd.NUMEMPLOYEES = Me.NUMEMPLOYEES.Get(context)
        End If
        If Me.NUMSUBSIDIARIES.Expression IsNot Nothing Then
            fd.NUMSUBSIDIARIES = Me.NUMSUBSIDIARIES.Get(context)
        End If
        ' The primary address group starts here. Each piece is copied on its own, so binding only
        ' ADDRESS_CITY updates the city and leaves the type, country, block, state and postcode as
        ' they were on fd.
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
        ' The state and country references are copied without checking that they agree with each
        ' other.
        If Me.ADDRESS_STATEID.Expression IsNot Nothing Then
            fd.ADDRESS_STATEID = Me.ADDRESS_STATEID.Get(context)
        End If
        If Me.ADDRESS_POSTCODE.Expression IsNot Nothing Then
            fd.ADDRESS_POSTCODE = Me.ADDRESS_POSTCODE.Get(context)
        End If
        ' Boolean? gives three outcomes: bound to True, bound to False, or bound to Nothing. All
        ' three are written. Only an unbound argument leaves fd untouched.
        If Me.ADDRESS_DONOTMAIL.Expression IsNot Nothing Then
            fd.ADDRESS_DONOTMAIL = Me.ADDRESS_DONOTMAIL.Get(context)
        End If
        ' The remaining code-id fields of the address follow the same Guid? rule as the ones
        ' above.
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
        ' The validation message and last-attempt date are written only when bound, just like
        ' user-entered fields. A workflow that changes the address lines without binding these
        ' leaves their earlier values in place.
        If Me.ADDRESS_VALIDATIONMESSAGE.Expression IsNot Nothing Then
            fd.ADDRESS_VALIDATIONMESSAGE = Me.ADDRESS_VALIDATIONMESSAGE.Get(context)
        End If
        ' Date? in Visual Basic is Nullable(Of DateTime), so this is the same type as
        ' GROUPSTARTDATE further down despite the different spelling.
        If Me.ADDRESS_LASTVALIDATIONATTEMPTDATE.Expression IsNot Nothing Then
            fd.ADDRESS_LASTVALIDATIONATTEMPTDATE = Me.ADDRESS_LASTVALIDATIONATTEMPTDATE.Get(context)
        End If
        ' This value is an Integer? and is passed through unchanged. Its meaning is not
        ' interpreted in this method.
        If Me.ADDRESS_CERTIFICATIONDATA.Expression IsNot Nothing Then
            fd.ADDRESS_CERTIFICATIONDATA = Me.ADDRESS_CERTIFICATIONDATA.Get(context)
        End If
        ' The email type and the address text are separate arguments. Binding only the text keeps
        ' fd's current type id, and binding only the type keeps the current text.
        If Me.EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression IsNot Nothing Then
            fd.EMAILADDRESS_EMAILADDRESSTYPECODEID = Me.EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
        End If
        If Me.EMAILADDRESS_EMAILADDRESS.Expression IsNot Nothing Then
            fd.EMAILADDRESS_EMAILADDRESS = Me.EMAILADDRESS_EMAILADDRESS.Get(context)
        End If
        ' The custom identifier string is copied as is, including an empty string; no trimming or
        ' uniqueness check happens here.
        If Me.CUSTOMIDENTIFIER.Expression IsNot Nothing Then
            fd.CUSTOMIDENTIFIER = Me.CUSTOMIDENTIFIER.Get(context)
        End If
        ' SEQUENCE is an Integer? like the counts. A bound Nothing clears it, and any bound
        ' integer, including 0 or a repeated value, is written without comparison to other rows.
        If Me.SEQUENCE.Expression IsNot Nothing Then
            fd.SEQUENCE = Me.SEQUENCE.Get(context)
        End If
        ' These three address strings are copied verbatim with no format check, the same as the
        ' postcode.
        If Me.ADDRESS_CART.Expression IsNot Nothing Then
            fd.ADDRESS_CART = Me.ADDRESS_CART.Get(context)
        End If
        If Me.ADDRESS_DPC.Expression IsNot Nothing Then
            fd.ADDRESS_DPC = Me.ADDRESS_DPC.Get(context)
        End If
        If Me.ADDRESS_LOT.Expression IsNot Nothing Then
            fd.ADDRESS_LOT = Me.ADDRESS_LOT.Get(context)
        End If
        ' MonthDay values for the address start and end are assigned independently. An end earlier
        ' than the start is not rejected at this point.
        If Me.ADDRESS_STARTDATE.Expression IsNot Nothing Then
            fd.ADDRESS_STARTDATE = Me.ADDRESS_STARTDATE.Get(context)
        End If
        If Me.ADDRESS_ENDDATE.Expression IsNot Nothing Then
            fd.ADDRESS_ENDDATE = Me.ADDRESS_ENDDATE.Get(context)
        End If
        ' The addressee and salutation formats each come as a type code plus a function id. The
        ' four arguments are independent, so a workflow may set one half of a pair and leave the
        ' other as fd held it.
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
        ' The deceased flag and the deceased date are separate blocks. Binding ISDECEASED to False
        ' does not clear DECEASEDDATE, and binding a date does not set the flag.
        If Me.ISDECEASED.Expression IsNot Nothing Then
            fd.ISDECEASED = Me.ISDECEASED.Get(context)
        End If
        If Me.DECEASEDDATE.Expression IsNot Nothing Then
            fd.DECEASEDDATE = Me.DECEASEDDATE.Get(context)
        End If
        ' The educational history group begins here. As elsewhere, each field is written only when
        ' its own argument is bound, regardless of whether the institution id is set.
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
        ' This is another non-nullable enum, so binding it always assigns a member and can never
        ' leave the field empty.
        If Me.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE.Expression IsNot Nothing Then
            fd.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE = Me.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE.Get(context)
        End If
        ' Class year is Integer?. For example, binding it to 2010 writes 2010 and binding it to
        ' Nothing clears it. No bounds are checked here.
        If Me.EDUCATIONALHISTORY_CLASSOF.Expression IsNot Nothing Then
            fd.EDUCATIONALHISTORY_CLASSOF = Me.EDUCATIONALHISTORY_CLASSOF.Get(context)
        End If
        If Me.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID.Expression IsNot Nothing Then
            fd.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID = Me.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID.Get(context)
        End If
        ' Unlike the other numeric arguments, this one is a plain Decimal, not nullable. A bound
        ' expression always produces a number; if the expression yields Nothing, Visual Basic
        ' converts it to 0D. So the value can be 0 but never empty through this argument.
        If Me.EDUCATIONALHISTORY_GPA.Expression IsNot Nothing Then
            fd.EDUCATIONALHISTORY_GPA = Me.EDUCATIONALHISTORY_GPA.Get(context)
        End If
        ' The start and end FuzzyDates are copied independently, and their order is not compared.
        If Me.EDUCATIONALHISTORY_STARTDATE.Expression IsNot Nothing Then
            fd.EDUCATIONALHISTORY_STARTDATE = Me.EDUCATIONALHISTORY_STARTDATE.Get(context)
        End If
        If Me.EDUCATIONALHISTORY_ENDDATE.Expression IsNot Nothing Then
            fd.EDUCATIONALHISTORY_ENDDATE = Me.EDUCATIONALHISTORY_ENDDATE.Get(context)
        End If
        ' The free-text education fields are copied verbatim when bound.
        If Me.EDUCATIONALHISTORY_KNOWNNAME.Expression IsNot Nothing Then
            fd.EDUCATIONALHISTORY_KNOWNNAME = Me.EDUCATIONALHISTORY_KNOWNNAME.Get(context)
        End If
        If Me.EDUCATIONALHISTORY_FRATERNITY.Expression IsNot Nothing Then
            fd.EDUCATIONALHISTORY_FRATERNITY = Me.EDUCATIONALHISTORY_FRATERNITY.Get(context)
        End If
        ' The spouse group begins here. SPOUSEID and the spouse name fields are separate blocks,
        ' so binding both an existing spouse id and a spouse name writes both. No choice between
        ' them is made in this method.
        If Me.SPOUSEID.Expression IsNot Nothing Then
            fd.SPOUSEID = Me.SPOUSEID.Get(context)
        End If
        ' The relationship and reciprocal type codes are independent Guid? fields. Binding one
        ' does not derive or fill in the other.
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
        ' Spouse gender is its own enum type, separate from GENDERCODE, so the two cannot be
        ' swapped in an expression without a conversion.
        If Me.SPOUSE_GENDERCODE.Expression IsNot Nothing Then
            fd.SPOUSE_GENDERCODE = Me.SPOUSE_GENDERCODE.Get(context)
        End If
        If Me.SPOUSE_BIRTHDATE.Expression IsNot Nothing Then
            fd.SPOUSE_BIRTHDATE = Me.SPOUSE_BIRTHDATE.Get(context)
        End If
        ' The spouse email type and text are separate, with the same partial-update behavior as
        ' the constituent's own email pair.
        If Me.SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression IsNot Nothing Then
            fd.SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID = Me.SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
        End If
        If Me.SPOUSE_EMAILADDRESS_EMAILADDRESS.Expression IsNot Nothing Then
            fd.SPOUSE_EMAILADDRESS_EMAILADDRESS = Me.SPOUSE_EMAILADDRESS_EMAILADDRESS.Get(context)
        End If
        ' Each copy flag is a Boolean? written only when bound. This method only records the flags
        ' on fd; it copies no address, phone or email data itself.
        If Me.SPOUSE_COPY_ADDRESS.Expression IsNot Nothing Then
            fd.SPOUSE_COPY_ADDRESS = Me.SPOUSE_COPY_ADDRESS.Get(context)
        End If
        If Me.SPOUSE_COPY_PHONENUMBER.Expression IsNot Nothing Then
            fd.SPOUSE_COPY_PHONENUMBER = Me.SPOUSE_COPY_PHONENUMBER.Get(context)
        End If
        If Me.SPOUSE_COPY_EMAILADDRESS.Expression IsNot Nothing Then
            fd.SPOUSE_COPY_EMAILADDRESS = Me.SPOUSE_COPY_EMAILADDRESS.Get(context)
        End If
        ' The primary business group begins here. Its id and its descriptive fields are separate
        ' blocks, so both can be written in the same call.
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
        ' The business phone type and number are independent; binding only the number keeps fd's
        ' current phone type.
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
        ' The business address mirrors the primary address fields above but writes to separate
        ' properties, so setting one address never changes the other.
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
        If Me.PRIMARYBUSINESS_ADDRESS_CART.Expression IsNot Nothing Then
            fd.PRIMARYBUSINESS_ADDRESS_CART = Me.PRIMARYBUSINESS_ADDRESS_CART.Get(context)
        End If
        If Me.PRIMARYBUSINESS_ADDRESS_DPC.Expression IsNot Nothing Then
            fd.PRIMARYBUSINESS_ADDRESS_DPC = Me.PRIMARYBUSINESS_ADDRESS_DPC.Get(context)
        End If
        If Me.PRIMARYBUSINESS_ADDRESS_LOT.Expression IsNot Nothing Then
            fd.PRIMARYBUSINESS_ADDRESS_LOT = Me.PRIMARYBUSINESS_ADDRESS_LOT.Get(context)
        End If
        ' The business do-not-mail flag is a Boolean? with the same three-way rule as
        ' ADDRESS_DONOTMAIL. Its reason code is assigned separately near the end.
        If Me.PRIMARYBUSINESS_ADDRESS_DONOTMAIL.Expression IsNot Nothing Then
            fd.PRIMARYBUSINESS_ADDRESS_DONOTMAIL = Me.PRIMARYBUSINESS_ADDRESS_DONOTMAIL.Get(context)
        End If
        ' The business industry, counts, web address and parent reference repeat the constituent's
        ' organization fields for the related business, with the same nullable pass-through
        ' behavior.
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
        ' The security attribute id is copied like any other Guid?. No permission check happens in
        ' this method.
        If Me.CONSTIT_SECURITY_ATTRIBUTEID.Expression IsNot Nothing Then
            fd.CONSTIT_SECURITY_ATTRIBUTEID = Me.CONSTIT_SECURITY_ATTRIBUTEID.Get(context)
        End If
        ' The group type, start date and description are three independent arguments, so a group
        ' start date can be written without a group type.
        If Me.GROUPTYPEID.Expression IsNot Nothing Then
            fd.GROUPTYPEID = Me.GROUPTYPEID.Get(context)
        End If
        ' DateTime? is the same type as Date?, so this field accepts the same values as
        ' ADDRESS_LASTVALIDATIONATTEMPTDATE.
        If Me.GROUPSTARTDATE.Expression IsNot Nothing Then
            fd.GROUPSTARTDATE = Me.GROUPSTARTDATE.Get(context)
        End If
        If Me.GROUPDESCRIPTION.Expression IsNot Nothing Then
            fd.GROUPDESCRIPTION = Me.GROUPDESCRIPTION.Get(context)
        End If
        ' More educational history fields follow, outside the first education block. Their
        ' position in the method does not matter, because no block depends on another.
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
        ' Like the other FuzzyDate fields, the source date is copied unchanged.
        If Me.EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE.Expression IsNot Nothing Then
            fd.EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE = Me.EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE.Get(context)
        End If
        If Me.EDUCATIONALHISTORY_COMMENT.Expression IsNot Nothing Then
            fd.EDUCATIONALHISTORY_COMMENT = Me.EDUCATIONALHISTORY_COMMENT.Get(context)
        End If
        ' Date graduated and date left are both assigned when bound, even if both are set. This
        ' method does not compare them.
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
        ' Each do-not-mail reason is kept separate from its flag. Binding a reason while
        ' ADDRESS_DONOTMAIL is False or unbound still writes the reason.
        If Me.ADDRESS_DONOTMAILREASONCODEID.Expression IsNot Nothing Then
            fd.ADDRESS_DONOTMAILREASONCODEID = Me.ADDRESS_DONOTMAILREASONCODEID.Get(context)
        End If
        ' This is the last block. After it, fd holds every bound argument's value and its earlier
        ' value for every unbound one.
        If Me.PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID.Expression IsNot Nothing Then
            fd.PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID = Me.PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID.Get(context)
        End If
    End Sub
End Class
End Namespace

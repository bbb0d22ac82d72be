' Copies values produced by a running workflow into a ConstituentBatchRowAddForm2Data form-data
' object. It is a workflow activity whose inputs are typed InArgument properties, one for each
' field of that object. The class overrides AssignValuesToFormData from its base,
' FormDataAssignValues(Of ConstituentBatchRowAddForm2Data); that override receives the
' CodeActivityContext and the form-data object fd, and it is the only code here that reads the
' arguments. For each argument it checks whether an expression was bound and, only if so,
' evaluates it and stores the result in the field of the same name on fd. Unbound arguments are
' never evaluated, so their fields on fd keep whatever they held before the call. The blocks run
' in declaration order and none of them reads fd, so their order does not affect the result.
#Region "Usings"

Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentBatchRow
Imports Eltelix.DorveTec.Workflow.CatalogActivities

#End Region

Namespace AddForms.ConstituentBatchRow
    ''' <summary>
    ''' GeneratedCodeAttribute marks the class as tool-produced code. ActivityToolboxInfoAttribute
    ''' is given a type, an embedded image resource name and the caption
    ''' "ConstituentBatchRowAddForm2 (Assign Values)" for the activity. The class is NotInheritable,
    ''' so supporting a new form field means adding both a property here and a matching block in
    ''' AssignValuesToFormData, rather than subclassing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
    ActivityToolboxInfoAttribute( _
     GetType(ActivityToolboxInfoAttribute), _
     "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", _
     "ConstituentBatchRowAddForm2 (Assign Values)" _
    )> _
    Public NotInheritable Class ConstituentBatchRowAddForm2AssignValues
        Inherits FormDataAssignValues(Of ConstituentBatchRowAddForm2Data)


        ''' <summary>
        ''' Each public InArgument property is an input slot that the workflow binds an expression
        ''' to, and the property's generic type fixes what that expression must produce.
        ''' ISORGANIZATION takes the nested ConstituentBatchRowAddForm2Data.ISORGANIZATIONVALUES
        ''' type, so a bound expression has to yield that type.
        ''' </summary>
        Public Property ISORGANIZATION As InArgument(Of ConstituentBatchRowAddForm2Data.ISORGANIZATIONVALUES)

        ''' <summary>
        ''' String arguments are stored exactly as the expression returns them. No trimming, case
        ''' change or length check is applied in this class, and a bound expression returning
        ''' Nothing replaces any text fd already held for KEYNAME.
        ''' </summary>
        Public Property KEYNAME As InArgument(Of String)

        Public Property FIRSTNAME As InArgument(Of String)

        Public Property MIDDLENAME As InArgument(Of String)

        Public Property MAIDENNAME As InArgument(Of String)

        Public Property NICKNAME As InArgument(Of String)

        ''' <summary>
        ''' Code identifiers use Nullable(Of Guid), which gives three outcomes. If the argument is
        ''' unbound, fd keeps its value; if it is bound to a Guid, that Guid is stored; if it is
        ''' bound to an expression yielding Nothing, Nothing is stored. For example, with
        ''' fd.TITLECODEID already set, binding TITLECODEID to Nothing clears it, while leaving it
        ''' unbound does not.
        ''' </summary>
        Public Property TITLECODEID As InArgument(Of System.Nullable(Of System.Guid))

        Public Property SUFFIXCODEID As InArgument(Of System.Nullable(Of System.Guid))

        ''' <summary>
        ''' FuzzyDate values are passed straight through. This class never inspects, converts or
        ''' compares them, so BIRTHDATE reaches fd exactly as the bound expression produced it.
        ''' </summary>
        Public Property BIRTHDATE As InArgument(Of FuzzyDate)

        ''' <summary>
        ''' GENDERCODE, like SPOUSE_GENDERCODE and EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE, uses a
        ''' value type nested in ConstituentBatchRowAddForm2Data. The allowed values live on that
        ''' type, so nothing in this class needs to change when they do.
        ''' </summary>
        Public Property GENDERCODE As InArgument(Of ConstituentBatchRowAddForm2Data.GENDERCODEVALUES)

        Public Property WEBADDRESS As InArgument(Of String)

        Public Property INDUSTRYCODEID As InArgument(Of System.Nullable(Of System.Guid))

        Public Property PARENTCORPID As InArgument(Of System.Nullable(Of System.Guid))

        ''' <summary>
        ''' Counts are Nullable(Of Integer), with no range check here. Worked case: fd.NUMEMPLOYEES
        ''' holds 250. If the argument is unbound, it stays 250; if it is bound to an expression
        ''' yielding 0, it becomes 0; yielding -5, it becomes -5; yielding Nothing, it becomes
        ''' Nothing.
        ''' </summary>
        Public Property NUMEMPLOYEES As InArgument(Of System.Nullable(Of Integer))

        Public Property NUMSUBSIDIARIES As InArgument(Of System.Nullable(Of Integer))

        ''' <summary>
        ''' ADDRESS_ arguments are flat, underscore-prefixed values rather than a nested address
        ''' object. Each maps by identical name to one field on fd, so renaming one side without the
        ''' other breaks the build at the matching assignment.
        ''' </summary>
        Public Property ADDRESS_ADDRESSTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))

        Public Property ADDRESS_COUNTRYID As InArgument(Of System.Nullable(Of System.Guid))

        Public Property ADDRESS_ADDRESSBLOCK As InArgument(Of String)

        Public Property ADDRESS_CITY As InArgument(Of String)

        Public Property ADDRESS_STATEID As InArgument(Of System.Nullable(Of System.Guid))

        Public Property ADDRESS_POSTCODE As InArgument(Of String)

        ''' <summary>
        ''' Nullable(Of Boolean) flags keep three states. An expression yielding Nothing stores
        ''' Nothing rather than False, so Nothing and False stay distinct on fd.
        ''' </summary>
        Public Property ADDRESS_DONOTMAIL As InArgument(Of System.Nullable(Of Boolean))

        Public Property ADDRESS_COUNTYCODEID As InArgument(Of System.Nullable(Of System.Guid))

        Public Property ADDRESS_OMITFROMVALIDATION As InArgument(Of System.Nullable(Of Boolean))

        Public Property ADDRESS_CONGRESSIONALDISTRICTCODEID As InArgument(Of System.Nullable(Of System.Guid))

        Public Property ADDRESS_STATEHOUSEDISTRICTCODEID As InArgument(Of System.Nullable(Of System.Guid))

        Public Property ADDRESS_STATESENATEDISTRICTCODEID As InArgument(Of System.Nullable(Of System.Guid))

        Public Property ADDRESS_LOCALPRECINCTCODEID As InArgument(Of System.Nullable(Of System.Guid))

        Public Property ADDRESS_INFOSOURCECODEID As InArgument(Of System.Nullable(Of System.Guid))

        Public Property ADDRESS_REGIONCODEID As InArgument(Of System.Nullable(Of System.Guid))

        Public Property ADDRESS_VALIDATIONMESSAGE As InArgument(Of String)

        ''' <summary>
        ''' ADDRESS_LASTVALIDATIONATTEMPTDATE is a full Nullable(Of DateTime), stored with no
        ''' time-zone conversion and no truncation of its time part.
        ''' </summary>
        Public Property ADDRESS_LASTVALIDATIONATTEMPTDATE As InArgument(Of System.Nullable(Of DateTime))

        Public Property ADDRESS_CERTIFICATIONDATA As InArgument(Of System.Nullable(Of Integer))

        Public Property EMAILADDRESS_EMAILADDRESSTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))

        Public Property EMAILADDRESS_EMAILADDRESS As InArgument(Of String)

        Public Property CUSTOMIDENTIFIER As InArgument(Of String)

        Public Property SEQUENCE As InArgument(Of System.Nullable(Of Integer))

        Public Property ADDRESS_CART As InArgument(Of String)

        Public Property ADDRESS_DPC As InArgument(Of String)

        Public Property ADDRESS_LOT As InArgument(Of String)

        ''' <summary>
        ''' ADDRESS_STARTDATE and ADDRESS_ENDDATE are MonthDay values with no year. They are
        ''' assigned independently, so no ordering between them is enforced here.
        ''' </summary>
        Public Property ADDRESS_STARTDATE As InArgument(Of MonthDay)

        Public Property ADDRESS_ENDDATE As InArgument(Of MonthDay)

        ''' <summary>
        ''' The addressee and salutation name-format arguments form type-code and function pairs,
        ''' yet each is assigned on its own. Binding only PRIMARYADDRESSEE_NAMEFORMATTYPECODEID
        ''' leaves PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID at fd's earlier value.
        ''' </summary>
        Public Property PRIMARYADDRESSEE_NAMEFORMATTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))

        Public Property PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID As InArgument(Of System.Nullable(Of System.Guid))

        Public Property PRIMARYSALUTATION_NAMEFORMATTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))

        Public Property PRIMARYSALUTATION_NAMEFORMATFUNCTIONID As InArgument(Of System.Nullable(Of System.Guid))

        Public Property ISDECEASED As InArgument(Of System.Nullable(Of Boolean))

        Public Property DECEASEDDATE As InArgument(Of FuzzyDate)

        ''' <summary>
        ''' The first EDUCATIONALHISTORY_ arguments mix Guid codes, an Integer class year, a Boolean
        ''' flag, a nested-type status and a FuzzyDate. Each follows the unbound, value or Nothing
        ''' behaviour of its own type.
        ''' </summary>
        Public Property EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID As InArgument(Of System.Nullable(Of System.Guid))

        Public Property EDUCATIONALHISTORY_ISPRIMARYRECORD As InArgument(Of System.Nullable(Of Boolean))

        Public Property EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE As InArgument(Of ConstituentBatchRowAddForm2Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES)

        Public Property EDUCATIONALHISTORY_CLASSOF As InArgument(Of System.Nullable(Of Integer))

        Public Property EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID As InArgument(Of System.Nullable(Of System.Guid))

        Public Property EDUCATIONALHISTORY_STARTDATE As InArgument(Of FuzzyDate)

        ''' <summary>
        ''' SPOUSEID and the SPOUSE_ name, gender and birth-date arguments can all be bound at once.
        ''' This class writes every bound one and does not choose between an identifier and the name
        ''' fields.
        ''' </summary>
        Public Property SPOUSEID As InArgument(Of System.Nullable(Of System.Guid))

        Public Property SPOUSE_RELATIONSHIPTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))

        Public Property SPOUSE_RECIPROCALTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))

        Public Property SPOUSE_KEYNAME As InArgument(Of String)

        Public Property SPOUSE_FIRSTNAME As InArgument(Of String)

        Public Property SPOUSE_MIDDLENAME As InArgument(Of String)

        Public Property SPOUSE_MAIDENNAME As InArgument(Of String)

        Public Property SPOUSE_NICKNAME As InArgument(Of String)

        Public Property SPOUSE_TITLECODEID As InArgument(Of System.Nullable(Of System.Guid))

        Public Property SPOUSE_SUFFIXCODEID As InArgument(Of System.Nullable(Of System.Guid))

        Public Property SPOUSE_GENDERCODE As InArgument(Of ConstituentBatchRowAddForm2Data.SPOUSE_GENDERCODEVALUES)

        Public Property SPOUSE_BIRTHDATE As InArgument(Of FuzzyDate)

        Public Property SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))

        Public Property SPOUSE_EMAILADDRESS_EMAILADDRESS As InArgument(Of String)

        ''' <summary>
        ''' The three SPOUSE_COPY_ flags are only stored on fd; no address, phone or email value is
        ''' copied anywhere in this class.
        ''' </summary>
        Public Property SPOUSE_COPY_ADDRESS As InArgument(Of System.Nullable(Of Boolean))

        Public Property SPOUSE_COPY_PHONENUMBER As InArgument(Of System.Nullable(Of Boolean))

        Public Property SPOUSE_COPY_EMAILADDRESS As InArgument(Of System.Nullable(Of Boolean))

        ''' <summary>
        ''' PRIMARYBUSINESSID sits beside PRIMARYBUSINESS_KEYNAME and the business contact fields in
        ''' the same way as the spouse group: each is written independently when bound.
        ''' </summary>
        Public Property PRIMARYBUSINESSID As InArgument(Of System.Nullable(Of System.Guid))

        Public Property PRIMARYBUSINESS_RELATIONSHIPTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))

        Public Property PRIMARYBUSINESS_RECIPROCALTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))

        Public Property PRIMARYBUSINESS_KEYNAME As InArgument(Of String)

        ''' <summary>
        ''' The PRIMARYBUSINESS_PHONE_ type code and number are stored as given. The number is a
        ''' plain string with no formatting applied.
        ''' </summary>
        Public Property PRIMARYBUSINESS_PHONE_PHONETYPECODEID As InArgument(Of System.Nullable(Of System.Guid))

        Public Property PRIMARYBUSINESS_PHONE_NUMBER As InArgument(Of String)

        Public Property PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))

        Public Property PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS As InArgument(Of String)

        Public Property PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))

        Public Property PRIMARYBUSINESS_ADDRESS_COUNTRYID As InArgument(Of System.Nullable(Of System.Guid))

        Public Property PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK As InArgument(Of String)

        Public Property PRIMARYBUSINESS_ADDRESS_CITY As InArgument(Of String)

        Public Property PRIMARYBUSINESS_ADDRESS_STATEID As InArgument(Of System.Nullable(Of System.Guid))

        Public Property PRIMARYBUSINESS_ADDRESS_POSTCODE As InArgument(Of String)

        Public Property PRIMARYBUSINESS_ADDRESS_CART As InArgument(Of String)

        Public Property PRIMARYBUSINESS_ADDRESS_DPC As InArgument(Of String)

        Public Property PRIMARYBUSINESS_ADDRESS_LOT As InArgument(Of String)

        Public Property PRIMARYBUSINESS_ADDRESS_DONOTMAIL As InArgument(Of System.Nullable(Of Boolean))

        Public Property PRIMARYBUSINESS_INDUSTRYCODEID As InArgument(Of System.Nullable(Of System.Guid))

        Public Property PRIMARYBUSINESS_NUMEMPLOYEES As InArgument(Of System.Nullable(Of Integer))

        Public Property PRIMARYBUSINESS_NUMSUBSIDIARIES As InArgument(Of System.Nullable(Of Integer))

        Public Property PRIMARYBUSINESS_WEBADDRESS As InArgument(Of String)

        Public Property PRIMARYBUSINESS_PARENTCORPID As InArgument(Of System.Nullable(Of System.Guid))

        Public Property CONSTIT_SECURITY_ATTRIBUTEID As InArgument(Of System.Nullable(Of System.Guid))

        ''' <summary>
        ''' GROUPSTARTDATE is a Nullable(Of DateTime), unlike the FuzzyDate fields elsewhere, so its
        ''' bound expression must yield a full date-time or Nothing.
        ''' </summary>
        Public Property GROUPTYPEID As InArgument(Of System.Nullable(Of System.Guid))

        Public Property GROUPSTARTDATE As InArgument(Of System.Nullable(Of DateTime))

        Public Property GROUPDESCRIPTION As InArgument(Of String)

        ''' <summary>
        ''' A second run of EDUCATIONALHISTORY_ arguments is declared here, apart from the first.
        ''' The split changes nothing, because each assignment stands alone.
        ''' </summary>
        Public Property EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID As InArgument(Of System.Nullable(Of System.Guid))

        Public Property EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID As InArgument(Of System.Nullable(Of System.Guid))

        Public Property EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID As InArgument(Of System.Nullable(Of System.Guid))

        Public Property EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID As InArgument(Of System.Nullable(Of System.Guid))

        ''' <summary>
        ''' EDUCATIONALHISTORY_PREFERREDCLASSYEAR is a separate Nullable(Of Integer) from
        ''' EDUCATIONALHISTORY_CLASSOF. Both are stored, and neither is derived from the other.
        ''' </summary>
        Public Property EDUCATIONALHISTORY_PREFERREDCLASSYEAR As InArgument(Of System.Nullable(Of Integer))

        Public Property EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID As InArgument(Of System.Nullable(Of System.Guid))

        Public Property EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE As InArgument(Of FuzzyDate)

        Public Property EDUCATIONALHISTORY_COMMENT As InArgument(Of String)

        Public Property EDUCATIONALHISTORY_DATEGRADUATED As InArgument(Of FuzzyDate)

        Public Property EDUCATIONALHISTORY_DATELEFT As InArgument(Of FuzzyDate)

        Public Property EDUCATIONALHISTORY_LEVELCODEID As InArgument(Of System.Nullable(Of System.Guid))

        Public Property EDUCATIONALHISTORY_REASONCODEID As InArgument(Of System.Nullable(Of System.Guid))

        ''' <summary>
        ''' ADDRESS_DONOTMAILREASONCODEID and its PRIMARYBUSINESS_ counterpart are declared and
        ''' assigned far from their DONOTMAIL flags. A reason can therefore be stored while the
        ''' matching flag is False, Nothing or unbound.
        ''' </summary>
        Public Property ADDRESS_DONOTMAILREASONCODEID As InArgument(Of System.Nullable(Of System.Guid))

        Public Property PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID As InArgument(Of System.Nullable(Of System.Guid))

        ''' <summary>
        ''' PRIMARYBUSINESS_ISPRIMARYORGANIZATION and ISPRIMARYORGANIZATION are distinct fields on
        ''' fd; binding one has no effect on the other.
        ''' </summary>
        Public Property PRIMARYBUSINESS_ISPRIMARYORGANIZATION As InArgument(Of System.Nullable(Of Boolean))

        Public Property ISPRIMARYORGANIZATION As InArgument(Of System.Nullable(Of Boolean))

        Public Property CONSTITUENT_SITEID As InArgument(Of System.Nullable(Of System.Guid))

        ''' <summary>
        ''' ADDRESS_HISTORICALSTARTDATE takes a full Nullable(Of DateTime), unlike the
        ''' MonthDay-typed ADDRESS_STARTDATE and ADDRESS_ENDDATE, so an expression bound here must
        ''' yield a DateTime or Nothing. The two kinds of start value are stored in separate fields
        ''' and are never reconciled in this class.
        ''' </summary>
        Public Property ADDRESS_HISTORICALSTARTDATE As InArgument(Of System.Nullable(Of DateTime))


        ''' <summary>
        ''' Mutates fd in place, returns nothing and keeps no state of its own. Each block evaluates
        ''' at most one expression, and there is no error handling. If one expression throws, fields
        ''' assigned in earlier blocks are already changed on fd and all later ones are left as they
        ''' were.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As ConstituentBatchRowAddForm2Data)

            ' Expression is Nothing when no workflow expression was bound to the argument. Testing
            ' it first means an unbound argument is never evaluated, and fd.ISORGANIZATION keeps
            ' its prior value. Every later block repeats this test-then-evaluate shape for its own
            ' argument.
            If Not ISORGANIZATION.Expression Is Nothing Then
                ' Get(context) evaluates the bound expression at this moment against the running
                ' workflow's environment, so the stored value reflects variables as they stand
                ' when the activity executes.
                fd.ISORGANIZATION = ISORGANIZATION.Get(context)
            End If
            If Not KEYNAME.Expression Is Nothing Then
                fd.KEYNAME = KEYNAME.Get(context)
            End If
            ' Name parts are stored separately. No full name is built from FIRSTNAME, MIDDLENAME
            ' and KEYNAME here, and an empty FIRSTNAME is written like any other string.
            If Not FIRSTNAME.Expression Is Nothing Then
                fd.FIRSTNAME = FIRSTNAME.Get(context)
            End If
            If Not MIDDLENAME.Expression Is Nothing Then
                fd.MIDDLENAME = MIDDLENAME.Get(context)
            End If
            If Not MAIDENNAME.Expression Is Nothing Then
                fd.MAIDENNAME = MAIDENNAME.Get(context)
            End If
            If Not NICKNAME.Expression Is Nothing Then
                fd.NICKNAME = NICKNAME.Get(context)
            End If
            ' A non-Nothing Guid is stored without any lookup, so an identifier that matches no
            ' code still reaches fd unchanged.
            If Not TITLECODEID.Expression Is Nothing Then
                fd.TITLECODEID = TITLECODEID.Get(context)
            End If
            If Not SUFFIXCODEID.Expression Is Nothing Then
                fd.SUFFIXCODEID = SUFFIXCODEID.Get(context)
            End If
            If Not BIRTHDATE.Expression Is Nothing Then
                fd.BIRTHDATE = BIRTHDATE.Get(context)
            End If
            ' The value of the nested type is copied directly; no mapping or translation between
            ' value sets happens here.
            If Not GENDERCODE.Expression Is Nothing Then
                fd.GENDERCODE = GENDERCODE.Get(context)
            End If
            ' WEBADDRESS is stored as text, with no URL parsing or scheme check.
            If Not WEBADDRESS.Expression Is Nothing Then
                fd.WEBADDRESS = WEBADDRESS.Get(context)
            End If
            If Not INDUSTRYCODEID.Expression Is Nothing Then
                fd.INDUSTRYCODEID = INDUSTRYCODEID.Get(context)
            End If
            If Not PARENTCORPID.Expression Is Nothing Then
                fd.PARENTCORPID = PARENTCORPID.Get(context)
            End If
            If Not NUMEMPLOYEES.Expression Is Nothing Then
                fd.NUMEMPLOYEES = NUMEMPLOYEES.Get(context)
            End If
            If Not NUMSUBSIDIARIES.Expression Is Nothing Then
                fd.NUMSUBSIDIARIES = NUMSUBSIDIARIES.Get(context)
            End If
            ' CUSTOMIDENTIFIER and SEQUENCE sit between ADDRESS_ blocks, mirroring the property
            ' declarations; they share nothing with the address fields.
            If Not ADDRESS_ADDRESSTYPECODEID.Expression Is Nothing Then
                fd.ADDRESS_ADDRESSTYPECODEID = ADDRESS_ADDRESSTYPECODEID.Get(context)
            End If
            If Not ADDRESS_COUNTRYID.Expression Is Nothing Then
                fd.ADDRESS_COUNTRYID = ADDRESS_COUNTRYID.Get(context)
            End If
            If Not ADDRESS_ADDRESSBLOCK.Expression Is Nothing Then
                fd.ADDRESS_ADDRESSBLOCK = ADDRESS_ADDRESSBLOCK.Get(context)
            End If
            If Not ADDRESS_CITY.Expression Is Nothing Then
                fd.ADDRESS_CITY = ADDRESS_CITY.Get(context)
            End If
            If Not ADDRESS_STATEID.Expression Is Nothing Then
                fd.ADDRESS_STATEID = ADDRESS_STATEID.Get(context)
            End If
            If Not ADDRESS_POSTCODE.Expression Is Nothing Then
                fd.ADDRESS_POSTCODE = ADDRESS_POSTCODE.Get(context)
            End If
            ' A bound expression yielding False overwrites an earlier True on fd. Only leaving the
            ' argument unbound preserves the prior flag.
            If Not ADDRESS_DONOTMAIL.Expression Is Nothing Then
                fd.ADDRESS_DONOTMAIL = ADDRESS_DONOTMAIL.Get(context)
            End If
            If Not ADDRESS_COUNTYCODEID.Expression Is Nothing Then
                fd.ADDRESS_COUNTYCODEID = ADDRESS_COUNTYCODEID.Get(context)
            End If
            If Not ADDRESS_OMITFROMVALIDATION.Expression Is Nothing Then
                fd.ADDRESS_OMITFROMVALIDATION = ADDRESS_OMITFROMVALIDATION.Get(context)
            End If
            If Not ADDRESS_CONGRESSIONALDISTRICTCODEID.Expression Is Nothing Then
                fd.ADDRESS_CONGRESSIONALDISTRICTCODEID = ADDRESS_CONGRESSIONALDISTRICTCODEID.Get(context)
            End If
            If Not ADDRESS_STATEHOUSEDISTRICTCODEID.Expression Is Nothing Then
                fd.ADDRESS_STATEHOUSEDISTRICTCODEID = ADDRESS_STATEHOUSEDISTRICTCODEID.Get(context)
            End If
            If Not ADDRESS_STATESENATEDISTRICTCODEID.Expression Is Nothing Then
                fd.ADDRESS_STATESENATEDISTRICTCODEID = ADDRESS_STATESENATEDISTRICTCODEID.Get(context)
            End If
            If Not ADDRESS_LOCALPRECINCTCODEID.Expression Is Nothing Then
                fd.ADDRESS_LOCALPRECINCTCODEID = ADDRESS_LOCALPRECINCTCODEID.Get(context)
            End If
            If Not ADDRESS_INFOSOURCECODEID.Expression Is Nothing Then
                fd.ADDRESS_INFOSOURCECODEID = ADDRESS_INFOSOURCECODEID.Get(context)
            End If
            If Not ADDRESS_REGIONCODEID.Expression Is Nothing Then
                fd.ADDRESS_REGIONCODEID = ADDRESS_REGIONCODEID.Get(context)
            End If
            ' ADDRESS_VALIDATIONMESSAGE and ADDRESS_LASTVALIDATIONATTEMPTDATE are written
            ' independently, so changing the message does not stamp the attempt date.
            If Not ADDRESS_VALIDATIONMESSAGE.Expression Is Nothing Then
                fd.ADDRESS_VALIDATIONMESSAGE = ADDRESS_VALIDATIONMESSAGE.Get(context)
            End If
            If Not ADDRESS_LASTVALIDATIONATTEMPTDATE.Expression Is Nothing Then
                fd.ADDRESS_LASTVALIDATIONATTEMPTDATE = ADDRESS_LASTVALIDATIONATTEMPTDATE.Get(context)
            End If
            If Not ADDRESS_CERTIFICATIONDATA.Expression Is Nothing Then
                fd.ADDRESS_CERTIFICATIONDATA = ADDRESS_CERTIFICATIONDATA.Get(context)
            End If
            ' The email type code and the address text are separate blocks, so binding only the
            ' address leaves the type code at fd's earlier value. The text is not checked for
            ' format here.
            If Not EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression Is Nothing Then
                fd.EMAILADDRESS_EMAILADDRESSTYPECODEID = EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
            End If
            If Not EMAILADDRESS_EMAILADDRESS.Expression Is Nothing Then
                fd.EMAILADDRESS_EMAILADDRESS = EMAILADDRESS_EMAILADDRESS.Get(context)
            End If
            If Not CUSTOMIDENTIFIER.Expression Is Nothing Then
                fd.CUSTOMIDENTIFIER = CUSTOMIDENTIFIER.Get(context)
            End If
            ' SEQUENCE is stored as given. No numbering is generated or incremented here, so two
            ' runs bound to the same value both store it.
            If Not SEQUENCE.Expression Is Nothing Then
                fd.SEQUENCE = SEQUENCE.Get(context)
            End If
            If Not ADDRESS_CART.Expression Is Nothing Then
                fd.ADDRESS_CART = ADDRESS_CART.Get(context)
            End If
            If Not ADDRESS_DPC.Expression Is Nothing Then
                fd.ADDRESS_DPC = ADDRESS_DPC.Get(context)
            End If
            If Not ADDRESS_LOT.Expression Is Nothing Then
                fd.ADDRESS_LOT = ADDRESS_LOT.Get(context)
            End If
            ' MonthDay is copied as a whole value; this class neither validates nor reshapes it.
            If Not ADDRESS_STARTDATE.Expression Is Nothing Then
                fd.ADDRESS_STARTDATE = ADDRESS_STARTDATE.Get(context)
            End If
            If Not ADDRESS_ENDDATE.Expression Is Nothing Then
                fd.ADDRESS_ENDDATE = ADDRESS_ENDDATE.Get(context)
            End If
            If Not PRIMARYADDRESSEE_NAMEFORMATTYPECODEID.Expression Is Nothing Then
                fd.PRIMARYADDRESSEE_NAMEFORMATTYPECODEID = PRIMARYADDRESSEE_NAMEFORMATTYPECODEID.Get(context)
            End If
            If Not PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID.Expression Is Nothing Then
                fd.PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID = PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID.Get(context)
            End If
            If Not PRIMARYSALUTATION_NAMEFORMATTYPECODEID.Expression Is Nothing Then
                fd.PRIMARYSALUTATION_NAMEFORMATTYPECODEID = PRIMARYSALUTATION_NAMEFORMATTYPECODEID.Get(context)
            End If
            If Not PRIMARYSALUTATION_NAMEFORMATFUNCTIONID.Expression Is Nothing Then
                fd.PRIMARYSALUTATION_NAMEFORMATFUNCTIONID = PRIMARYSALUTATION_NAMEFORMATFUNCTIONID.Get(context)
            End If
            ' The deceased flag and date blocks are adjacent but separate. Binding DECEASEDDATE
            ' alone leaves ISDECEASED at fd's earlier value, and setting ISDECEASED neither
            ' requires nor clears the date.
            If Not ISDECEASED.Expression Is Nothing Then
                fd.ISDECEASED = ISDECEASED.Get(context)
            End If
            If Not DECEASEDDATE.Expression Is Nothing Then
                fd.DECEASEDDATE = DECEASEDDATE.Get(context)
            End If
            If Not EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID.Expression Is Nothing Then
                fd.EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID = EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID.Get(context)
            End If
            If Not EDUCATIONALHISTORY_ISPRIMARYRECORD.Expression Is Nothing Then
                fd.EDUCATIONALHISTORY_ISPRIMARYRECORD = EDUCATIONALHISTORY_ISPRIMARYRECORD.Get(context)
            End If
            If Not EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE.Expression Is Nothing Then
                fd.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE = EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE.Get(context)
            End If
            ' A bound CLASSOF yielding, say, 1998 is stored as 1998, with no range or calendar
            ' check.
            If Not EDUCATIONALHISTORY_CLASSOF.Expression Is Nothing Then
                fd.EDUCATIONALHISTORY_CLASSOF = EDUCATIONALHISTORY_CLASSOF.Get(context)
            End If
            If Not EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID.Expression Is Nothing Then
                fd.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID = EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID.Get(context)
            End If
            If Not EDUCATIONALHISTORY_STARTDATE.Expression Is Nothing Then
                fd.EDUCATIONALHISTORY_STARTDATE = EDUCATIONALHISTORY_STARTDATE.Get(context)
            End If
            ' SPOUSEID is written before the SPOUSE_ name fields, but each block targets its own
            ' field, so the order never makes one overwrite another.
            If Not SPOUSEID.Expression Is Nothing Then
                fd.SPOUSEID = SPOUSEID.Get(context)
            End If
            If Not SPOUSE_RELATIONSHIPTYPECODEID.Expression Is Nothing Then
                fd.SPOUSE_RELATIONSHIPTYPECODEID = SPOUSE_RELATIONSHIPTYPECODEID.Get(context)
            End If
            If Not SPOUSE_RECIPROCALTYPECODEID.Expression Is Nothing Then
                fd.SPOUSE_RECIPROCALTYPECODEID = SPOUSE_RECIPROCALTYPECODEID.Get(context)
            End If
            If Not SPOUSE_KEYNAME.Expression Is Nothing Then
                fd.SPOUSE_KEYNAME = SPOUSE_KEYNAME.Get(context)
            End If
            If Not SPOUSE_FIRSTNAME.Expression Is Nothing Then
                fd.SPOUSE_FIRSTNAME = SPOUSE_FIRSTNAME.Get(context)
            End If
            If Not SPOUSE_MIDDLENAME.Expression Is Nothing Then
                fd.SPOUSE_MIDDLENAME = SPOUSE_MIDDLENAME.Get(context)
            End If
            If Not SPOUSE_MAIDENNAME.Expression Is Nothing Then
                fd.SPOUSE_MAIDENNAME = SPOUSE_MAIDENNAME.Get(context)
            End If
            If Not SPOUSE_NICKNAME.Expression Is Nothing Then
                fd.SPOUSE_NICKNAME = SPOUSE_NICKNAME.Get(context)
            End If
            If Not SPOUSE_TITLECODEID.Expression Is Nothing Then
                fd.SPOUSE_TITLECODEID = SPOUSE_TITLECODEID.Get(context)
            End If
            If Not SPOUSE_SUFFIXCODEID.Expression Is Nothing Then
                fd.SPOUSE_SUFFIXCODEID = SPOUSE_SUFFIXCODEID.Get(context)
            End If
            If Not SPOUSE_GENDERCODE.Expression Is Nothing Then
                fd.SPOUSE_GENDERCODE = SPOUSE_GENDERCODE.Get(context)
            End If
            If Not SPOUSE_BIRTHDATE.Expression Is Nothing Then
                fd.SPOUSE_BIRTHDATE = SPOUSE_BIRTHDATE.Get(context)
            End If
            If Not SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression Is Nothing Then
                fd.SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID = SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
            End If
            If Not SPOUSE_EMAILADDRESS_EMAILADDRESS.Expression Is Nothing Then
                fd.SPOUSE_EMAILADDRESS_EMAILADDRESS = SPOUSE_EMAILADDRESS_EMAILADDRESS.Get(context)
            End If
            ' Each copy flag can be True, False or Nothing on fd. An unbound flag stays as it was,
            ' so a True from an earlier assignment survives a run in which the flag is not bound.
            If Not SPOUSE_COPY_ADDRESS.Expression Is Nothing Then
                fd.SPOUSE_COPY_ADDRESS = SPOUSE_COPY_ADDRESS.Get(context)
            End If
            If Not SPOUSE_COPY_PHONENUMBER.Expression Is Nothing Then
                fd.SPOUSE_COPY_PHONENUMBER = SPOUSE_COPY_PHONENUMBER.Get(context)
            End If
            If Not SPOUSE_COPY_EMAILADDRESS.Expression Is Nothing Then
                fd.SPOUSE_COPY_EMAILADDRESS = SPOUSE_COPY_EMAILADDRESS.Get(context)
            End If
            ' PRIMARYBUSINESS_ blocks mirror the constituent's own fields under a prefix, such as
            ' PRIMARYBUSINESS_ADDRESS_CITY beside ADDRESS_CITY. They write different fields, so
            ' binding one never changes the other.
            If Not PRIMARYBUSINESSID.Expression Is Nothing Then
                fd.PRIMARYBUSINESSID = PRIMARYBUSINESSID.Get(context)
            End If
            If Not PRIMARYBUSINESS_RELATIONSHIPTYPECODEID.Expression Is Nothing Then
                fd.PRIMARYBUSINESS_RELATIONSHIPTYPECODEID = PRIMARYBUSINESS_RELATIONSHIPTYPECODEID.Get(context)
            End If
            If Not PRIMARYBUSINESS_RECIPROCALTYPECODEID.Expression Is Nothing Then
                fd.PRIMARYBUSINESS_RECIPROCALTYPECODEID = PRIMARYBUSINESS_RECIPROCALTYPECODEID.Get(context)
            End If
            If Not PRIMARYBUSINESS_KEYNAME.Expression Is Nothing Then
                fd.PRIMARYBUSINESS_KEYNAME = PRIMARYBUSINESS_KEYNAME.Get(context)
            End If
            If Not PRIMARYBUSINESS_PHONE_PHONETYPECODEID.Expression Is Nothing Then
                fd.PRIMARYBUSINESS_PHONE_PHONETYPECODEID = PRIMARYBUSINESS_PHONE_PHONETYPECODEID.Get(context)
            End If
            If Not PRIMARYBUSINESS_PHONE_NUMBER.Expression Is Nothing Then
                fd.PRIMARYBUSINESS_PHONE_NUMBER = PRIMARYBUSINESS_PHONE_NUMBER.Get(context)
            End If
            If Not PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression Is Nothing Then
                fd.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID = PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
            End If
            If Not PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS.Expression Is Nothing Then
                fd.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS = PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS.Get(context)
            End If
            If Not PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID.Expression Is Nothing Then
                fd.PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID = PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID.Get(context)
            End If
            If Not PRIMARYBUSINESS_ADDRESS_COUNTRYID.Expression Is Nothing Then
                fd.PRIMARYBUSINESS_ADDRESS_COUNTRYID = PRIMARYBUSINESS_ADDRESS_COUNTRYID.Get(context)
            End If
            If Not PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK.Expression Is Nothing Then
                fd.PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK = PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK.Get(context)
            End If
            If Not PRIMARYBUSINESS_ADDRESS_CITY.Expression Is Nothing Then
                fd.PRIMARYBUSINESS_ADDRESS_CITY = PRIMARYBUSINESS_ADDRESS_CITY.Get(context)
            End If
            If Not PRIMARYBUSINESS_ADDRESS_STATEID.Expression Is Nothing Then
                fd.PRIMARYBUSINESS_ADDRESS_STATEID = PRIMARYBUSINESS_ADDRESS_STATEID.Get(context)
            End If
            If Not PRIMARYBUSINESS_ADDRESS_POSTCODE.Expression Is Nothing Then
                fd.PRIMARYBUSINESS_ADDRESS_POSTCODE = PRIMARYBUSINESS_ADDRESS_POSTCODE.Get(context)
            End If
            If Not PRIMARYBUSINESS_ADDRESS_CART.Expression Is Nothing Then
                fd.PRIMARYBUSINESS_ADDRESS_CART = PRIMARYBUSINESS_ADDRESS_CART.Get(context)
            End If
            If Not PRIMARYBUSINESS_ADDRESS_DPC.Expression Is Nothing Then
                fd.PRIMARYBUSINESS_ADDRESS_DPC = PRIMARYBUSINESS_ADDRESS_DPC.Get(context)
            End If
            If Not PRIMARYBUSINESS_ADDRESS_LOT.Expression Is Nothing Then
                fd.PRIMARYBUSINESS_ADDRESS_LOT = PRIMARYBUSINESS_ADDRESS_LOT.Get(context)
            End If
            If Not PRIMARYBUSINESS_ADDRESS_DONOTMAIL.Expression Is Nothing Then
                fd.PRIMARYBUSINESS_ADDRESS_DONOTMAIL = PRIMARYBUSINESS_ADDRESS_DONOTMAIL.Get(context)
            End If
            If Not PRIMARYBUSINESS_INDUSTRYCODEID.Expression Is Nothing Then
                fd.PRIMARYBUSINESS_INDUSTRYCODEID = PRIMARYBUSINESS_INDUSTRYCODEID.Get(context)
            End If
            ' PRIMARYBUSINESS_NUMEMPLOYEES is independent of NUMEMPLOYEES. Binding 40 here and
            ' leaving the other unbound changes only this field.
            If Not PRIMARYBUSINESS_NUMEMPLOYEES.Expression Is Nothing Then
                fd.PRIMARYBUSINESS_NUMEMPLOYEES = PRIMARYBUSINESS_NUMEMPLOYEES.Get(context)
            End If
            If Not PRIMARYBUSINESS_NUMSUBSIDIARIES.Expression Is Nothing Then
                fd.PRIMARYBUSINESS_NUMSUBSIDIARIES = PRIMARYBUSINESS_NUMSUBSIDIARIES.Get(context)
            End If
            If Not PRIMARYBUSINESS_WEBADDRESS.Expression Is Nothing Then
                fd.PRIMARYBUSINESS_WEBADDRESS = PRIMARYBUSINESS_WEBADDRESS.Get(context)
            End If
            If Not PRIMARYBUSINESS_PARENTCORPID.Expression Is Nothing Then
                fd.PRIMARYBUSINESS_PARENTCORPID = PRIMARYBUSINESS_PARENTCORPID.Get(context)
            End If
            ' CONSTIT_SECURITY_ATTRIBUTEID is copied like any other Guid; no access check is made
            ' here with the value.
            If Not CONSTIT_SECURITY_ATTRIBUTEID.Expression Is Nothing Then
                fd.CONSTIT_SECURITY_ATTRIBUTEID = CONSTIT_SECURITY_ATTRIBUTEID.Get(context)
            End If
            ' When only GROUPTYPEID is bound, GROUPSTARTDATE and GROUPDESCRIPTION keep fd's
            ' earlier values. The three group fields are not required together in this class.
            If Not GROUPTYPEID.Expression Is Nothing Then
                fd.GROUPTYPEID = GROUPTYPEID.Get(context)
            End If
            If Not GROUPSTARTDATE.Expression Is Nothing Then
                fd.GROUPSTARTDATE = GROUPSTARTDATE.Get(context)
            End If
            If Not GROUPDESCRIPTION.Expression Is Nothing Then
                fd.GROUPDESCRIPTION = GROUPDESCRIPTION.Get(context)
            End If
            ' These EDUCATIONALHISTORY_ blocks continue the group begun earlier in the method. An
            ' academic catalog program and an educational program code can both be bound, and both
            ' are stored.
            If Not EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID.Expression Is Nothing Then
                fd.EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID = EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID.Get(context)
            End If
            If Not EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID.Expression Is Nothing Then
                fd.EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID = EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID.Get(context)
            End If
            If Not EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID.Expression Is Nothing Then
                fd.EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID = EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID.Get(context)
            End If
            If Not EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID.Expression Is Nothing Then
                fd.EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID = EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID.Get(context)
            End If
            If Not EDUCATIONALHISTORY_PREFERREDCLASSYEAR.Expression Is Nothing Then
                fd.EDUCATIONALHISTORY_PREFERREDCLASSYEAR = EDUCATIONALHISTORY_PREFERREDCLASSYEAR.Get(context)
            End If
            If Not EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID.Expression Is Nothing Then
                fd.EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID = EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID.Get(context)
            End If
            If Not EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE.Expression Is Nothing Then
                fd.EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE = EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE.Get(context)
            End If
            If Not EDUCATIONALHISTORY_COMMENT.Expression Is Nothing Then
                fd.EDUCATIONALHISTORY_COMMENT = EDUCATIONALHISTORY_COMMENT.Get(context)
            End If
            ' DATEGRADUATED and DATELEFT are separate FuzzyDate fields. Nothing here compares them
            ' or requires one when the other is set.
            If Not EDUCATIONALHISTORY_DATEGRADUATED.Expression Is Nothing Then
                fd.EDUCATIONALHISTORY_DATEGRADUATED = EDUCATIONALHISTORY_DATEGRADUATED.Get(context)
            End If
            If Not EDUCATIONALHISTORY_DATELEFT.Expression Is Nothing Then
                fd.EDUCATIONALHISTORY_DATELEFT = EDUCATIONALHISTORY_DATELEFT.Get(context)
            End If
            If Not EDUCATIONALHISTORY_LEVELCODEID.Expression Is Nothing Then
                fd.EDUCATIONALHISTORY_LEVELCODEID = EDUCATIONALHISTORY_LEVELCODEID.Get(context)
            End If
            If Not EDUCATIONALHISTORY_REASONCODEID.Expression Is Nothing Then
                fd.EDUCATIONALHISTORY_REASONCODEID = EDUCATIONALHISTORY_REASONCODEID.Get(context)
            End If
            If Not ADDRESS_DONOTMAILREASONCODEID.Expression Is Nothing Then
                fd.ADDRESS_DONOTMAILREASONCODEID = ADDRESS_DONOTMAILREASONCODEID.Get(context)
            End If
            If Not PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID.Expression Is Nothing Then
                fd.PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID = PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID.Get(context)
            End If
            If Not PRIMARYBUSINESS_ISPRIMARYORGANIZATION.Expression Is Nothing Then
                fd.PRIMARYBUSINESS_ISPRIMARYORGANIZATION = PRIMARYBUSINESS_ISPRIMARYORGANIZATION.Get(context)
            End If
            If Not ISPRIMARYORGANIZATION.Expression Is Nothing Then
                fd.ISPRIMARYORGANIZATION = ISPRIMARYORGANIZATION.Get(context)
            End If
            ' CONSTITUENT_SITEID is stored like the other Guid identifiers, with no default site
            ' substituted when the argument is unbound.
            If Not CONSTITUENT_SITEID.Expression Is Nothing Then
                fd.CONSTITUENT_SITEID = CONSTITUENT_SITEID.Get(context)
            End If
            If Not ADDRESS_HISTORICALSTARTDATE.Expression Is Nothing Then
                fd.ADDRESS_HISTORICALSTARTDATE = ADDRESS_HISTORICALSTARTDATE.Get(context)
            End If
        End Sub


    End Class
End Namespace

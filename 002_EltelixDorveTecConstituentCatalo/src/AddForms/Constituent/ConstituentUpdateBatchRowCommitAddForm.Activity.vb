#Region "Namespaces"
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec
Imports AFx = Eltelix.DorveTec.Workflow.CatalogActivities
Imports Bam = Eltelix.DorveTec.Constituent.Catalog.WebApiClient
Imports System.CodeDom.Compiler

#End Region

Namespace AddForms.Constituent

''' <summary>
''' Workflow activity for the constituent update batch row commit add form. Each InArgument below
''' maps one to one onto the field of the same name in ConstituentUpdateBatchRowCommitAddFormData.
''' Adding a field needs both the property and its copy in AssignValuesToFormData. A property
''' without a copy can still be bound in the designer, but its value never reaches the form.
''' </summary>
<System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormDesigner))> _
<AFx.ActivityToolboxInfoAttribute(GetType(AFx.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentUpdateBatchRowCommitAddForm")> _
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentUpdateBatchRowCommitAddForm
    Inherits AddForm(Of Bam.AddForms.Constituent.ConstituentUpdateBatchRowCommitAddFormData)

    ''' <summary>
    ''' The arguments are declared in the same order as their copies in AssignValuesToFormData.
    ''' Keeping the two lists aligned makes a missing copy easy to spot.
    ''' </summary>
    Public Property VALIDATEONLY As InArgument(Of Global.System.Nullable(Of Boolean))
    ''' <summary>
    ''' The argument's type is nested inside the form data class and is the same as the type of
    ''' fd.CONSTITUENTTYPECODE, so the copy in AssignValuesToFormData needs no cast. An expression
    ''' bound here in the designer has to produce that nested type.
    ''' </summary>
    Public Property CONSTITUENTTYPECODE As InArgument(Of Bam.AddForms.Constituent.ConstituentUpdateBatchRowCommitAddFormData.CONSTITUENTTYPECODEVALUES)
    Public Property BIRTHDATE As InArgument(Of FuzzyDate)
    ''' <summary>
    ''' A bound string argument has two distinct empty results. An expression yielding Nothing
    ''' writes Nothing into fd.FIRSTNAME, and one yielding "" writes the empty string. Neither is
    ''' treated as unbound, since only the Expression test decides whether the copy happens.
    ''' </summary>
    Public Property FIRSTNAME As InArgument(Of String)
    Public Property GENDERCODE As InArgument(Of Bam.AddForms.Constituent.ConstituentUpdateBatchRowCommitAddFormData.GENDERCODEVALUES)
    ''' <summary>
    ''' Nullable(Of Boolean) lets a bound expression write one of three values: True, False or
    ''' Nothing. Only an unbound argument leaves fd.GIVESANONYMOUSLY at its prior value, so binding
    ''' False and leaving the argument unbound give different results.
    ''' </summary>
    Public Property GIVESANONYMOUSLY As InArgument(Of Global.System.Nullable(Of Boolean))
    Public Property KEYNAME As InArgument(Of String)
    ''' <summary>
    ''' Whatever string the bound expression yields is written to fd.LOOKUP_ID unchanged. This class
    ''' does no trimming, length check or format check on it.
    ''' </summary>
    Public Property LOOKUP_ID As InArgument(Of String)
    Public Property MAIDENNAME As InArgument(Of String)
    Public Property MIDDLENAME As InArgument(Of String)
    Public Property NICKNAME As InArgument(Of String)
    ''' <summary>
    ''' Code table references such as SUFFIXCODEID and TITLECODEID are carried as Nullable(Of Guid).
    ''' This class never checks that the Guid matches an existing entry; it only moves the value
    ''' from the argument into fd.
    ''' </summary>
    Public Property SUFFIXCODEID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
    Public Property TITLECODEID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
    Public Property WEBADDRESS As InArgument(Of String)
    ''' <summary>
    ''' DECEASED and DECEASEDDATE are separate arguments with separate copies. Binding DECEASED to
    ''' True while leaving DECEASEDDATE unbound leaves fd.DECEASEDDATE at whatever fd already held,
    ''' because nothing here links the two.
    ''' </summary>
    Public Property DECEASED As InArgument(Of Global.System.Nullable(Of Boolean))
    Public Property DECEASEDDATE As InArgument(Of FuzzyDate)
    Public Property CONSTITUENT_SITEID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
    Public Property PROSPECTMANAGERFUNDRAISERID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
    Public Property GROUPTYPEID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
    Public Property GROUPDESCRIPTION As InArgument(Of String)
    ''' <summary>
    ''' GROUPSTARTDATE is a Nullable(Of DateTime), so a bound value carries its full date and time
    ''' of day into fd.GROUPSTARTDATE. Nothing here strips the time part or converts the Kind.
    ''' </summary>
    Public Property GROUPSTARTDATE As InArgument(Of Global.System.Nullable(Of Global.System.DateTime))
    Public Property ORG_INDUSTRYCODEID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
    ''' <summary>
    ''' Counts are Nullable(Of Integer), so 0 and Nothing are different writes. A bound expression
    ''' yielding 0 stores 0, and one yielding Nothing clears the field. No range check is made, so a
    ''' bound value of -5 reaches fd as -5.
    ''' </summary>
    Public Property ORG_NUMEMPLOYEES As InArgument(Of Global.System.Nullable(Of Integer))
    Public Property ORG_NUMSUBSIDIARIES As InArgument(Of Global.System.Nullable(Of Integer))
    Public Property ORG_PARENTCORPID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
    Public Property MARITALSTATUSCODEID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
    ''' <summary>
    ''' The spouse arguments start here and run as a block. Each one is tested and copied on its
    ''' own, so a workflow may bind only SPOUSE_FIRSTNAME and SPOUSE_LASTNAME without SPOUSE_ID.
    ''' Nothing in this class requires the spouse fields to be set together.
    ''' </summary>
    Public Property SPOUSE_ID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
    Public Property SPOUSE_TITLECODEID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
    Public Property SPOUSE_FIRSTNAME As InArgument(Of String)
    Public Property SPOUSE_NICKNAME As InArgument(Of String)
    Public Property SPOUSE_MIDDLENAME As InArgument(Of String)
    Public Property SPOUSE_MAIDENNAME As InArgument(Of String)
    Public Property SPOUSE_LASTNAME As InArgument(Of String)
    Public Property SPOUSE_SUFFIXCODEID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
    Public Property SPOUSE_BIRTHDATE As InArgument(Of FuzzyDate)
    ''' <summary>
    ''' This argument uses its own nested type, SPOUSE_GENDERCODEVALUES, rather than the
    ''' GENDERCODEVALUES type of GENDERCODE, and that type matches fd.SPOUSE_GENDERCODE. An
    ''' expression bound here has to yield the spouse type.
    ''' </summary>
    Public Property SPOUSE_GENDERCODE As InArgument(Of Bam.AddForms.Constituent.ConstituentUpdateBatchRowCommitAddFormData.SPOUSE_GENDERCODEVALUES)
    Public Property SPOUSE_LOOKUPID As InArgument(Of String)
    Public Property SPOUSE_RELATIONSHIPTYPECODEID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
    Public Property SPOUSE_RECIPROCALTYPECODEID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
    ''' <summary>
    ''' The business arguments start here. As in the spouse block, each one is copied independently,
    ''' so this class allows binding BUSINESS_NAME without BUSINESS_ID, and doing so leaves
    ''' fd.BUSINESS_ID as it was.
    ''' </summary>
    Public Property BUSINESS_ID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
    Public Property BUSINESS_ADDRESSBLOCK As InArgument(Of String)
    Public Property BUSINESS_ADDRESSTYPECODEID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
    Public Property BUSINESS_CART As InArgument(Of String)
    Public Property BUSINESS_CITY As InArgument(Of String)
    Public Property BUSINESS_COUNTRYID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
    ''' <summary>
    ''' BUSINESS_DONOTMAIL and BUSINESS_DONOTMAILREASONCODEID are independent. Setting the flag to
    ''' False does not clear a reason code already held in fd; that happens only if
    ''' BUSINESS_DONOTMAILREASONCODEID is also bound to an expression yielding Nothing.
    ''' </summary>
    Public Property BUSINESS_DONOTMAIL As InArgument(Of Global.System.Nullable(Of Boolean))
    Public Property BUSINESS_DONOTMAILREASONCODEID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
    Public Property BUSINESS_DPC As InArgument(Of String)
    Public Property BUSINESS_EMAILADDRESS As InArgument(Of String)
    Public Property BUSINESS_EMAILADDRESSTYPECODEID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
    Public Property BUSINESS_INDUSTRYCODEID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
    Public Property BUSINESS_LOOKUPID As InArgument(Of String)
    Public Property BUSINESS_LOT As InArgument(Of String)
    Public Property BUSINESS_NAME As InArgument(Of String)
    ''' <summary>
    ''' BUSINESS_NUMEMPLOYEES and ORG_NUMEMPLOYEES are separate arguments that feed separate fields.
    ''' Binding one never fills the other, so a workflow that needs both set must bind both.
    ''' </summary>
    Public Property BUSINESS_NUMEMPLOYEES As InArgument(Of Global.System.Nullable(Of Integer))
    Public Property BUSINESS_NUMSUBSIDIARIES As InArgument(Of Global.System.Nullable(Of Integer))
    Public Property BUSINESS_PARENTCORPID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
    Public Property BUSINESS_PHONENUMBER As InArgument(Of String)
    Public Property BUSINESS_PHONE_COUNTRYID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
    Public Property BUSINESS_PHONETYPECODEID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
    Public Property BUSINESS_RELATIONSHIPTYPECODEID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
    Public Property BUSINESS_RECIPROCALTYPECODEID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
    Public Property BUSINESS_STATEID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
    Public Property BUSINESS_WEBADDRESS As InArgument(Of String)
    Public Property BUSINESS_POSTCODE As InArgument(Of String)
    ''' <summary>
    ''' The four SIMPLELIST arguments have the same Nullable(Of Guid) type as their counterparts
    ''' without the suffix, so one expression would fit either. Which field receives the value
    ''' depends only on which argument carries the binding.
    ''' </summary>
    Public Property SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
    Public Property SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
    Public Property BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
    Public Property BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
    Public Property BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of Global.System.Nullable(Of Boolean))
    ''' <summary>
    ''' This argument is plain Decimal rather than Nullable. In Visual Basic, Nothing converted to
    ''' Decimal gives 0, so a bound expression that returns Nothing writes 0 into
    ''' fd.BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR.
    ''' </summary>
    Public Property BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)
    Public Property BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of Global.System.Nullable(Of Boolean))
    Public Property BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)
    Public Property BUSINESS_PRIMARYRECOGNITIONTYPECODEID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
    Public Property BUSINESS_RECIPROCALRECOGNITIONTYPECODEID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
    Public Property BUSINESS_EMAILADDRESSSTARTDATE As InArgument(Of Global.System.Nullable(Of Global.System.DateTime))
    Public Property SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of Global.System.Nullable(Of Boolean))
    Public Property SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)
    Public Property SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of Global.System.Nullable(Of Boolean))
    Public Property SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)
    Public Property SPOUSE_PRIMARYRECOGNITIONTYPECODEID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
    Public Property SPOUSE_RECIPROCALRECOGNITIONTYPECODEID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
    Public Property BATCHOWNERID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
    ''' <summary>
    ''' SPOUSE_IMPORTLOOKUPID is the last argument declared. A new argument added after it needs its
    ''' copy placed after the SPOUSE_IMPORTLOOKUPID block at the end of AssignValuesToFormData, so
    ''' both lists stay in the same order.
    ''' </summary>
    Public Property SPOUSE_IMPORTLOOKUPID As InArgument(Of String)

    ''' <summary>
    ''' Copies each workflow argument into the form data only when that argument has an expression
    ''' bound in the designer. An unbound argument leaves the matching field of fd as it already
    ''' was, so a caller can set a few fields and keep the rest. A bound argument always overwrites,
    ''' even when its value is Nothing. Binding SPOUSE_ID to an expression that yields Nothing
    ''' writes Nothing into fd.SPOUSE_ID, while leaving SPOUSE_ID unbound keeps whatever fd held.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As Bam.AddForms.Constituent.ConstituentUpdateBatchRowCommitAddFormData)
        ' Whether a field is sent depends on the Expression test, not on the value. A test on the
        ' value would stop a caller from deliberately clearing a field to Nothing. Each argument
        ' property must hold an InArgument object, even an empty one. If a property is Nothing,
        ' reading Expression raises NullReferenceException, and the copy stops at that argument
        ' with the earlier fields already written.
        If Me.VALIDATEONLY.Expression IsNot Nothing Then
            ' Get reads the value the workflow runtime evaluated for this argument in the current
            ' execution, so it is valid only with the context handed into this call, and the
            ' result must not be kept on the activity for a later run.
            fd.VALIDATEONLY = Me.VALIDATEONLY.Get(context)
        End If
        If Me.CONSTITUENTTYPECODE.Expression IsNot Nothing Then
            fd.CONSTITUENTTYPECODE = Me.CONSTITUENTTYPECODE.Get(context)
        End If
        ' BIRTHDATE, DECEASEDDATE and SPOUSE_BIRTHDATE are FuzzyDate values, not Nullable(Of
        ' DateTime) like GROUPSTARTDATE and BUSINESS_EMAILADDRESSSTARTDATE. Whatever the FuzzyDate
        ' carries is copied as given, with no conversion here.
        If Me.BIRTHDATE.Expression IsNot Nothing Then
            fd.BIRTHDATE = Me.BIRTHDATE.Get(context)
        End If
        If Me.FIRSTNAME.Expression IsNot Nothing Then
            ' Only bound arguments write to fd. For example, with only CONSTITUENTTYPECODE,
            ' FIRSTNAME and KEYNAME bound, just those three blocks assign, and every other field
            ' of fd keeps the value it had when the method was entered.
            fd.FIRSTNAME = Me.FIRSTNAME.Get(context)
        End If
        If Me.GENDERCODE.Expression IsNot Nothing Then
            fd.GENDERCODE = Me.GENDERCODE.Get(context)
        End If
        If Me.GIVESANONYMOUSLY.Expression IsNot Nothing Then
            fd.GIVESANONYMOUSLY = Me.GIVESANONYMOUSLY.Get(context)
        End If
        If Me.KEYNAME.Expression IsNot Nothing Then
            fd.KEYNAME = Me.KEYNAME.Get(context)
        End If
        If Me.LOOKUP_ID.Expression IsNot Nothing Then
            fd.LOOKUP_ID = Me.LOOKUP_ID.Get(context)
        End If
        If Me.MAIDENNAME.Expression IsNot Nothing Then
            fd.MAIDENNAME = Me.MAIDENNAME.Get(context)
        End If
        If Me.MIDDLENAME.Expression IsNot Nothing Then
            fd.MIDDLENAME = Me.MIDDLENAME.Get(context)
        End If
        If Me.NICKNAME.Expression IsNot Nothing Then
            fd.NICKNAME = Me.NICKNAME.Get(context)
        End If
        If Me.SUFFIXCODEID.Expression IsNot Nothing Then
            fd.SUFFIXCODEID = Me.SUFFIXCODEID.Get(context)
        End If
        If Me.TITLECODEID.Expression IsNot Nothing Then
            fd.TITLECODEID = Me.TITLECODEID.Get(context)
        End If
        If Me.WEBADDRESS.Expression IsNot Nothing Then
            fd.WEBADDRESS = Me.WEBADDRESS.Get(context)
        End If
        If Me.DECEASED.Expression IsNot Nothing Then
            fd.DECEASED = Me.DECEASED.Get(context)
        End If
        If Me.DECEASEDDATE.Expression IsNot Nothing Then
            fd.DECEASEDDATE = Me.DECEASEDDATE.Get(context)
        End If
        If Me.CONSTITUENT_SITEID.Expression IsNot Nothing Then
            fd.CONSTITUENT_SITEID = Me.CONSTITUENT_SITEID.Get(context)
        End If
        If Me.PROSPECTMANAGERFUNDRAISERID.Expression IsNot Nothing Then
            fd.PROSPECTMANAGERFUNDRAISERID = Me.PROSPECTMANAGERFUNDRAISERID.Get(context)
        End If
        If Me.GROUPTYPEID.Expression IsNot Nothing Then
            fd.GROUPTYPEID = Me.GROUPTYPEID.Get(context)
        End If
        If Me.GROUPDESCRIPTION.Expression IsNot Nothing Then
            fd.GROUPDESCRIPTION = Me.GROUPDESCRIPTION.Get(context)
        End If
        If Me.GROUPSTARTDATE.Expression IsNot Nothing Then
            fd.GROUPSTARTDATE = Me.GROUPSTARTDATE.Get(context)
        End If
        If Me.ORG_INDUSTRYCODEID.Expression IsNot Nothing Then
            fd.ORG_INDUSTRYCODEID = Me.ORG_INDUSTRYCODEID.Get(context)
        End If
        If Me.ORG_NUMEMPLOYEES.Expression IsNot Nothing Then
            fd.ORG_NUMEMPLOYEES = Me.ORG_NUMEMPLOYEES.Get(context)
        End If
        If Me.ORG_NUMSUBSIDIARIES.Expression IsNot Nothing Then
            fd.ORG_NUMSUBSIDIARIES = Me.ORG_NUMSUBSIDIARIES.Get(context)
        End If
        If Me.ORG_PARENTCORPID.Expression IsNot Nothing Then
            fd.ORG_PARENTCORPID = Me.ORG_PARENTCORPID.Get(context)
        End If
        If Me.MARITALSTATUSCODEID.Expression IsNot Nothing Then
            fd.MARITALSTATUSCODEID = Me.MARITALSTATUSCODEID.Get(context)
        End If
        If Me.SPOUSE_ID.Expression IsNot Nothing Then
            fd.SPOUSE_ID = Me.SPOUSE_ID.Get(context)
        End If
        If Me.SPOUSE_TITLECODEID.Expression IsNot Nothing Then
            fd.SPOUSE_TITLECODEID = Me.SPOUSE_TITLECODEID.Get(context)
        End If
        If Me.SPOUSE_FIRSTNAME.Expression IsNot Nothing Then
            fd.SPOUSE_FIRSTNAME = Me.SPOUSE_FIRSTNAME.Get(context)
        End If
        If Me.SPOUSE_NICKNAME.Expression IsNot Nothing Then
            fd.SPOUSE_NICKNAME = Me.SPOUSE_NICKNAME.Get(context)
        End If
        If Me.SPOUSE_MIDDLENAME.Expression IsNot Nothing Then
            fd.SPOUSE_MIDDLENAME = Me.SPOUSE_MIDDLENAME.Get(context)
        End If
        If Me.SPOUSE_MAIDENNAME.Expression IsNot Nothing Then
            fd.SPOUSE_MAIDENNAME = Me.SPOUSE_MAIDENNAME.Get(context)
        End If
        If Me.SPOUSE_LASTNAME.Expression IsNot Nothing Then
            fd.SPOUSE_LASTNAME = Me.SPOUSE_LASTNAME.Get(context)
        End If
        If Me.SPOUSE_SUFFIXCODEID.Expression IsNot Nothing Then
            fd.SPOUSE_SUFFIXCODEID = Me.SPOUSE_SUFFIXCODEID.Get(context)
        End If
        If Me.SPOUSE_BIRTHDATE.Expression IsNot Nothing Then
            fd.SPOUSE_BIRTHDATE = Me.SPOUSE_BIRTHDATE.Get(context)
        End If
        If Me.SPOUSE_GENDERCODE.Expression IsNot Nothing Then
            fd.SPOUSE_GENDERCODE = Me.SPOUSE_GENDERCODE.Get(context)
        End If
        If Me.SPOUSE_LOOKUPID.Expression IsNot Nothing Then
            fd.SPOUSE_LOOKUPID = Me.SPOUSE_LOOKUPID.Get(context)
        End If
        If Me.SPOUSE_RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then
            fd.SPOUSE_RELATIONSHIPTYPECODEID = Me.SPOUSE_RELATIONSHIPTYPECODEID.Get(context)
        End If
        If Me.SPOUSE_RECIPROCALTYPECODEID.Expression IsNot Nothing Then
            fd.SPOUSE_RECIPROCALTYPECODEID = Me.SPOUSE_RECIPROCALTYPECODEID.Get(context)
        End If
        If Me.BUSINESS_ID.Expression IsNot Nothing Then
            fd.BUSINESS_ID = Me.BUSINESS_ID.Get(context)
        End If
        If Me.BUSINESS_ADDRESSBLOCK.Expression IsNot Nothing Then
            ' BUSINESS_ADDRESSBLOCK is a single string and is copied whole. It is not split into
            ' lines or merged with BUSINESS_CITY, BUSINESS_STATEID or BUSINESS_POSTCODE, each of
            ' which has its own block.
            fd.BUSINESS_ADDRESSBLOCK = Me.BUSINESS_ADDRESSBLOCK.Get(context)
        End If
        If Me.BUSINESS_ADDRESSTYPECODEID.Expression IsNot Nothing Then
            fd.BUSINESS_ADDRESSTYPECODEID = Me.BUSINESS_ADDRESSTYPECODEID.Get(context)
        End If
        If Me.BUSINESS_CART.Expression IsNot Nothing Then
            fd.BUSINESS_CART = Me.BUSINESS_CART.Get(context)
        End If
        If Me.BUSINESS_CITY.Expression IsNot Nothing Then
            fd.BUSINESS_CITY = Me.BUSINESS_CITY.Get(context)
        End If
        If Me.BUSINESS_COUNTRYID.Expression IsNot Nothing Then
            fd.BUSINESS_COUNTRYID = Me.BUSINESS_COUNTRYID.Get(context)
        End If
        If Me.BUSINESS_DONOTMAIL.Expression IsNot Nothing Then
            fd.BUSINESS_DONOTMAIL = Me.BUSINESS_DONOTMAIL.Get(context)
        End If
        If Me.BUSINESS_DONOTMAILREASONCODEID.Expression IsNot Nothing Then
            fd.BUSINESS_DONOTMAILREASONCODEID = Me.BUSINESS_DONOTMAILREASONCODEID.Get(context)
        End If
        If Me.BUSINESS_DPC.Expression IsNot Nothing Then
            fd.BUSINESS_DPC = Me.BUSINESS_DPC.Get(context)
        End If
        If Me.BUSINESS_EMAILADDRESS.Expression IsNot Nothing Then
            ' The e-mail address string is copied without any format check, so a bound expression
            ' that yields a malformed address reaches fd exactly as given.
            fd.BUSINESS_EMAILADDRESS = Me.BUSINESS_EMAILADDRESS.Get(context)
        End If
        If Me.BUSINESS_EMAILADDRESSTYPECODEID.Expression IsNot Nothing Then
            fd.BUSINESS_EMAILADDRESSTYPECODEID = Me.BUSINESS_EMAILADDRESSTYPECODEID.Get(context)
        End If
        If Me.BUSINESS_INDUSTRYCODEID.Expression IsNot Nothing Then
            fd.BUSINESS_INDUSTRYCODEID = Me.BUSINESS_INDUSTRYCODEID.Get(context)
        End If
        If Me.BUSINESS_LOOKUPID.Expression IsNot Nothing Then
            fd.BUSINESS_LOOKUPID = Me.BUSINESS_LOOKUPID.Get(context)
        End If
        If Me.BUSINESS_LOT.Expression IsNot Nothing Then
            fd.BUSINESS_LOT = Me.BUSINESS_LOT.Get(context)
        End If
        If Me.BUSINESS_NAME.Expression IsNot Nothing Then
            fd.BUSINESS_NAME = Me.BUSINESS_NAME.Get(context)
        End If
        If Me.BUSINESS_NUMEMPLOYEES.Expression IsNot Nothing Then
            fd.BUSINESS_NUMEMPLOYEES = Me.BUSINESS_NUMEMPLOYEES.Get(context)
        End If
        If Me.BUSINESS_NUMSUBSIDIARIES.Expression IsNot Nothing Then
            fd.BUSINESS_NUMSUBSIDIARIES = Me.BUSINESS_NUMSUBSIDIARIES.Get(context)
        End If
        If Me.BUSINESS_PARENTCORPID.Expression IsNot Nothing Then
            fd.BUSINESS_PARENTCORPID = Me.BUSINESS_PARENTCORPID.Get(context)
        End If
        If Me.BUSINESS_PHONENUMBER.Expression IsNot Nothing Then
            ' BUSINESS_PHONENUMBER is copied as a plain string. It is not parsed here or combined
            ' with BUSINESS_PHONE_COUNTRYID, which is written by its own block just below.
            fd.BUSINESS_PHONENUMBER = Me.BUSINESS_PHONENUMBER.Get(context)
        End If
        If Me.BUSINESS_PHONE_COUNTRYID.Expression IsNot Nothing Then
            fd.BUSINESS_PHONE_COUNTRYID = Me.BUSINESS_PHONE_COUNTRYID.Get(context)
        End If
        If Me.BUSINESS_PHONETYPECODEID.Expression IsNot Nothing Then
            fd.BUSINESS_PHONETYPECODEID = Me.BUSINESS_PHONETYPECODEID.Get(context)
        End If
        If Me.BUSINESS_RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then
            fd.BUSINESS_RELATIONSHIPTYPECODEID = Me.BUSINESS_RELATIONSHIPTYPECODEID.Get(context)
        End If
        If Me.BUSINESS_RECIPROCALTYPECODEID.Expression IsNot Nothing Then
            fd.BUSINESS_RECIPROCALTYPECODEID = Me.BUSINESS_RECIPROCALTYPECODEID.Get(context)
        End If
        If Me.BUSINESS_STATEID.Expression IsNot Nothing Then
            fd.BUSINESS_STATEID = Me.BUSINESS_STATEID.Get(context)
        End If
        If Me.BUSINESS_WEBADDRESS.Expression IsNot Nothing Then
            fd.BUSINESS_WEBADDRESS = Me.BUSINESS_WEBADDRESS.Get(context)
        End If
        If Me.BUSINESS_POSTCODE.Expression IsNot Nothing Then
            fd.BUSINESS_POSTCODE = Me.BUSINESS_POSTCODE.Get(context)
        End If
        ' The SIMPLELIST variants are copied separately from SPOUSE_RELATIONSHIPTYPECODEID and the
        ' other type codes above. If both are bound, both fields are written, and nothing here
        ' reconciles them.
        If Me.SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST.Expression IsNot Nothing Then
            fd.SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST = Me.SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST.Get(context)
        End If
        If Me.SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST.Expression IsNot Nothing Then
            fd.SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST = Me.SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST.Get(context)
        End If
        If Me.BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST.Expression IsNot Nothing Then
            fd.BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST = Me.BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST.Get(context)
        End If
        If Me.BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST.Expression IsNot Nothing Then
            fd.BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST = Me.BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST.Get(context)
        End If
        If Me.BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then
            ' Each EXISTS flag and the MATCHFACTOR beside it are copied separately. Binding the
            ' flag to False does not set the match factor to 0, and binding a match factor does
            ' not set the flag.
            fd.BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS = Me.BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Get(context)
        End If
        ' The match factors are plain Decimal, unlike the Nullable flags beside them. A bound
        ' match factor argument therefore always writes a number and cannot clear the field to
        ' Nothing.
        If Me.BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then
            fd.BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR = Me.BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR.Get(context)
        End If
        If Me.BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then
            fd.BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = Me.BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Get(context)
        End If
        If Me.BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then
            fd.BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR = Me.BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR.Get(context)
        End If
        If Me.BUSINESS_PRIMARYRECOGNITIONTYPECODEID.Expression IsNot Nothing Then
            fd.BUSINESS_PRIMARYRECOGNITIONTYPECODEID = Me.BUSINESS_PRIMARYRECOGNITIONTYPECODEID.Get(context)
        End If
        If Me.BUSINESS_RECIPROCALRECOGNITIONTYPECODEID.Expression IsNot Nothing Then
            fd.BUSINESS_RECIPROCALRECOGNITIONTYPECODEID = Me.BUSINESS_RECIPROCALRECOGNITIONTYPECODEID.Get(context)
        End If
        If Me.BUSINESS_EMAILADDRESSSTARTDATE.Expression IsNot Nothing Then
            ' BUSINESS_EMAILADDRESSSTARTDATE is copied apart from BUSINESS_EMAILADDRESS. Binding a
            ' start date while leaving the address unbound writes the date and keeps fd's existing
            ' address.
            fd.BUSINESS_EMAILADDRESSSTARTDATE = Me.BUSINESS_EMAILADDRESSSTARTDATE.Get(context)
        End If
        If Me.SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then
            ' The spouse soft credit and recognition arguments mirror the business set above, but
            ' they write their own SPOUSE_ fields. A value bound on the business side never
            ' reaches a spouse field.
            fd.SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS = Me.SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Get(context)
        End If
        If Me.SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then
            fd.SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR = Me.SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR.Get(context)
        End If
        If Me.SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then
            fd.SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = Me.SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Get(context)
        End If
        If Me.SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then
            fd.SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR = Me.SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR.Get(context)
        End If
        If Me.SPOUSE_PRIMARYRECOGNITIONTYPECODEID.Expression IsNot Nothing Then
            fd.SPOUSE_PRIMARYRECOGNITIONTYPECODEID = Me.SPOUSE_PRIMARYRECOGNITIONTYPECODEID.Get(context)
        End If
        If Me.SPOUSE_RECIPROCALRECOGNITIONTYPECODEID.Expression IsNot Nothing Then
            fd.SPOUSE_RECIPROCALRECOGNITIONTYPECODEID = Me.SPOUSE_RECIPROCALRECOGNITIONTYPECODEID.Get(context)
        End If
        If Me.BATCHOWNERID.Expression IsNot Nothing Then
            ' No block reads a field that another block writes, so the order of the blocks has no
            ' effect on the values written. The order matters only for how far the copy gets
            ' before a failure.
            fd.BATCHOWNERID = Me.BATCHOWNERID.Get(context)
        End If
        If Me.SPOUSE_IMPORTLOOKUPID.Expression IsNot Nothing Then
            ' SPOUSE_IMPORTLOOKUPID is separate from SPOUSE_LOOKUPID, which is copied earlier.
            ' Binding one of them leaves the other field of fd as it was.
            fd.SPOUSE_IMPORTLOOKUPID = Me.SPOUSE_IMPORTLOOKUPID.Get(context)
        End If
    End Sub

    ''' <summary>
    ''' contextRecordId is not passed to LoadData, so the defaults come from the provider alone.
    ''' None of the workflow arguments are applied to the loaded data here; they are applied only in
    ''' AssignValuesToFormData.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As Bam.AddForms.Constituent.ConstituentUpdateBatchRowCommitAddFormData
        ' LoadData is called as a Shared member of the client form class, with provider as its
        ' only argument. The context parameter also goes unused, so the loaded defaults are the
        ' same whatever arguments the workflow has bound.
        Return Bam.AddForms.Constituent.ConstituentUpdateBatchRowCommitAddForm.LoadData(provider)
    End Function

    ''' <summary>
    ''' Each CatalogSpec property returns a fixed literal and reads no state, so its value is the
    ''' same for every instance and every run of the workflow.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Constituent Update Batch Row Commit Add Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            ' The description literal ends with a space before the closing quote, and the getter
            ' returns that text exactly as written, space included.
            Return "Adds a constituent record to the system from a given batch. "
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            ' The record type is a fixed literal, unlike the empty context record type below. The
            ' form names a record type but takes no context record when it loads.
            Return "Constituent"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            ' Returned empty, in line with ExecuteDataFormLoad, which makes no use of
            ' contextRecordId.
            Return ""
        End Get
    End Property

End Class

End Namespace

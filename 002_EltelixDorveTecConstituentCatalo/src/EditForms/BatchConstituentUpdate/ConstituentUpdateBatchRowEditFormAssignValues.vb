' Copies values from workflow input arguments into a ConstituentUpdateBatchRowEditFormData
' instance, so that a workflow can fill in the fields of a batch constituent-update row form. Each
' public property is an InArgument whose value type matches the same-named member of the form
' data. The overriding AssignValuesToFormData goes through them one by one. A form data member is
' written only when its argument has an expression; otherwise the value already in the passed-in
' instance is left as it was. No state is kept between calls: the activity reads from the supplied
' CodeActivityContext and writes into the supplied form data object.
Imports System.Activities, Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.BatchConstituentUpdate

Namespace EditForms.BatchConstituentUpdate
''' <summary>
''' The class is sealed and inherits its execution plumbing from FormDataAssignValues(Of
''' ConstituentUpdateBatchRowEditFormData), so only the per-field copying is defined here. The
''' toolbox attribute supplies an embedded icon resource name and the caption the designer shows for
''' this activity.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentUpdateBatchRowEditForm (Assign Values)")>
Public NotInheritable Class ConstituentUpdateBatchRowEditFormAssignValues
    Inherits FormDataAssignValues(Of ConstituentUpdateBatchRowEditFormData)
    ''' <summary>
    ''' Each property pairs with a same-named member of ConstituentUpdateBatchRowEditFormData and
    ''' has the same value type, so Get(context) can be assigned straight across with no conversion.
    ''' Adding a field takes both a property here and a matching guarded block in
    ''' AssignValuesToFormData, because a property with no block is never read.
    ''' </summary>
    Public Property SEQUENCE As InArgument(Of System.Nullable(Of Integer))
    Public Property PRIMARYRECORDID As InArgument(Of System.Nullable(Of System.Guid))
    ''' <summary>
    ''' Enum-typed arguments use the nested value enumerations of the form data type. Because they
    ''' are not nullable, a bound expression always produces a value of the enum type and has no way
    ''' to express "no value".
    ''' </summary>
    Public Property CONSTITUENTTYPECODE As InArgument(Of ConstituentUpdateBatchRowEditFormData.CONSTITUENTTYPECODEVALUES)
    ''' <summary>
    ''' FuzzyDate arguments are passed through unchanged; this activity does no date handling of its
    ''' own.
    ''' </summary>
    Public Property BIRTHDATE As InArgument(Of FuzzyDate)
    ''' <summary>
    ''' String arguments follow the general rule. A bound expression that returns an empty string
    ''' writes an empty string, and one that returns Nothing writes Nothing. Neither case is trimmed
    ''' or validated here.
    ''' </summary>
    Public Property FIRSTNAME As InArgument(Of String)
    Public Property GENDERCODE As InArgument(Of ConstituentUpdateBatchRowEditFormData.GENDERCODEVALUES)
    ''' <summary>
    ''' Nullable arguments let a bound expression clear a field on purpose. An expression that
    ''' evaluates to Nothing writes an empty Nullable, which differs from leaving the argument
    ''' without an expression, where the existing value stays.
    ''' </summary>
    Public Property GIVESANONYMOUSLY As InArgument(Of System.Nullable(Of Boolean))
    Public Property KEYNAME As InArgument(Of String)
    Public Property LOOKUP_ID As InArgument(Of String)
    Public Property MAIDENNAME As InArgument(Of String)
    Public Property MIDDLENAME As InArgument(Of String)
    Public Property NICKNAME As InArgument(Of String)
    ''' <summary>
    ''' Guid-based code and record arguments are written with whatever Guid the expression yields;
    ''' this class does no lookup to confirm that the Guid refers to anything.
    ''' </summary>
    Public Property SUFFIXCODEID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property TITLECODEID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property WEBADDRESS As InArgument(Of String)
    Public Property DECEASED As InArgument(Of System.Nullable(Of Boolean))
    Public Property DECEASEDDATE As InArgument(Of FuzzyDate)
    Public Property CONSTITUENT_SITEID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property PROSPECTMANAGERFUNDRAISERID As InArgument(Of System.Nullable(Of System.Guid))
    ''' <summary>
    ''' The GROUP and ORG_ arguments are copied regardless of CONSTITUENTTYPECODE; this activity
    ''' applies no rule tying them to the constituent type.
    ''' </summary>
    Public Property GROUPTYPEID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property GROUPDESCRIPTION As InArgument(Of String)
    Public Property GROUPSTARTDATE As InArgument(Of System.Nullable(Of Date))
    Public Property ORG_INDUSTRYCODEID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property ORG_NUMEMPLOYEES As InArgument(Of System.Nullable(Of Integer))
    Public Property ORG_NUMSUBSIDIARIES As InArgument(Of System.Nullable(Of Integer))
    Public Property ORG_PARENTCORPID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property MARITALSTATUSCODEID As InArgument(Of System.Nullable(Of System.Guid))
    ''' <summary>
    ''' SPOUSE_ arguments are likewise copied with no check that they agree with each other or with
    ''' MARITALSTATUSCODEID; this class performs no such validation.
    ''' </summary>
    Public Property SPOUSE_ID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property SPOUSE_TITLECODEID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property SPOUSE_FIRSTNAME As InArgument(Of String)
    Public Property SPOUSE_NICKNAME As InArgument(Of String)
    Public Property SPOUSE_MIDDLENAME As InArgument(Of String)
    Public Property SPOUSE_MAIDENNAME As InArgument(Of String)
    Public Property SPOUSE_LASTNAME As InArgument(Of String)
    Public Property SPOUSE_SUFFIXCODEID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property SPOUSE_BIRTHDATE As InArgument(Of FuzzyDate)
    Public Property SPOUSE_GENDERCODE As InArgument(Of ConstituentUpdateBatchRowEditFormData.SPOUSE_GENDERCODEVALUES)
    Public Property SPOUSE_LOOKUPID As InArgument(Of String)
    Public Property SPOUSE_RELATIONSHIPTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property SPOUSE_RECIPROCALTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))
    ''' <summary>
    ''' BUSINESS_ arguments form another independent set, each guarded and copied on its own.
    ''' </summary>
    Public Property BUSINESS_ID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property BUSINESS_ADDRESSBLOCK As InArgument(Of String)
    Public Property BUSINESS_ADDRESSTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property BUSINESS_CART As InArgument(Of String)
    Public Property BUSINESS_CITY As InArgument(Of String)
    Public Property BUSINESS_COUNTRYID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property BUSINESS_DONOTMAIL As InArgument(Of System.Nullable(Of Boolean))
    Public Property BUSINESS_DONOTMAILREASONCODEID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property BUSINESS_DPC As InArgument(Of String)
    Public Property BUSINESS_EMAILADDRESS As InArgument(Of String)
    Public Property BUSINESS_EMAILADDRESSTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property BUSINESS_INDUSTRYCODEID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property BUSINESS_LOOKUPID As InArgument(Of String)
    Public Property BUSINESS_LOT As InArgument(Of String)
    Public Property BUSINESS_NAME As InArgument(Of String)
    Public Property BUSINESS_NUMEMPLOYEES As InArgument(Of System.Nullable(Of Integer))
    Public Property BUSINESS_NUMSUBSIDIARIES As InArgument(Of System.Nullable(Of Integer))
    Public Property BUSINESS_PARENTCORPID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property BUSINESS_PHONENUMBER As InArgument(Of String)
    Public Property BUSINESS_PHONE_COUNTRYID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property BUSINESS_PHONETYPECODEID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property BUSINESS_RELATIONSHIPTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property BUSINESS_RECIPROCALTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property BUSINESS_STATEID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property BUSINESS_WEBADDRESS As InArgument(Of String)
    Public Property BUSINESS_POSTCODE As InArgument(Of String)
    ''' <summary>
    ''' The SIMPLELIST arguments are separate members from SPOUSE_RELATIONSHIPTYPECODEID and the
    ''' like. Binding one does not set the other, so a workflow that needs both must bind both.
    ''' </summary>
    Public Property SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST As InArgument(Of System.Nullable(Of System.Guid))
    Public Property SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST As InArgument(Of System.Nullable(Of System.Guid))
    Public Property BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST As InArgument(Of System.Nullable(Of System.Guid))
    Public Property BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST As InArgument(Of System.Nullable(Of System.Guid))
    Public Property BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of System.Nullable(Of Boolean))
    ''' <summary>
    ''' Match factors are plain Decimal arguments, so a bound one always writes a number, and a zero
    ''' from the expression is written as zero rather than treated as absent. To keep the existing
    ''' factor, leave the argument without an expression.
    ''' </summary>
    Public Property BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)
    Public Property BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of System.Nullable(Of Boolean))
    Public Property BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)
    Public Property BUSINESS_PRIMARYRECOGNITIONTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property BUSINESS_RECIPROCALRECOGNITIONTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property BUSINESS_EMAILADDRESSSTARTDATE As InArgument(Of System.Nullable(Of Date))
    Public Property SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of System.Nullable(Of Boolean))
    Public Property SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)
    Public Property SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of System.Nullable(Of Boolean))
    Public Property SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)
    Public Property SPOUSE_PRIMARYRECOGNITIONTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property SPOUSE_RECIPROCALRECOGNITIONTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property SPOUSE_IMPORTLOOKUPID As InArgument(Of String)
    ''' <summary>
    ''' Receives the context of the running activity and the form data to fill, changes fd in place
    ''' and returns nothing. Every block follows one pattern, and each form data member is written
    ''' by exactly one block, so the order of the blocks does not change the outcome. Example: with
    ''' only FIRSTNAME bound to "Ann" and DECEASED bound to True, those two members change and every
    ''' other member keeps the value fd already held.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As ConstituentUpdateBatchRowEditFormData)
        ' Expression holds the argument's binding, and Nothing means no expression was supplied.
        ' Skipping the assignment in that case is what keeps a partial update from wiping fields
        ' the workflow did not mention.
        If Not SEQUENCE.Expression Is Nothing Then
            fd.SEQUENCE = SEQUENCE.Get(context)
        End If
        ' PRIMARYRECORDID is handled like any other field: a bound expression that yields Nothing
        ' clears it, and nothing here checks that it names an existing record.
        If Not PRIMARYRECORDID.Expression Is Nothing Then
            fd.PRIMARYRECORDID = PRIMARYRECORDID.Get(context)
        End If
        ' A bound enum argument overwrites the code unconditionally, including with the enum's
        ' default value if the expression produces it.
        If Not CONSTITUENTTYPECODE.Expression Is Nothing Then
            fd.CONSTITUENTTYPECODE = CONSTITUENTTYPECODE.Get(context)
        End If
        If Not BIRTHDATE.Expression Is Nothing Then
            fd.BIRTHDATE = BIRTHDATE.Get(context)
        End If
        If Not FIRSTNAME.Expression Is Nothing Then
            fd.FIRSTNAME = FIRSTNAME.Get(context)
        End If
        If Not GENDERCODE.Expression Is Nothing Then
            fd.GENDERCODE = GENDERCODE.Get(context)
        End If
        ' A Boolean? member has three outcomes: unbound keeps the old value, an expression giving
        ' True or False writes that value, and an expression giving Nothing writes an empty value.
        If Not GIVESANONYMOUSLY.Expression Is Nothing Then
            fd.GIVESANONYMOUSLY = GIVESANONYMOUSLY.Get(context)
        End If
        If Not KEYNAME.Expression Is Nothing Then
            fd.KEYNAME = KEYNAME.Get(context)
        End If
        If Not LOOKUP_ID.Expression Is Nothing Then
            fd.LOOKUP_ID = LOOKUP_ID.Get(context)
        End If
        If Not MAIDENNAME.Expression Is Nothing Then
            fd.MAIDENNAME = MAIDENNAME.Get(context)
        End If
        If Not MIDDLENAME.Expression Is Nothing Then
            fd.MIDDLENAME = MIDDLENAME.Get(context)
        End If
        If Not NICKNAME.Expression Is Nothing Then
            fd.NICKNAME = NICKNAME.Get(context)
        End If
        If Not SUFFIXCODEID.Expression Is Nothing Then
            fd.SUFFIXCODEID = SUFFIXCODEID.Get(context)
        End If
        If Not TITLECODEID.Expression Is Nothing Then
            fd.TITLECODEID = TITLECODEID.Get(context)
        End If
        If Not WEBADDRESS.Expression Is Nothing Then
            fd.WEBADDRESS = WEBADDRESS.Get(context)
        End If
        ' DECEASED and DECEASEDDATE are guarded separately, so setting one neither sets nor clears
        ' the other. A workflow that marks a record deceased must also bind DECEASEDDATE if it
        ' wants a date recorded.
        If Not DECEASED.Expression Is Nothing Then
            fd.DECEASED = DECEASED.Get(context)
        End If
        If Not DECEASEDDATE.Expression Is Nothing Then
            fd.DECEASEDDATE = DECEASEDDATE.Get(context)
        End If
        If Not CONSTITUENT_SITEID.Expression Is Nothing Then
            fd.CONSTITUENT_SITEID = CONSTITUENT_SITEID.Get(context)
        End If
        If Not PROSPECTMANAGERFUNDRAISERID.Expression Is Nothing Then
            fd.PROSPECTMANAGERFUNDRAISERID = PROSPECTMANAGERFUNDRAISERID.Get(context)
        End If
        If Not GROUPTYPEID.Expression Is Nothing Then
            fd.GROUPTYPEID = GROUPTYPEID.Get(context)
        End If
        If Not GROUPDESCRIPTION.Expression Is Nothing Then
            fd.GROUPDESCRIPTION = GROUPDESCRIPTION.Get(context)
        End If
        If Not GROUPSTARTDATE.Expression Is Nothing Then
            fd.GROUPSTARTDATE = GROUPSTARTDATE.Get(context)
        End If
        If Not ORG_INDUSTRYCODEID.Expression Is Nothing Then
            fd.ORG_INDUSTRYCODEID = ORG_INDUSTRYCODEID.Get(context)
        End If
        ' Employee and subsidiary counts are copied as given with no range check, so a negative
        ' number from the expression reaches the form data unchanged.
        If Not ORG_NUMEMPLOYEES.Expression Is Nothing Then
            fd.ORG_NUMEMPLOYEES = ORG_NUMEMPLOYEES.Get(context)
        End If
        If Not ORG_NUMSUBSIDIARIES.Expression Is Nothing Then
            fd.ORG_NUMSUBSIDIARIES = ORG_NUMSUBSIDIARIES.Get(context)
        End If
        If Not ORG_PARENTCORPID.Expression Is Nothing Then
            fd.ORG_PARENTCORPID = ORG_PARENTCORPID.Get(context)
        End If
        If Not MARITALSTATUSCODEID.Expression Is Nothing Then
            fd.MARITALSTATUSCODEID = MARITALSTATUSCODEID.Get(context)
        End If
        ' SPOUSE_ID and the spouse name fields are independent blocks. Binding only SPOUSE_ID
        ' leaves any spouse names already in fd untouched, even if they described a different
        ' person.
        If Not SPOUSE_ID.Expression Is Nothing Then
            fd.SPOUSE_ID = SPOUSE_ID.Get(context)
        End If
        If Not SPOUSE_TITLECODEID.Expression Is Nothing Then
            fd.SPOUSE_TITLECODEID = SPOUSE_TITLECODEID.Get(context)
        End If
        If Not SPOUSE_FIRSTNAME.Expression Is Nothing Then
            fd.SPOUSE_FIRSTNAME = SPOUSE_FIRSTNAME.Get(context)
        End If
        If Not SPOUSE_NICKNAME.Expression Is Nothing Then
            fd.SPOUSE_NICKNAME = SPOUSE_NICKNAME.Get(context)
        End If
        If Not SPOUSE_MIDDLENAME.Expression Is Nothing Then
            fd.SPOUSE_MIDDLENAME = SPOUSE_MIDDLENAME.Get(context)
        End If
        If Not SPOUSE_MAIDENNAME.Expression Is Nothing Then
            fd.SPOUSE_MAIDENNAME = SPOUSE_MAIDENNAME.Get(context)
        End If
        If Not SPOUSE_LASTNAME.Expression Is Nothing Then
            fd.SPOUSE_LASTNAME = SPOUSE_LASTNAME.Get(context)
        End If
        If Not SPOUSE_SUFFIXCODEID.Expression Is Nothing Then
            fd.SPOUSE_SUFFIXCODEID = SPOUSE_SUFFIXCODEID.Get(context)
        End If
        If Not SPOUSE_BIRTHDATE.Expression Is Nothing Then
            fd.SPOUSE_BIRTHDATE = SPOUSE_BIRTHDATE.Get(context)
        End If
        If Not SPOUSE_GENDERCODE.Expression Is Nothing Then
            fd.SPOUSE_GENDERCODE = SPOUSE_GENDERCODE.Get(context)
        End If
        If Not SPOUSE_LOOKUPID.Expression Is Nothing Then
            fd.SPOUSE_LOOKUPID = SPOUSE_LOOKUPID.Get(context)
        End If
        If Not SPOUSE_RELATIONSHIPTYPECODEID.Expression Is Nothing Then
            fd.SPOUSE_RELATIONSHIPTYPECODEID = SPOUSE_RELATIONSHIPTYPECODEID.Get(context)
        End If
        If Not SPOUSE_RECIPROCALTYPECODEID.Expression Is Nothing Then
            fd.SPOUSE_RECIPROCALTYPECODEID = SPOUSE_RECIPROCALTYPECODEID.Get(context)
        End If
        ' BUSINESS_ID is copied on its own. Changing it does not reset BUSINESS_NAME, the address
        ' fields or the contact fields, which keep their prior values unless their own arguments
        ' are bound.
        If Not BUSINESS_ID.Expression Is Nothing Then
            fd.BUSINESS_ID = BUSINESS_ID.Get(context)
        End If
        If Not BUSINESS_ADDRESSBLOCK.Expression Is Nothing Then
            fd.BUSINESS_ADDRESSBLOCK = BUSINESS_ADDRESSBLOCK.Get(context)
        End If
        If Not BUSINESS_ADDRESSTYPECODEID.Expression Is Nothing Then
            fd.BUSINESS_ADDRESSTYPECODEID = BUSINESS_ADDRESSTYPECODEID.Get(context)
        End If
        If Not BUSINESS_CART.Expression Is Nothing Then
            fd.BUSINESS_CART = BUSINESS_CART.Get(context)
        End If
        If Not BUSINESS_CITY.Expression Is Nothing Then
            fd.BUSINESS_CITY = BUSINESS_CITY.Get(context)
        End If
        If Not BUSINESS_COUNTRYID.Expression Is Nothing Then
            fd.BUSINESS_COUNTRYID = BUSINESS_COUNTRYID.Get(context)
        End If
        ' BUSINESS_DONOTMAIL and BUSINESS_DONOTMAILREASONCODEID are independent: a reason code is
        ' copied whether the flag is unbound, False or True.
        If Not BUSINESS_DONOTMAIL.Expression Is Nothing Then
            fd.BUSINESS_DONOTMAIL = BUSINESS_DONOTMAIL.Get(context)
        End If
        If Not BUSINESS_DONOTMAILREASONCODEID.Expression Is Nothing Then
            fd.BUSINESS_DONOTMAILREASONCODEID = BUSINESS_DONOTMAILREASONCODEID.Get(context)
        End If
        If Not BUSINESS_DPC.Expression Is Nothing Then
            fd.BUSINESS_DPC = BUSINESS_DPC.Get(context)
        End If
        If Not BUSINESS_EMAILADDRESS.Expression Is Nothing Then
            fd.BUSINESS_EMAILADDRESS = BUSINESS_EMAILADDRESS.Get(context)
        End If
        If Not BUSINESS_EMAILADDRESSTYPECODEID.Expression Is Nothing Then
            fd.BUSINESS_EMAILADDRESSTYPECODEID = BUSINESS_EMAILADDRESSTYPECODEID.Get(context)
        End If
        If Not BUSINESS_INDUSTRYCODEID.Expression Is Nothing Then
            fd.BUSINESS_INDUSTRYCODEID = BUSINESS_INDUSTRYCODEID.Get(context)
        End If
        If Not BUSINESS_LOOKUPID.Expression Is Nothing Then
            fd.BUSINESS_LOOKUPID = BUSINESS_LOOKUPID.Get(context)
        End If
        If Not BUSINESS_LOT.Expression Is Nothing Then
            fd.BUSINESS_LOT = BUSINESS_LOT.Get(context)
        End If
        If Not BUSINESS_NAME.Expression Is Nothing Then
            fd.BUSINESS_NAME = BUSINESS_NAME.Get(context)
        End If
        If Not BUSINESS_NUMEMPLOYEES.Expression Is Nothing Then
            fd.BUSINESS_NUMEMPLOYEES = BUSINESS_NUMEMPLOYEES.Get(context)
        End If
        If Not BUSINESS_NUMSUBSIDIARIES.Expression Is Nothing Then
            fd.BUSINESS_NUMSUBSIDIARIES = BUSINESS_NUMSUBSIDIARIES.Get(context)
        End If
        If Not BUSINESS_PARENTCORPID.Expression Is Nothing Then
            fd.BUSINESS_PARENTCORPID = BUSINESS_PARENTCORPID.Get(context)
        End If
        If Not BUSINESS_PHONENUMBER.Expression Is Nothing Then
            fd.BUSINESS_PHONENUMBER = BUSINESS_PHONENUMBER.Get(context)
        End If
        If Not BUSINESS_PHONE_COUNTRYID.Expression Is Nothing Then
            fd.BUSINESS_PHONE_COUNTRYID = BUSINESS_PHONE_COUNTRYID.Get(context)
        End If
        If Not BUSINESS_PHONETYPECODEID.Expression Is Nothing Then
            fd.BUSINESS_PHONETYPECODEID = BUSINESS_PHONETYPECODEID.Get(context)
        End If
        If Not BUSINESS_RELATIONSHIPTYPECODEID.Expression Is Nothing Then
            fd.BUSINESS_RELATIONSHIPTYPECODEID = BUSINESS_RELATIONSHIPTYPECODEID.Get(context)
        End If
        If Not BUSINESS_RECIPROCALTYPECODEID.Expression Is Nothing Then
            fd.BUSINESS_RECIPROCALTYPECODEID = BUSINESS_RECIPROCALTYPECODEID.Get(context)
        End If
        If Not BUSINESS_STATEID.Expression Is Nothing Then
            fd.BUSINESS_STATEID = BUSINESS_STATEID.Get(context)
        End If
        If Not BUSINESS_WEBADDRESS.Expression Is Nothing Then
            fd.BUSINESS_WEBADDRESS = BUSINESS_WEBADDRESS.Get(context)
        End If
        If Not BUSINESS_POSTCODE.Expression Is Nothing Then
            fd.BUSINESS_POSTCODE = BUSINESS_POSTCODE.Get(context)
        End If
        ' Each SIMPLELIST member is written only from its own argument; its value is never copied
        ' from or to the matching non-list relationship member.
        If Not SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST.Expression Is Nothing Then
            fd.SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST = SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST.Get(context)
        End If
        If Not SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST.Expression Is Nothing Then
            fd.SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST = SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST.Get(context)
        End If
        If Not BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST.Expression Is Nothing Then
            fd.BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST = BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST.Get(context)
        End If
        If Not BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST.Expression Is Nothing Then
            fd.BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST = BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST.Get(context)
        End If
        If Not BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Expression Is Nothing Then
            fd.BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS = BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Get(context)
        End If
        ' Because the argument type is a non-nullable Decimal, a bound expression can never leave
        ' this factor empty; the only way to preserve the existing factor is to leave the argument
        ' without an expression.
        If Not BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR.Expression Is Nothing Then
            fd.BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR = BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR.Get(context)
        End If
        If Not BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Expression Is Nothing Then
            fd.BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Get(context)
        End If
        If Not BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR.Expression Is Nothing Then
            fd.BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR = BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR.Get(context)
        End If
        If Not BUSINESS_PRIMARYRECOGNITIONTYPECODEID.Expression Is Nothing Then
            fd.BUSINESS_PRIMARYRECOGNITIONTYPECODEID = BUSINESS_PRIMARYRECOGNITIONTYPECODEID.Get(context)
        End If
        If Not BUSINESS_RECIPROCALRECOGNITIONTYPECODEID.Expression Is Nothing Then
            fd.BUSINESS_RECIPROCALRECOGNITIONTYPECODEID = BUSINESS_RECIPROCALRECOGNITIONTYPECODEID.Get(context)
        End If
        If Not BUSINESS_EMAILADDRESSSTARTDATE.Expression Is Nothing Then
            fd.BUSINESS_EMAILADDRESSSTARTDATE = BUSINESS_EMAILADDRESSSTARTDATE.Get(context)
        End If
        If Not SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Expression Is Nothing Then
            fd.SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS = SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Get(context)
        End If
        If Not SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR.Expression Is Nothing Then
            fd.SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR = SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR.Get(context)
        End If
        If Not SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Expression Is Nothing Then
            fd.SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Get(context)
        End If
        If Not SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR.Expression Is Nothing Then
            fd.SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR = SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR.Get(context)
        End If
        If Not SPOUSE_PRIMARYRECOGNITIONTYPECODEID.Expression Is Nothing Then
            fd.SPOUSE_PRIMARYRECOGNITIONTYPECODEID = SPOUSE_PRIMARYRECOGNITIONTYPECODEID.Get(context)
        End If
        If Not SPOUSE_RECIPROCALRECOGNITIONTYPECODEID.Expression Is Nothing Then
            fd.SPOUSE_RECIPROCALRECOGNITIONTYPECODEID = SPOUSE_RECIPROCALRECOGNITIONTYPECODEID.Get(context)
        End If
        ' Last block in the method. When it returns, fd holds the merged values; this method does
        ' not save or send them anywhere.
        If Not SPOUSE_IMPORTLOOKUPID.Expression Is Nothing Then
            fd.SPOUSE_IMPORTLOOKUPID = SPOUSE_IMPORTLOOKUPID.Get(context)
        End If


    End Sub
End Class
End Namespace

' Fills a constituent update batch template add-form data object from workflow input arguments, so
' a workflow can set that form field by field. Each public property is an InArgument whose name
' and type mirror one field of ConstituentUpdateBatchTemplateAddFormData. These cover the
' constituent's own details, group and organization details, a spouse, and a business with its
' address, email and phone. At run time the overridden AssignValuesToFormData receives the
' activity context and the form data object. For each argument that has an expression bound, it
' evaluates the argument through the context and writes the result into the matching field.
' Unbound arguments are skipped, so their fields keep whatever value the form data object already
' held when it was passed in.
Namespace AddForms.Constituent
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentUpdateBatchTemplateAddForm (Assign Values)")> _
Public NotInheritable Class ConstituentUpdateBatchTemplateAddFormAssignValues
    Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.FormDataAssignValues(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.ConstituentUpdateBatchTemplateAddFormData)


    ''' <summary>
    ''' Like every argument here, this is read only inside AssignValuesToFormData, and only when an
    ''' expression is bound to it. As a Nullable(Of Boolean), a bound expression can deliver True,
    ''' False or Nothing. All three are written to fd.VALIDATEONLY as they come, so Nothing replaces
    ''' any earlier value rather than being ignored.
    ''' </summary>
    Public Property VALIDATEONLY As Global.System.Activities.InArgument(Of System.Nullable(Of Boolean))


    ''' <summary>
    ''' Typed as the CONSTITUENTTYPECODEVALUES type nested in the form data class, so the value
    ''' passes straight into fd.CONSTITUENTTYPECODE with no conversion or mapping step in this
    ''' class.
    ''' </summary>
    Public Property CONSTITUENTTYPECODE As Global.System.Activities.InArgument(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.ConstituentUpdateBatchTemplateAddFormData.CONSTITUENTTYPECODEVALUES)


    ''' <summary>
    ''' FuzzyDate values, here and for DECEASEDDATE and SPOUSE_BIRTHDATE, are copied as evaluated;
    ''' no parsing, range check or comparison with other dates happens in this class.
    ''' </summary>
    Public Property BIRTHDATE As Global.System.Activities.InArgument(Of FuzzyDate)


    ''' <summary>
    ''' String arguments, starting here, are not trimmed, length-checked or tested for content
    ''' before assignment; whatever the bound expression returns, including Nothing, becomes the
    ''' field value.
    ''' </summary>
    Public Property FIRSTNAME As Global.System.Activities.InArgument(Of String)


    Public Property GENDERCODE As Global.System.Activities.InArgument(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.ConstituentUpdateBatchTemplateAddFormData.GENDERCODEVALUES)


    Public Property GIVESANONYMOUSLY As Global.System.Activities.InArgument(Of System.Nullable(Of Boolean))


    Public Property KEYNAME As Global.System.Activities.InArgument(Of String)


    ''' <summary>
    ''' Copied like the other strings; this class does not check that the value is unique or matches
    ''' any existing record.
    ''' </summary>
    Public Property LOOKUPID As Global.System.Activities.InArgument(Of String)


    Public Property MAIDENNAME As Global.System.Activities.InArgument(Of String)


    Public Property MIDDLENAME As Global.System.Activities.InArgument(Of String)


    Public Property NICKNAME As Global.System.Activities.InArgument(Of String)


    ''' <summary>
    ''' Code-table references such as this one are raw Nullable(Of Guid) values with no lookup or
    ''' existence check here, so an identifier that matches nothing still reaches the form data
    ''' unchanged.
    ''' </summary>
    Public Property SUFFIXCODEID As Global.System.Activities.InArgument(Of System.Nullable(Of Guid))


    Public Property TITLECODEID As Global.System.Activities.InArgument(Of System.Nullable(Of Guid))


    Public Property WEBADDRESS As Global.System.Activities.InArgument(Of String)


    ''' <summary>
    ''' DECEASED and DECEASEDDATE are separate arguments handled by separate checks, so binding one
    ''' without the other sets just that field; this class enforces no agreement between them.
    ''' </summary>
    Public Property DECEASED As Global.System.Activities.InArgument(Of System.Nullable(Of Boolean))


    Public Property DECEASEDDATE As Global.System.Activities.InArgument(Of FuzzyDate)


    ''' <summary>
    ''' Site and fundraiser identifiers are passed through as Guids; binding an expression that
    ''' yields Nothing clears the field instead of leaving it alone.
    ''' </summary>
    Public Property CONSTITUENT_SITEID As Global.System.Activities.InArgument(Of System.Nullable(Of Guid))


    Public Property PROSPECTMANAGERFUNDRAISERID As Global.System.Activities.InArgument(Of System.Nullable(Of Guid))


    ''' <summary>
    ''' GROUP-prefixed arguments are not tied to CONSTITUENTTYPECODE here; any bound value is copied
    ''' whatever constituent type is chosen.
    ''' </summary>
    Public Property GROUPTYPEID As Global.System.Activities.InArgument(Of System.Nullable(Of Guid))


    Public Property GROUPDESCRIPTION As Global.System.Activities.InArgument(Of String)


    Public Property GROUPSTARTDATE As Global.System.Activities.InArgument(Of System.Nullable(Of DateTime))


    Public Property ORG_INDUSTRYCODEID As Global.System.Activities.InArgument(Of System.Nullable(Of Guid))


    ''' <summary>
    ''' ORG_NUMEMPLOYEES and ORG_NUMSUBSIDIARIES are Nullable(Of Integer) with no range check in
    ''' this class, so zero or negative counts pass through exactly as the expression yields them.
    ''' </summary>
    Public Property ORG_NUMEMPLOYEES As Global.System.Activities.InArgument(Of System.Nullable(Of Integer))


    Public Property ORG_NUMSUBSIDIARIES As Global.System.Activities.InArgument(Of System.Nullable(Of Integer))


    Public Property ORG_PARENTCORPID As Global.System.Activities.InArgument(Of System.Nullable(Of Guid))


    Public Property MARITALSTATUSCODEID As Global.System.Activities.InArgument(Of System.Nullable(Of Guid))


    ''' <summary>
    ''' SPOUSE_-prefixed arguments from here mirror the constituent's own name, date and lookup
    ''' fields. Each is copied on its own, so a workflow can set a spouse's first name without
    ''' binding SPOUSE_ID or any other spouse field.
    ''' </summary>
    Public Property SPOUSE_ID As Global.System.Activities.InArgument(Of System.Nullable(Of Guid))


    Public Property SPOUSE_TITLECODEID As Global.System.Activities.InArgument(Of System.Nullable(Of Guid))


    Public Property SPOUSE_FIRSTNAME As Global.System.Activities.InArgument(Of String)


    Public Property SPOUSE_NICKNAME As Global.System.Activities.InArgument(Of String)


    Public Property SPOUSE_MIDDLENAME As Global.System.Activities.InArgument(Of String)


    Public Property SPOUSE_MAIDENNAME As Global.System.Activities.InArgument(Of String)


    Public Property SPOUSE_LASTNAME As Global.System.Activities.InArgument(Of String)


    Public Property SPOUSE_SUFFIXCODEID As Global.System.Activities.InArgument(Of System.Nullable(Of Guid))


    Public Property SPOUSE_BIRTHDATE As Global.System.Activities.InArgument(Of FuzzyDate)


    Public Property SPOUSE_GENDERCODE As Global.System.Activities.InArgument(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.ConstituentUpdateBatchTemplateAddFormData.SPOUSE_GENDERCODEVALUES)


    Public Property SPOUSE_LOOKUPID As Global.System.Activities.InArgument(Of String)


    ''' <summary>
    ''' The spouse relationship and reciprocal type arguments are separate values; this class does
    ''' not derive one from the other, so each must be bound to be set.
    ''' </summary>
    Public Property SPOUSE_RELATIONSHIPTYPECODEID As Global.System.Activities.InArgument(Of System.Nullable(Of Guid))


    Public Property SPOUSE_RECIPROCALTYPECODEID As Global.System.Activities.InArgument(Of System.Nullable(Of Guid))


    ''' <summary>
    ''' BUSINESS_-prefixed arguments from here carry a business record's identity, address, email,
    ''' phone and relationship fields, following the same bind-to-copy rule as every other argument.
    ''' </summary>
    Public Property BUSINESS_ID As Global.System.Activities.InArgument(Of System.Nullable(Of Guid))


    Public Property BUSINESS_ADDRESSBLOCK As Global.System.Activities.InArgument(Of String)


    Public Property BUSINESS_ADDRESSTYPECODEID As Global.System.Activities.InArgument(Of System.Nullable(Of Guid))


    Public Property BUSINESS_CART As Global.System.Activities.InArgument(Of String)


    Public Property BUSINESS_CITY As Global.System.Activities.InArgument(Of String)


    Public Property BUSINESS_COUNTRYID As Global.System.Activities.InArgument(Of System.Nullable(Of Guid))


    ''' <summary>
    ''' BUSINESS_DONOTMAIL and its reason code are not linked in this class; binding only the reason
    ''' leaves the flag as it was in the form data.
    ''' </summary>
    Public Property BUSINESS_DONOTMAIL As Global.System.Activities.InArgument(Of System.Nullable(Of Boolean))


    Public Property BUSINESS_DONOTMAILREASONCODEID As Global.System.Activities.InArgument(Of System.Nullable(Of Guid))


    Public Property BUSINESS_DPC As Global.System.Activities.InArgument(Of String)


    Public Property BUSINESS_EMAILADDRESS As Global.System.Activities.InArgument(Of String)


    Public Property BUSINESS_EMAILADDRESSTYPECODEID As Global.System.Activities.InArgument(Of System.Nullable(Of Guid))


    Public Property BUSINESS_INDUSTRYCODEID As Global.System.Activities.InArgument(Of System.Nullable(Of Guid))


    Public Property BUSINESS_LOOKUPID As Global.System.Activities.InArgument(Of String)


    Public Property BUSINESS_LOT As Global.System.Activities.InArgument(Of String)


    Public Property BUSINESS_NAME As Global.System.Activities.InArgument(Of String)


    Public Property BUSINESS_NUMEMPLOYEES As Global.System.Activities.InArgument(Of System.Nullable(Of Integer))


    Public Property BUSINESS_NUMSUBSIDIARIES As Global.System.Activities.InArgument(Of System.Nullable(Of Integer))


    Public Property BUSINESS_PARENTCORPID As Global.System.Activities.InArgument(Of System.Nullable(Of Guid))


    Public Property BUSINESS_PHONENUMBER As Global.System.Activities.InArgument(Of String)


    ''' <summary>
    ''' BUSINESS_PHONE_COUNTRYID is separate from BUSINESS_COUNTRYID; binding the address country
    ''' does not set the phone country, or the reverse.
    ''' </summary>
    Public Property BUSINESS_PHONE_COUNTRYID As Global.System.Activities.InArgument(Of System.Nullable(Of Guid))


    Public Property BUSINESS_PHONETYPECODEID As Global.System.Activities.InArgument(Of System.Nullable(Of Guid))


    Public Property BUSINESS_RELATIONSHIPTYPECODEID As Global.System.Activities.InArgument(Of System.Nullable(Of Guid))


    Public Property BUSINESS_RECIPROCALTYPECODEID As Global.System.Activities.InArgument(Of System.Nullable(Of Guid))


    Public Property BUSINESS_STATEID As Global.System.Activities.InArgument(Of System.Nullable(Of Guid))


    Public Property BUSINESS_WEBADDRESS As Global.System.Activities.InArgument(Of String)


    Public Property BUSINESS_POSTCODE As Global.System.Activities.InArgument(Of String)


    ''' <summary>
    ''' The four SIMPLELIST arguments are distinct from SPOUSE_RELATIONSHIPTYPECODEID and the
    ''' similar non-list arguments. Binding one does not fill its counterpart, since each has its
    ''' own check and field.
    ''' </summary>
    Public Property SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST As Global.System.Activities.InArgument(Of System.Nullable(Of Guid))


    Public Property SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST As Global.System.Activities.InArgument(Of System.Nullable(Of Guid))


    Public Property BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST As Global.System.Activities.InArgument(Of System.Nullable(Of Guid))


    Public Property BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST As Global.System.Activities.InArgument(Of System.Nullable(Of Guid))


    Public Property BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS As Global.System.Activities.InArgument(Of System.Nullable(Of Boolean))


    ''' <summary>
    ''' Unlike most arguments this is a plain Decimal, not Nullable, so a bound expression always
    ''' delivers a number and cannot clear the field. The only way to leave
    ''' fd.BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR untouched is to leave the argument unbound. The
    ''' same holds for the other three match factors.
    ''' </summary>
    Public Property BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR As Global.System.Activities.InArgument(Of Decimal)


    Public Property BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As Global.System.Activities.InArgument(Of System.Nullable(Of Boolean))


    Public Property BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR As Global.System.Activities.InArgument(Of Decimal)


    Public Property BUSINESS_PRIMARYRECOGNITIONTYPECODEID As Global.System.Activities.InArgument(Of System.Nullable(Of Guid))


    Public Property BUSINESS_RECIPROCALRECOGNITIONTYPECODEID As Global.System.Activities.InArgument(Of System.Nullable(Of Guid))


    ''' <summary>
    ''' A Nullable(Of DateTime) rather than a FuzzyDate, so full date-and-time values arrive here
    ''' and are copied with no time-zone or date-part adjustment.
    ''' </summary>
    Public Property BUSINESS_EMAILADDRESSSTARTDATE As Global.System.Activities.InArgument(Of System.Nullable(Of DateTime))


    Public Property SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS As Global.System.Activities.InArgument(Of System.Nullable(Of Boolean))


    Public Property SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR As Global.System.Activities.InArgument(Of Decimal)


    Public Property SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As Global.System.Activities.InArgument(Of System.Nullable(Of Boolean))


    Public Property SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR As Global.System.Activities.InArgument(Of Decimal)


    Public Property SPOUSE_PRIMARYRECOGNITIONTYPECODEID As Global.System.Activities.InArgument(Of System.Nullable(Of Guid))


    Public Property SPOUSE_RECIPROCALRECOGNITIONTYPECODEID As Global.System.Activities.InArgument(Of System.Nullable(Of Guid))


    ''' <summary>
    ''' The last argument read; like the rest, it affects the form data only when an expression is
    ''' bound to it.
    ''' </summary>
    Public Property BATCHOWNERID As Global.System.Activities.InArgument(Of System.Nullable(Of Guid))


    ''' <summary>
    ''' Overrides the base class hook, with fd as the object to fill and context as the source of
    ''' evaluated argument values. It works through the arguments in declaration order, one
    ''' independent If block each, and all its effects are the writes to fd. Every block tests only
    ''' its own argument, so adding a field means adding both a property and a matching block here;
    ''' otherwise the new argument is never read.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As Global.System.Activities.CodeActivityContext, ByVal fd As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.ConstituentUpdateBatchTemplateAddFormData)
        ' Testing Expression rather than the value separates unbound from bound-to-Nothing.
        ' Example: with VALIDATEONLY unbound and fd.VALIDATEONLY already True, the block is
        ' skipped and True stays. With VALIDATEONLY bound to an expression that yields Nothing,
        ' the block runs and fd.VALIDATEONLY becomes Nothing.
        If Not(VALIDATEONLY.Expression Is Nothing) Then
            ' Get reads the value the workflow runtime evaluated for this argument in the current
            ' execution, so it is only meaningful with the context passed to this call.
            fd.VALIDATEONLY = VALIDATEONLY.Get(context)
        End If
        ' Enum-typed values are written without any check that they are defined members of
        ' CONSTITUENTTYPECODEVALUES.
        If Not(CONSTITUENTTYPECODE.Expression Is Nothing) Then
            fd.CONSTITUENTTYPECODE = CONSTITUENTTYPECODE.Get(context)
        End If
        If Not(BIRTHDATE.Expression Is Nothing) Then
            fd.BIRTHDATE = BIRTHDATE.Get(context)
        End If
        If Not(FIRSTNAME.Expression Is Nothing) Then
            fd.FIRSTNAME = FIRSTNAME.Get(context)
        End If
        If Not(GENDERCODE.Expression Is Nothing) Then
            fd.GENDERCODE = GENDERCODE.Get(context)
        End If
        If Not(GIVESANONYMOUSLY.Expression Is Nothing) Then
            fd.GIVESANONYMOUSLY = GIVESANONYMOUSLY.Get(context)
        End If
        If Not(KEYNAME.Expression Is Nothing) Then
            fd.KEYNAME = KEYNAME.Get(context)
        End If
        If Not(LOOKUPID.Expression Is Nothing) Then
            fd.LOOKUPID = LOOKUPID.Get(context)
        End If
        If Not(MAIDENNAME.Expression Is Nothing) Then
            fd.MAIDENNAME = MAIDENNAME.Get(context)
        End If
        If Not(MIDDLENAME.Expression Is Nothing) Then
            fd.MIDDLENAME = MIDDLENAME.Get(context)
        End If
        If Not(NICKNAME.Expression Is Nothing) Then
            fd.NICKNAME = NICKNAME.Get(context)
        End If
        If Not(SUFFIXCODEID.Expression Is Nothing) Then
            fd.SUFFIXCODEID = SUFFIXCODEID.Get(context)
        End If
        If Not(TITLECODEID.Expression Is Nothing) Then
            fd.TITLECODEID = TITLECODEID.Get(context)
        End If
        If Not(WEBADDRESS.Expression Is Nothing) Then
            fd.WEBADDRESS = WEBADDRESS.Get(context)
        End If
        If Not(DECEASED.Expression Is Nothing) Then
            fd.DECEASED = DECEASED.Get(context)
        End If
        If Not(DECEASEDDATE.Expression Is Nothing) Then
            fd.DECEASEDDATE = DECEASEDDATE.Get(context)
        End If
        If Not(CONSTITUENT_SITEID.Expression Is Nothing) Then
            fd.CONSTITUENT_SITEID = CONSTITUENT_SITEID.Get(context)
        End If
        If Not(PROSPECTMANAGERFUNDRAISERID.Expression Is Nothing) Then
            fd.PROSPECTMANAGERFUNDRAISERID = PROSPECTMANAGERFUNDRAISERID.Get(context)
        End If
        ' Group and organization fields are written whatever CONSTITUENTTYPECODE holds; the
        ' earlier block's value does not change which later blocks run.
        If Not(GROUPTYPEID.Expression Is Nothing) Then
            fd.GROUPTYPEID = GROUPTYPEID.Get(context)
        End If
        If Not(GROUPDESCRIPTION.Expression Is Nothing) Then
            fd.GROUPDESCRIPTION = GROUPDESCRIPTION.Get(context)
        End If
        If Not(GROUPSTARTDATE.Expression Is Nothing) Then
            fd.GROUPSTARTDATE = GROUPSTARTDATE.Get(context)
        End If
        If Not(ORG_INDUSTRYCODEID.Expression Is Nothing) Then
            fd.ORG_INDUSTRYCODEID = ORG_INDUSTRYCODEID.Get(context)
        End If
        If Not(ORG_NUMEMPLOYEES.Expression Is Nothing) Then
            fd.ORG_NUMEMPLOYEES = ORG_NUMEMPLOYEES.Get(context)
        End If
        If Not(ORG_NUMSUBSIDIARIES.Expression Is Nothing) Then
            fd.ORG_NUMSUBSIDIARIES = ORG_NUMSUBSIDIARIES.Get(context)
        End If
        If Not(ORG_PARENTCORPID.Expression Is Nothing) Then
            fd.ORG_PARENTCORPID = ORG_PARENTCORPID.Get(context)
        End If
        If Not(MARITALSTATUSCODEID.Expression Is Nothing) Then
            fd.MARITALSTATUSCODEID = MARITALSTATUSCODEID.Get(context)
        End If
        ' Spouse blocks start here. Each runs only for its own bound argument, so a partly bound
        ' spouse leaves the other spouse fields in fd unchanged.
        If Not(SPOUSE_ID.Expression Is Nothing) Then
            fd.SPOUSE_ID = SPOUSE_ID.Get(context)
        End If
        If Not(SPOUSE_TITLECODEID.Expression Is Nothing) Then
            fd.SPOUSE_TITLECODEID = SPOUSE_TITLECODEID.Get(context)
        End If
        If Not(SPOUSE_FIRSTNAME.Expression Is Nothing) Then
            fd.SPOUSE_FIRSTNAME = SPOUSE_FIRSTNAME.Get(context)
        End If
        If Not(SPOUSE_NICKNAME.Expression Is Nothing) Then
            fd.SPOUSE_NICKNAME = SPOUSE_NICKNAME.Get(context)
        End If
        If Not(SPOUSE_MIDDLENAME.Expression Is Nothing) Then
            fd.SPOUSE_MIDDLENAME = SPOUSE_MIDDLENAME.Get(context)
        End If
        If Not(SPOUSE_MAIDENNAME.Expression Is Nothing) Then
            fd.SPOUSE_MAIDENNAME = SPOUSE_MAIDENNAME.Get(context)
        End If
        If Not(SPOUSE_LASTNAME.Expression Is Nothing) Then
            fd.SPOUSE_LASTNAME = SPOUSE_LASTNAME.Get(context)
        End If
        If Not(SPOUSE_SUFFIXCODEID.Expression Is Nothing) Then
            fd.SPOUSE_SUFFIXCODEID = SPOUSE_SUFFIXCODEID.Get(context)
        End If
        If Not(SPOUSE_BIRTHDATE.Expression Is Nothing) Then
            fd.SPOUSE_BIRTHDATE = SPOUSE_BIRTHDATE.Get(context)
        End If
        If Not(SPOUSE_GENDERCODE.Expression Is Nothing) Then
            fd.SPOUSE_GENDERCODE = SPOUSE_GENDERCODE.Get(context)
        End If
        If Not(SPOUSE_LOOKUPID.Expression Is Nothing) Then
            fd.SPOUSE_LOOKUPID = SPOUSE_LOOKUPID.Get(context)
        End If
        If Not(SPOUSE_RELATIONSHIPTYPECODEID.Expression Is Nothing) Then
            fd.SPOUSE_RELATIONSHIPTYPECODEID = SPOUSE_RELATIONSHIPTYPECODEID.Get(context)
        End If
        If Not(SPOUSE_RECIPROCALTYPECODEID.Expression Is Nothing) Then
            fd.SPOUSE_RECIPROCALTYPECODEID = SPOUSE_RECIPROCALTYPECODEID.Get(context)
        End If
        ' Business blocks follow the same rule; a workflow that binds only BUSINESS_NAME changes
        ' just that one field of fd.
        If Not(BUSINESS_ID.Expression Is Nothing) Then
            fd.BUSINESS_ID = BUSINESS_ID.Get(context)
        End If
        If Not(BUSINESS_ADDRESSBLOCK.Expression Is Nothing) Then
            fd.BUSINESS_ADDRESSBLOCK = BUSINESS_ADDRESSBLOCK.Get(context)
        End If
        If Not(BUSINESS_ADDRESSTYPECODEID.Expression Is Nothing) Then
            fd.BUSINESS_ADDRESSTYPECODEID = BUSINESS_ADDRESSTYPECODEID.Get(context)
        End If
        If Not(BUSINESS_CART.Expression Is Nothing) Then
            fd.BUSINESS_CART = BUSINESS_CART.Get(context)
        End If
        If Not(BUSINESS_CITY.Expression Is Nothing) Then
            fd.BUSINESS_CITY = BUSINESS_CITY.Get(context)
        End If
        If Not(BUSINESS_COUNTRYID.Expression Is Nothing) Then
            fd.BUSINESS_COUNTRYID = BUSINESS_COUNTRYID.Get(context)
        End If
        If Not(BUSINESS_DONOTMAIL.Expression Is Nothing) Then
            fd.BUSINESS_DONOTMAIL = BUSINESS_DONOTMAIL.Get(context)
        End If
        If Not(BUSINESS_DONOTMAILREASONCODEID.Expression Is Nothing) Then
            fd.BUSINESS_DONOTMAILREASONCODEID = BUSINESS_DONOTMAILREASONCODEID.Get(context)
        End If
        If Not(BUSINESS_DPC.Expression Is Nothing) Then
            fd.BUSINESS_DPC = BUSINESS_DPC.Get(context)
        End If
        If Not(BUSINESS_EMAILADDRESS.Expression Is Nothing) Then
            fd.BUSINESS_EMAILADDRESS = BUSINESS_EMAILADDRESS.Get(context)
        End If
        If Not(BUSINESS_EMAILADDRESSTYPECODEID.Expression Is Nothing) Then
            fd.BUSINESS_EMAILADDRESSTYPECODEID = BUSINESS_EMAILADDRESSTYPECODEID.Get(context)
        End If
        If Not(BUSINESS_INDUSTRYCODEID.Expression Is Nothing) Then
            fd.BUSINESS_INDUSTRYCODEID = BUSINESS_INDUSTRYCODEID.Get(context)
        End If
        If Not(BUSINESS_LOOKUPID.Expression Is Nothing) Then
            fd.BUSINESS_LOOKUPID = BUSINESS_LOOKUPID.Get(context)
        End If
        If Not(BUSINESS_LOT.Expression Is Nothing) Then
            fd.BUSINESS_LOT = BUSINESS_LOT.Get(context)
        End If
        If Not(BUSINESS_NAME.Expression Is Nothing) Then
            fd.BUSINESS_NAME = BUSINESS_NAME.Get(context)
        End If
        If Not(BUSINESS_NUMEMPLOYEES.Expression Is Nothing) Then
            fd.BUSINESS_NUMEMPLOYEES = BUSINESS_NUMEMPLOYEES.Get(context)
        End If
        If Not(BUSINESS_NUMSUBSIDIARIES.Expression Is Nothing) Then
            fd.BUSINESS_NUMSUBSIDIARIES = BUSINESS_NUMSUBSIDIARIES.Get(context)
        End If
        If Not(BUSINESS_PARENTCORPID.Expression Is Nothing) Then
            fd.BUSINESS_PARENTCORPID = BUSINESS_PARENTCORPID.Get(context)
        End If
        If Not(BUSINESS_PHONENUMBER.Expression Is Nothing) Then
            fd.BUSINESS_PHONENUMBER = BUSINESS_PHONENUMBER.Get(context)
        End If
        If Not(BUSINESS_PHONE_COUNTRYID.Expression Is Nothing) Then
            fd.BUSINESS_PHONE_COUNTRYID = BUSINESS_PHONE_COUNTRYID.Get(context)
        End If
        If Not(BUSINESS_PHONETYPECODEID.Expression Is Nothing) Then
            fd.BUSINESS_PHONETYPECODEID = BUSINESS_PHONETYPECODEID.Get(context)
        End If
        If Not(BUSINESS_RELATIONSHIPTYPECODEID.Expression Is Nothing) Then
            fd.BUSINESS_RELATIONSHIPTYPECODEID = BUSINESS_RELATIONSHIPTYPECODEID.Get(context)
        End If
        If Not(BUSINESS_RECIPROCALTYPECODEID.Expression Is Nothing) Then
            fd.BUSINESS_RECIPROCALTYPECODEID = BUSINESS_RECIPROCALTYPECODEID.Get(context)
        End If
        If Not(BUSINESS_STATEID.Expression Is Nothing) Then
            fd.BUSINESS_STATEID = BUSINESS_STATEID.Get(context)
        End If
        If Not(BUSINESS_WEBADDRESS.Expression Is Nothing) Then
            fd.BUSINESS_WEBADDRESS = BUSINESS_WEBADDRESS.Get(context)
        End If
        If Not(BUSINESS_POSTCODE.Expression Is Nothing) Then
            fd.BUSINESS_POSTCODE = BUSINESS_POSTCODE.Get(context)
        End If
        ' These four SIMPLELIST blocks write only to their own fields, after the plain
        ' relationship fields have already been handled above.
        If Not(SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST.Expression Is Nothing) Then
            fd.SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST = SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST.Get(context)
        End If
        If Not(SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST.Expression Is Nothing) Then
            fd.SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST = SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST.Get(context)
        End If
        If Not(BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST.Expression Is Nothing) Then
            fd.BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST = BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST.Get(context)
        End If
        If Not(BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST.Expression Is Nothing) Then
            fd.BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST = BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST.Get(context)
        End If
        If Not(BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Expression Is Nothing) Then
            fd.BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS = BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Get(context)
        End If
        ' For a Decimal argument the check still matters. When unbound, the field keeps its prior
        ' value; when bound, the evaluated Decimal, such as 0 or 1.5, always replaces it.
        If Not(BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR.Expression Is Nothing) Then
            fd.BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR = BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR.Get(context)
        End If
        If Not(BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Expression Is Nothing) Then
            fd.BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Get(context)
        End If
        If Not(BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR.Expression Is Nothing) Then
            fd.BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR = BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR.Get(context)
        End If
        If Not(BUSINESS_PRIMARYRECOGNITIONTYPECODEID.Expression Is Nothing) Then
            fd.BUSINESS_PRIMARYRECOGNITIONTYPECODEID = BUSINESS_PRIMARYRECOGNITIONTYPECODEID.Get(context)
        End If
        If Not(BUSINESS_RECIPROCALRECOGNITIONTYPECODEID.Expression Is Nothing) Then
            fd.BUSINESS_RECIPROCALRECOGNITIONTYPECODEID = BUSINESS_RECIPROCALRECOGNITIONTYPECODEID.Get(context)
        End If
        If Not(BUSINESS_EMAILADDRESSSTARTDATE.Expression Is Nothing) Then
            fd.BUSINESS_EMAILADDRESSSTARTDATE = BUSINESS_EMAILADDRESSSTARTDATE.Get(context)
        End If
        ' Spouse soft credit and recognition blocks mirror the business ones just above, with the
        ' same skip-when-unbound rule for the two Decimal match factors.
        If Not(SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Expression Is Nothing) Then
            fd.SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS = SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Get(context)
        End If
        If Not(SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR.Expression Is Nothing) Then
            fd.SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR = SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR.Get(context)
        End If
        If Not(SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Expression Is Nothing) Then
            fd.SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Get(context)
        End If
        If Not(SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR.Expression Is Nothing) Then
            fd.SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR = SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR.Get(context)
        End If
        If Not(SPOUSE_PRIMARYRECOGNITIONTYPECODEID.Expression Is Nothing) Then
            fd.SPOUSE_PRIMARYRECOGNITIONTYPECODEID = SPOUSE_PRIMARYRECOGNITIONTYPECODEID.Get(context)
        End If
        If Not(SPOUSE_RECIPROCALRECOGNITIONTYPECODEID.Expression Is Nothing) Then
            fd.SPOUSE_RECIPROCALRECOGNITIONTYPECODEID = SPOUSE_RECIPROCALRECOGNITIONTYPECODEID.Get(context)
        End If
        ' Last block; after it the method ends, so fd holds its prior values overlaid with every
        ' bound argument's evaluated value.
        If Not(BATCHOWNERID.Expression Is Nothing) Then
            fd.BATCHOWNERID = BATCHOWNERID.Get(context)
        End If

    End Sub

End Class
End Namespace

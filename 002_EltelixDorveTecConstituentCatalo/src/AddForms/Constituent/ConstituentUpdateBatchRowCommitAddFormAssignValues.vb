' Copies values bound in a Windows Workflow Foundation workflow onto a
' ConstituentUpdateBatchRowCommitAddFormData object, so a custom workflow can fill that form's
' fields. The class declares one InArgument property per form field, and the
' AssignValuesToFormData override reads each argument in the running activity context and writes
' it to the form data member of the same name. A value is copied only when its argument has an
' expression bound, so a field the workflow author leaves unbound keeps whatever the form data
' object already holds. The argument types match the form data members: enums nested in the data
' class, nullable GUIDs, integers and booleans, plain strings, Decimal, DateTime and FuzzyDate.
Imports System
Imports System.Activities
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent

Namespace AddForms.Constituent

    ''' <summary>
    ''' This object represents the properties and methods of a AddFormData Assign Values activity.  It is used within a custom workflow.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0"), _
    ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentUpdateBatchRowCommitAddForm (Assign Values)")> _
    Public NotInheritable Class ConstituentUpdateBatchRowCommitAddFormAssignValues
        Inherits FormDataAssignValues(Of ConstituentUpdateBatchRowCommitAddFormData)

#Region "Public properties"

        ''' <summary>
        ''' Nullable(Of Boolean) arguments carry three states. An expression that yields Nothing is
        ''' still copied, so a bound argument can clear a field on the form data, while an unbound
        ''' one leaves the field alone.
        ''' </summary>
        Public Property VALIDATEONLY As InArgument(Of Nullable(Of Boolean))

        ''' <summary>
        ''' Typed as an enum nested in the form data class, so a bound expression must produce a
        ''' member of that enum; the value is passed through without any mapping here.
        ''' </summary>
        Public Property CONSTITUENTTYPECODE As InArgument(Of ConstituentUpdateBatchRowCommitAddFormData.CONSTITUENTTYPECODEVALUES)

        ''' <summary>
        ''' FuzzyDate values are handed over as the bound expression produces them; this class does
        ''' no date parsing or validation.
        ''' </summary>
        Public Property BIRTHDATE As InArgument(Of FuzzyDate)

        ''' <summary>
        ''' String arguments are copied as-is, with no trimming or length check, so an empty string
        ''' and Nothing stay distinct on the form data.
        ''' </summary>
        Public Property FIRSTNAME As InArgument(Of String)

        Public Property GENDERCODE As InArgument(Of ConstituentUpdateBatchRowCommitAddFormData.GENDERCODEVALUES)

        Public Property GIVESANONYMOUSLY As InArgument(Of Nullable(Of Boolean))

        Public Property KEYNAME As InArgument(Of String)

        Public Property LOOKUP_ID As InArgument(Of String)

        Public Property MAIDENNAME As InArgument(Of String)

        Public Property MIDDLENAME As InArgument(Of String)

        Public Property NICKNAME As InArgument(Of String)

        ''' <summary>
        ''' Nullable(Of Guid) arguments let a binding either supply an identifier or explicitly pass
        ''' Nothing; no check is made here that the GUID refers to an existing record.
        ''' </summary>
        Public Property SUFFIXCODEID As InArgument(Of Nullable(Of Guid))

        Public Property TITLECODEID As InArgument(Of Nullable(Of Guid))

        Public Property WEBADDRESS As InArgument(Of String)

        Public Property DECEASED As InArgument(Of Nullable(Of Boolean))

        Public Property DECEASEDDATE As InArgument(Of FuzzyDate)

        Public Property CONSTITUENT_SITEID As InArgument(Of Nullable(Of Guid))

        Public Property PROSPECTMANAGERFUNDRAISERID As InArgument(Of Nullable(Of Guid))

        Public Property GROUPTYPEID As InArgument(Of Nullable(Of Guid))

        Public Property GROUPDESCRIPTION As InArgument(Of String)

        ''' <summary>
        ''' A plain Nullable(Of DateTime), unlike the FuzzyDate members, so a binding for this field
        ''' needs a full date and time value.
        ''' </summary>
        Public Property GROUPSTARTDATE As InArgument(Of Nullable(Of DateTime))

        Public Property ORG_INDUSTRYCODEID As InArgument(Of Nullable(Of Guid))

        ''' <summary>
        ''' Nullable(Of Integer) with no range check in this class, so a negative or very large
        ''' count reaches the form data unchanged.
        ''' </summary>
        Public Property ORG_NUMEMPLOYEES As InArgument(Of Nullable(Of Integer))

        Public Property ORG_NUMSUBSIDIARIES As InArgument(Of Nullable(Of Integer))

        Public Property ORG_PARENTCORPID As InArgument(Of Nullable(Of Guid))

        Public Property MARITALSTATUSCODEID As InArgument(Of Nullable(Of Guid))

        Public Property SPOUSE_ID As InArgument(Of Nullable(Of Guid))

        Public Property SPOUSE_TITLECODEID As InArgument(Of Nullable(Of Guid))

        Public Property SPOUSE_FIRSTNAME As InArgument(Of String)

        Public Property SPOUSE_NICKNAME As InArgument(Of String)

        Public Property SPOUSE_MIDDLENAME As InArgument(Of String)

        Public Property SPOUSE_MAIDENNAME As InArgument(Of String)

        ''' <summary>
        ''' The spouse arguments are independent of one another; binding only some of them leaves
        ''' the other spouse members at their current values.
        ''' </summary>
        Public Property SPOUSE_LASTNAME As InArgument(Of String)

        Public Property SPOUSE_SUFFIXCODEID As InArgument(Of Nullable(Of Guid))

        Public Property SPOUSE_BIRTHDATE As InArgument(Of FuzzyDate)

        ''' <summary>
        ''' Uses its own nested enum, SPOUSE_GENDERCODEVALUES, which is a separate type from
        ''' GENDERCODEVALUES used by GENDERCODE, so each binding must produce the matching enum
        ''' type.
        ''' </summary>
        Public Property SPOUSE_GENDERCODE As InArgument(Of ConstituentUpdateBatchRowCommitAddFormData.SPOUSE_GENDERCODEVALUES)

        Public Property SPOUSE_LOOKUPID As InArgument(Of String)

        Public Property SPOUSE_RELATIONSHIPTYPECODEID As InArgument(Of Nullable(Of Guid))

        Public Property SPOUSE_RECIPROCALTYPECODEID As InArgument(Of Nullable(Of Guid))

        ''' <summary>
        ''' The business arguments form another independent group; nothing here requires the
        ''' identifier and the descriptive fields to be bound together.
        ''' </summary>
        Public Property BUSINESS_ID As InArgument(Of Nullable(Of Guid))

        Public Property BUSINESS_ADDRESSBLOCK As InArgument(Of String)

        Public Property BUSINESS_ADDRESSTYPECODEID As InArgument(Of Nullable(Of Guid))

        Public Property BUSINESS_CART As InArgument(Of String)

        Public Property BUSINESS_CITY As InArgument(Of String)

        Public Property BUSINESS_COUNTRYID As InArgument(Of Nullable(Of Guid))

        Public Property BUSINESS_DONOTMAIL As InArgument(Of Nullable(Of Boolean))

        Public Property BUSINESS_DONOTMAILREASONCODEID As InArgument(Of Nullable(Of Guid))

        Public Property BUSINESS_DPC As InArgument(Of String)

        Public Property BUSINESS_EMAILADDRESS As InArgument(Of String)

        Public Property BUSINESS_EMAILADDRESSTYPECODEID As InArgument(Of Nullable(Of Guid))

        Public Property BUSINESS_INDUSTRYCODEID As InArgument(Of Nullable(Of Guid))

        Public Property BUSINESS_LOOKUPID As InArgument(Of String)

        Public Property BUSINESS_LOT As InArgument(Of String)

        Public Property BUSINESS_NAME As InArgument(Of String)

        Public Property BUSINESS_NUMEMPLOYEES As InArgument(Of Nullable(Of Integer))

        Public Property BUSINESS_NUMSUBSIDIARIES As InArgument(Of Nullable(Of Integer))

        Public Property BUSINESS_PARENTCORPID As InArgument(Of Nullable(Of Guid))

        Public Property BUSINESS_PHONENUMBER As InArgument(Of String)

        Public Property BUSINESS_PHONE_COUNTRYID As InArgument(Of Nullable(Of Guid))

        Public Property BUSINESS_PHONETYPECODEID As InArgument(Of Nullable(Of Guid))

        Public Property BUSINESS_RELATIONSHIPTYPECODEID As InArgument(Of Nullable(Of Guid))

        Public Property BUSINESS_RECIPROCALTYPECODEID As InArgument(Of Nullable(Of Guid))

        Public Property BUSINESS_STATEID As InArgument(Of Nullable(Of Guid))

        Public Property BUSINESS_WEBADDRESS As InArgument(Of String)

        Public Property BUSINESS_POSTCODE As InArgument(Of String)

        ''' <summary>
        ''' The SIMPLELIST arguments are separate members from the same-named arguments without that
        ''' suffix, and each is copied on its own; nothing in this class keeps the two in step.
        ''' </summary>
        Public Property SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST As InArgument(Of Nullable(Of Guid))

        Public Property SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST As InArgument(Of Nullable(Of Guid))

        Public Property BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST As InArgument(Of Nullable(Of Guid))

        Public Property BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST As InArgument(Of Nullable(Of Guid))

        Public Property BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of Nullable(Of Boolean))

        ''' <summary>
        ''' Decimal is not nullable, so a bound expression always writes a number; an unbound
        ''' argument is the only way to leave the existing value on the form data untouched.
        ''' </summary>
        Public Property BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)

        Public Property BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of Nullable(Of Boolean))

        Public Property BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)

        Public Property BUSINESS_PRIMARYRECOGNITIONTYPECODEID As InArgument(Of Nullable(Of Guid))

        Public Property BUSINESS_RECIPROCALRECOGNITIONTYPECODEID As InArgument(Of Nullable(Of Guid))

        ''' <summary>
        ''' Another plain Nullable(Of DateTime) member, copied like GROUPSTARTDATE.
        ''' </summary>
        Public Property BUSINESS_EMAILADDRESSSTARTDATE As InArgument(Of Nullable(Of DateTime))

        Public Property SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of Nullable(Of Boolean))

        ''' <summary>
        ''' Spouse match factors are non-nullable Decimal like the business ones, with the same
        ''' bound-versus-unbound behaviour.
        ''' </summary>
        Public Property SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)

        Public Property SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of Nullable(Of Boolean))

        Public Property SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)

        Public Property SPOUSE_PRIMARYRECOGNITIONTYPECODEID As InArgument(Of Nullable(Of Guid))

        Public Property SPOUSE_RECIPROCALRECOGNITIONTYPECODEID As InArgument(Of Nullable(Of Guid))

        ''' <summary>
        ''' Copied like the other nullable GUID arguments; its value is not checked in this class.
        ''' </summary>
        Public Property BATCHOWNERID As InArgument(Of Nullable(Of Guid))

        ''' <summary>
        ''' The final property; every property declared above has exactly one matching assignment
        ''' line in AssignValuesToFormData, in the same order.
        ''' </summary>
        Public Property SPOUSE_IMPORTLOOKUPID As InArgument(Of String)

#End Region

#Region "Private methods"

        ''' <summary>
        ''' Assigns workflow values to the formData object.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(
            ByVal context As CodeActivityContext,
            ByVal fd As ConstituentUpdateBatchRowCommitAddFormData)

            ' Expression is Nothing when the workflow never bound this argument, so the test
            ' separates "not supplied" from "supplied as Nothing". Get evaluates the bound
            ' expression in the current context. For example, if fd.VALIDATEONLY is already True
            ' and the argument is unbound, it stays True; if bound to an expression yielding
            ' Nothing, it becomes Nothing.
            If Not VALIDATEONLY.Expression Is Nothing Then fd.VALIDATEONLY = Me.VALIDATEONLY.Get(context)
            ' The enum value read from the context is stored directly; a binding that yields an
            ' enum value outside the declared members is not filtered here.
            If Not CONSTITUENTTYPECODE.Expression Is Nothing Then fd.CONSTITUENTTYPECODE = Me.CONSTITUENTTYPECODE.Get(context)
            ' FuzzyDate is assigned as produced by the expression, with no conversion.
            If Not BIRTHDATE.Expression Is Nothing Then fd.BIRTHDATE = Me.BIRTHDATE.Get(context)
            ' Each guarded line is independent: it reads one argument and writes one same-named
            ' member, so adding a form field needs a new property and a matching guarded line
            ' here.
            If Not FIRSTNAME.Expression Is Nothing Then fd.FIRSTNAME = Me.FIRSTNAME.Get(context)
            If Not GENDERCODE.Expression Is Nothing Then fd.GENDERCODE = Me.GENDERCODE.Get(context)
            If Not GIVESANONYMOUSLY.Expression Is Nothing Then fd.GIVESANONYMOUSLY = Me.GIVESANONYMOUSLY.Get(context)
            If Not KEYNAME.Expression Is Nothing Then fd.KEYNAME = Me.KEYNAME.Get(context)
            If Not LOOKUP_ID.Expression Is Nothing Then fd.LOOKUP_ID = Me.LOOKUP_ID.Get(context)
            If Not MAIDENNAME.Expression Is Nothing Then fd.MAIDENNAME = Me.MAIDENNAME.Get(context)
            If Not MIDDLENAME.Expression Is Nothing Then fd.MIDDLENAME = Me.MIDDLENAME.Get(context)
            If Not NICKNAME.Expression Is Nothing Then fd.NICKNAME = Me.NICKNAME.Get(context)
            If Not SUFFIXCODEID.Expression Is Nothing Then fd.SUFFIXCODEID = Me.SUFFIXCODEID.Get(context)
            If Not TITLECODEID.Expression Is Nothing Then fd.TITLECODEID = Me.TITLECODEID.Get(context)
            If Not WEBADDRESS.Expression Is Nothing Then fd.WEBADDRESS = Me.WEBADDRESS.Get(context)
            ' DECEASED and DECEASEDDATE are copied separately, so binding one without the other
            ' leaves the unbound member at its prior value.
            If Not DECEASED.Expression Is Nothing Then fd.DECEASED = Me.DECEASED.Get(context)
            If Not DECEASEDDATE.Expression Is Nothing Then fd.DECEASEDDATE = Me.DECEASEDDATE.Get(context)
            If Not CONSTITUENT_SITEID.Expression Is Nothing Then fd.CONSTITUENT_SITEID = Me.CONSTITUENT_SITEID.Get(context)
            If Not PROSPECTMANAGERFUNDRAISERID.Expression Is Nothing Then fd.PROSPECTMANAGERFUNDRAISERID = Me.PROSPECTMANAGERFUNDRAISERID.Get(context)
            If Not GROUPTYPEID.Expression Is Nothing Then fd.GROUPTYPEID = Me.GROUPTYPEID.Get(context)
            If Not GROUPDESCRIPTION.Expression Is Nothing Then fd.GROUPDESCRIPTION = Me.GROUPDESCRIPTION.Get(context)
            ' The nullable DateTime is written as evaluated, including Nothing when the expression
            ' yields Nothing.
            If Not GROUPSTARTDATE.Expression Is Nothing Then fd.GROUPSTARTDATE = Me.GROUPSTARTDATE.Get(context)
            If Not ORG_INDUSTRYCODEID.Expression Is Nothing Then fd.ORG_INDUSTRYCODEID = Me.ORG_INDUSTRYCODEID.Get(context)
            ' Integers pass through unchecked; a binding yielding Nothing stores Nothing rather
            ' than zero.
            If Not ORG_NUMEMPLOYEES.Expression Is Nothing Then fd.ORG_NUMEMPLOYEES = Me.ORG_NUMEMPLOYEES.Get(context)
            If Not ORG_NUMSUBSIDIARIES.Expression Is Nothing Then fd.ORG_NUMSUBSIDIARIES = Me.ORG_NUMSUBSIDIARIES.Get(context)
            If Not ORG_PARENTCORPID.Expression Is Nothing Then fd.ORG_PARENTCORPID = Me.ORG_PARENTCORPID.Get(context)
            If Not MARITALSTATUSCODEID.Expression Is Nothing Then fd.MARITALSTATUSCODEID = Me.MARITALSTATUSCODEID.Get(context)
            ' The spouse assignments begin here; each is guarded on its own, so a workflow can
            ' update a single spouse member, such as SPOUSE_LASTNAME, without touching SPOUSE_ID.
            If Not SPOUSE_ID.Expression Is Nothing Then fd.SPOUSE_ID = Me.SPOUSE_ID.Get(context)
            If Not SPOUSE_TITLECODEID.Expression Is Nothing Then fd.SPOUSE_TITLECODEID = Me.SPOUSE_TITLECODEID.Get(context)
            If Not SPOUSE_FIRSTNAME.Expression Is Nothing Then fd.SPOUSE_FIRSTNAME = Me.SPOUSE_FIRSTNAME.Get(context)
            If Not SPOUSE_NICKNAME.Expression Is Nothing Then fd.SPOUSE_NICKNAME = Me.SPOUSE_NICKNAME.Get(context)
            If Not SPOUSE_MIDDLENAME.Expression Is Nothing Then fd.SPOUSE_MIDDLENAME = Me.SPOUSE_MIDDLENAME.Get(context)
            If Not SPOUSE_MAIDENNAME.Expression Is Nothing Then fd.SPOUSE_MAIDENNAME = Me.SPOUSE_MAIDENNAME.Get(context)
            If Not SPOUSE_LASTNAME.Expression Is Nothing Then fd.SPOUSE_LASTNAME = Me.SPOUSE_LASTNAME.Get(context)
            If Not SPOUSE_SUFFIXCODEID.Expression Is Nothing Then fd.SPOUSE_SUFFIXCODEID = Me.SPOUSE_SUFFIXCODEID.Get(context)
            If Not SPOUSE_BIRTHDATE.Expression Is Nothing Then fd.SPOUSE_BIRTHDATE = Me.SPOUSE_BIRTHDATE.Get(context)
            ' Stores the SPOUSE_GENDERCODEVALUES value read from the context; GENDERCODE is set
            ' separately on its own line.
            If Not SPOUSE_GENDERCODE.Expression Is Nothing Then fd.SPOUSE_GENDERCODE = Me.SPOUSE_GENDERCODE.Get(context)
            If Not SPOUSE_LOOKUPID.Expression Is Nothing Then fd.SPOUSE_LOOKUPID = Me.SPOUSE_LOOKUPID.Get(context)
            If Not SPOUSE_RELATIONSHIPTYPECODEID.Expression Is Nothing Then fd.SPOUSE_RELATIONSHIPTYPECODEID = Me.SPOUSE_RELATIONSHIPTYPECODEID.Get(context)
            If Not SPOUSE_RECIPROCALTYPECODEID.Expression Is Nothing Then fd.SPOUSE_RECIPROCALTYPECODEID = Me.SPOUSE_RECIPROCALTYPECODEID.Get(context)
            ' Business fields are copied one at a time; binding BUSINESS_NAME alone changes only
            ' that member on fd.
            If Not BUSINESS_ID.Expression Is Nothing Then fd.BUSINESS_ID = Me.BUSINESS_ID.Get(context)
            If Not BUSINESS_ADDRESSBLOCK.Expression Is Nothing Then fd.BUSINESS_ADDRESSBLOCK = Me.BUSINESS_ADDRESSBLOCK.Get(context)
            If Not BUSINESS_ADDRESSTYPECODEID.Expression Is Nothing Then fd.BUSINESS_ADDRESSTYPECODEID = Me.BUSINESS_ADDRESSTYPECODEID.Get(context)
            If Not BUSINESS_CART.Expression Is Nothing Then fd.BUSINESS_CART = Me.BUSINESS_CART.Get(context)
            If Not BUSINESS_CITY.Expression Is Nothing Then fd.BUSINESS_CITY = Me.BUSINESS_CITY.Get(context)
            If Not BUSINESS_COUNTRYID.Expression Is Nothing Then fd.BUSINESS_COUNTRYID = Me.BUSINESS_COUNTRYID.Get(context)
            ' A bound expression yielding Nothing clears BUSINESS_DONOTMAIL on fd rather than
            ' setting it to False.
            If Not BUSINESS_DONOTMAIL.Expression Is Nothing Then fd.BUSINESS_DONOTMAIL = Me.BUSINESS_DONOTMAIL.Get(context)
            If Not BUSINESS_DONOTMAILREASONCODEID.Expression Is Nothing Then fd.BUSINESS_DONOTMAILREASONCODEID = Me.BUSINESS_DONOTMAILREASONCODEID.Get(context)
            If Not BUSINESS_DPC.Expression Is Nothing Then fd.BUSINESS_DPC = Me.BUSINESS_DPC.Get(context)
            If Not BUSINESS_EMAILADDRESS.Expression Is Nothing Then fd.BUSINESS_EMAILADDRESS = Me.BUSINESS_EMAILADDRESS.Get(context)
            If Not BUSINESS_EMAILADDRESSTYPECODEID.Expression Is Nothing Then fd.BUSINESS_EMAILADDRESSTYPECODEID = Me.BUSINESS_EMAILADDRESSTYPECODEID.Get(context)
            If Not BUSINESS_INDUSTRYCODEID.Expression Is Nothing Then fd.BUSINESS_INDUSTRYCODEID = Me.BUSINESS_INDUSTRYCODEID.Get(context)
            If Not BUSINESS_LOOKUPID.Expression Is Nothing Then fd.BUSINESS_LOOKUPID = Me.BUSINESS_LOOKUPID.Get(context)
            If Not BUSINESS_LOT.Expression Is Nothing Then fd.BUSINESS_LOT = Me.BUSINESS_LOT.Get(context)
            If Not BUSINESS_NAME.Expression Is Nothing Then fd.BUSINESS_NAME = Me.BUSINESS_NAME.Get(context)
            ' As with the organization counts, no range or sign check is applied to business
            ' counts before they are stored.
            If Not BUSINESS_NUMEMPLOYEES.Expression Is Nothing Then fd.BUSINESS_NUMEMPLOYEES = Me.BUSINESS_NUMEMPLOYEES.Get(context)
            If Not BUSINESS_NUMSUBSIDIARIES.Expression Is Nothing Then fd.BUSINESS_NUMSUBSIDIARIES = Me.BUSINESS_NUMSUBSIDIARIES.Get(context)
            If Not BUSINESS_PARENTCORPID.Expression Is Nothing Then fd.BUSINESS_PARENTCORPID = Me.BUSINESS_PARENTCORPID.Get(context)
            If Not BUSINESS_PHONENUMBER.Expression Is Nothing Then fd.BUSINESS_PHONENUMBER = Me.BUSINESS_PHONENUMBER.Get(context)
            If Not BUSINESS_PHONE_COUNTRYID.Expression Is Nothing Then fd.BUSINESS_PHONE_COUNTRYID = Me.BUSINESS_PHONE_COUNTRYID.Get(context)
            If Not BUSINESS_PHONETYPECODEID.Expression Is Nothing Then fd.BUSINESS_PHONETYPECODEID = Me.BUSINESS_PHONETYPECODEID.Get(context)
            If Not BUSINESS_RELATIONSHIPTYPECODEID.Expression Is Nothing Then fd.BUSINESS_RELATIONSHIPTYPECODEID = Me.BUSINESS_RELATIONSHIPTYPECODEID.Get(context)
            If Not BUSINESS_RECIPROCALTYPECODEID.Expression Is Nothing Then fd.BUSINESS_RECIPROCALTYPECODEID = Me.BUSINESS_RECIPROCALTYPECODEID.Get(context)
            If Not BUSINESS_STATEID.Expression Is Nothing Then fd.BUSINESS_STATEID = Me.BUSINESS_STATEID.Get(context)
            If Not BUSINESS_WEBADDRESS.Expression Is Nothing Then fd.BUSINESS_WEBADDRESS = Me.BUSINESS_WEBADDRESS.Get(context)
            If Not BUSINESS_POSTCODE.Expression Is Nothing Then fd.BUSINESS_POSTCODE = Me.BUSINESS_POSTCODE.Get(context)
            ' The SIMPLELIST members get their own guarded lines, separate from
            ' SPOUSE_RELATIONSHIPTYPECODEID and SPOUSE_RECIPROCALTYPECODEID, so a binding on one
            ' does not update the other.
            If Not SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST.Expression Is Nothing Then fd.SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST = Me.SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST.Get(context)
            If Not SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST.Expression Is Nothing Then fd.SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST = Me.SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST.Get(context)
            If Not BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST.Expression Is Nothing Then fd.BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST = Me.BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST.Get(context)
            If Not BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST.Expression Is Nothing Then fd.BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST = Me.BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST.Get(context)
            If Not BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Expression Is Nothing Then fd.BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS = Me.BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Get(context)
            ' The Decimal match factor is copied only when bound; when bound, its evaluated number
            ' replaces fd's current value, for example 0.5 overwriting 1.0.
            If Not BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR.Expression Is Nothing Then fd.BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR = Me.BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR.Get(context)
            If Not BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Expression Is Nothing Then fd.BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = Me.BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Get(context)
            If Not BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR.Expression Is Nothing Then fd.BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR = Me.BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR.Get(context)
            If Not BUSINESS_PRIMARYRECOGNITIONTYPECODEID.Expression Is Nothing Then fd.BUSINESS_PRIMARYRECOGNITIONTYPECODEID = Me.BUSINESS_PRIMARYRECOGNITIONTYPECODEID.Get(context)
            If Not BUSINESS_RECIPROCALRECOGNITIONTYPECODEID.Expression Is Nothing Then fd.BUSINESS_RECIPROCALRECOGNITIONTYPECODEID = Me.BUSINESS_RECIPROCALRECOGNITIONTYPECODEID.Get(context)
            If Not BUSINESS_EMAILADDRESSSTARTDATE.Expression Is Nothing Then fd.BUSINESS_EMAILADDRESSSTARTDATE = Me.BUSINESS_EMAILADDRESSSTARTDATE.Get(context)
            ' The spouse soft credit fields follow the same rules as the business ones above:
            ' nullable flags can be cleared, and Decimal factors are only ever replaced.
            If Not SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Expression Is Nothing Then fd.SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS = Me.SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Get(context)
            If Not SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR.Expression Is Nothing Then fd.SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR = Me.SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR.Get(context)
            If Not SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Expression Is Nothing Then fd.SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = Me.SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Get(context)
            If Not SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR.Expression Is Nothing Then fd.SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR = Me.SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR.Get(context)
            If Not SPOUSE_PRIMARYRECOGNITIONTYPECODEID.Expression Is Nothing Then fd.SPOUSE_PRIMARYRECOGNITIONTYPECODEID = Me.SPOUSE_PRIMARYRECOGNITIONTYPECODEID.Get(context)
            If Not SPOUSE_RECIPROCALRECOGNITIONTYPECODEID.Expression Is Nothing Then fd.SPOUSE_RECIPROCALRECOGNITIONTYPECODEID = Me.SPOUSE_RECIPROCALRECOGNITIONTYPECODEID.Get(context)
            ' Copied only when bound, like every other member; an unbound argument leaves
            ' fd.BATCHOWNERID at its current value.
            If Not BATCHOWNERID.Expression Is Nothing Then fd.BATCHOWNERID = Me.BATCHOWNERID.Get(context)
            ' The last assignment. The method returns nothing; all of its results are the members
            ' written on fd, and any member whose argument is unbound keeps the value it had
            ' before the call.
            If Not SPOUSE_IMPORTLOOKUPID.Expression Is Nothing Then fd.SPOUSE_IMPORTLOOKUPID = Me.SPOUSE_IMPORTLOOKUPID.Get(context)
        End Sub

#End Region

    End Class

End Namespace

' Wraps a catalog edit form as a workflow activity whose public InArgument properties are the
' inputs a workflow can bind, and uses them to fill a ConstituentBatchRowEditForm2Data object. The
' load override fetches that data object for a record ID through the WebApiClient edit form of the
' same name, using the web service provider and record ID it is handed. AssignValuesToFormData
' then copies onto a form-data object only those arguments that have an expression bound, so every
' unbound field keeps whatever value the object already held. Both methods override EditForm
' members, so the EditForm base decides when each runs and which object arrives as fd. The three
' CatalogSpec properties only return fixed descriptive strings.
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentBatchRow

Namespace EditForms.ConstituentBatchRow

''' <summary>
''' The Designer attribute assigns EditFormDesigner as the design-time designer for this activity,
''' and the toolbox attribute passes a resource name and the class name as a label. Neither
''' attribute changes what runs when the workflow executes.
''' </summary>
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0"),
ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentBatchRowEditForm2"),
System.ComponentModel.Designer(GetType(EditFormDesigner))>
Public NotInheritable Class ConstituentBatchRowEditForm2
    Inherits EditForm(Of ConstituentBatchRowEditForm2Data)

    ''' <summary>
    ''' Enum-typed arguments use value types nested in the data class, so a binding must supply one
    ''' of that enum's members rather than a raw string or code.
    ''' </summary>
    Public Property ISORGANIZATION As InArgument(Of ConstituentBatchRowEditForm2Data.ISORGANIZATIONVALUES)
    ''' <summary>
    ''' String arguments reach fd exactly as evaluated. Nothing in this class trims, checks or
    ''' rejects them, so when bound an empty string or Nothing is written unchanged.
    ''' </summary>
    Public Property KEYNAME As InArgument(Of String)
    Public Property FIRSTNAME As InArgument(Of String)
    Public Property MIDDLENAME As InArgument(Of String)
    Public Property MAIDENNAME As InArgument(Of String)
    Public Property NICKNAME As InArgument(Of String)
    ''' <summary>
    ''' Guid? arguments let a binding clear a field, because a bound value of Nothing is copied as
    ''' Nothing. That is a different result from leaving the argument unbound, which leaves the
    ''' field untouched.
    ''' </summary>
    Public Property TITLECODEID As InArgument(Of Global.System.Guid?)
    Public Property SUFFIXCODEID As InArgument(Of Global.System.Guid?)
    ''' <summary>
    ''' FuzzyDate values are passed through as whole objects; this class does no date parsing,
    ''' validation or conversion.
    ''' </summary>
    Public Property BIRTHDATE As InArgument(Of FuzzyDate)
    Public Property GENDERCODE As InArgument(Of ConstituentBatchRowEditForm2Data.GENDERCODEVALUES)
    Public Property WEBADDRESS As InArgument(Of String)
    Public Property INDUSTRYCODEID As InArgument(Of Global.System.Guid?)
    Public Property PARENTCORPID As InArgument(Of Global.System.Guid?)
    ''' <summary>
    ''' Count arguments are Int32? and are copied without any range check, so a negative or zero
    ''' count bound here reaches fd as given.
    ''' </summary>
    Public Property NUMEMPLOYEES As InArgument(Of Global.System.Int32?)
    Public Property NUMSUBSIDIARIES As InArgument(Of Global.System.Int32?)
    ''' <summary>
    ''' Prefixed arguments such as ADDRESS_, SPOUSE_, PRIMARYBUSINESS_ and EDUCATIONALHISTORY_ are
    ''' flat. Each one maps one-to-one onto the fd property of the same name, and nothing here
    ''' groups them into a nested record or requires that a whole group be bound together.
    ''' </summary>
    Public Property ADDRESS_ADDRESSTYPECODEID As InArgument(Of Global.System.Guid?)
    Public Property ADDRESS_COUNTRYID As InArgument(Of Global.System.Guid?)
    Public Property ADDRESS_ADDRESSBLOCK As InArgument(Of String)
    Public Property ADDRESS_CITY As InArgument(Of String)
    Public Property ADDRESS_STATEID As InArgument(Of Global.System.Guid?)
    Public Property ADDRESS_POSTCODE As InArgument(Of String)
    ''' <summary>
    ''' Boolean? flags are tri-state when bound: True, False or Nothing are all copied as given.
    ''' </summary>
    Public Property ADDRESS_DONOTMAIL As InArgument(Of Global.System.Boolean?)
    Public Property EMAILADDRESS_EMAILADDRESSTYPECODEID As InArgument(Of Global.System.Guid?)
    Public Property EMAILADDRESS_EMAILADDRESS As InArgument(Of String)
    Public Property CUSTOMIDENTIFIER As InArgument(Of String)
    Public Property SEQUENCE As InArgument(Of Global.System.Int32?)
    Public Property ADDRESS_CART As InArgument(Of String)
    Public Property ADDRESS_DPC As InArgument(Of String)
    Public Property ADDRESS_LOT As InArgument(Of String)
    ''' <summary>
    ''' The address start and end use MonthDay rather than FuzzyDate, and no ordering between the
    ''' two is enforced here. An end earlier than the start is copied as is.
    ''' </summary>
    Public Property ADDRESS_STARTDATE As InArgument(Of MonthDay)
    Public Property ADDRESS_ENDDATE As InArgument(Of MonthDay)
    ''' <summary>
    ''' The name format type and function IDs come in pairs but are copied independently, so binding
    ''' one of a pair never sets or clears the other.
    ''' </summary>
    Public Property PRIMARYADDRESSEE_NAMEFORMATTYPECODEID As InArgument(Of Global.System.Guid?)
    Public Property PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID As InArgument(Of Global.System.Guid?)
    Public Property PRIMARYSALUTATION_NAMEFORMATTYPECODEID As InArgument(Of Global.System.Guid?)
    Public Property PRIMARYSALUTATION_NAMEFORMATFUNCTIONID As InArgument(Of Global.System.Guid?)
    ''' <summary>
    ''' ISDECEASED and DECEASEDDATE are not linked in this class. A bound DECEASEDDATE is copied
    ''' even when ISDECEASED is unbound or False.
    ''' </summary>
    Public Property ISDECEASED As InArgument(Of Global.System.Boolean?)
    Public Property DECEASEDDATE As InArgument(Of FuzzyDate)
    Public Property EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID As InArgument(Of Global.System.Guid?)
    Public Property EDUCATIONALHISTORY_ISPRIMARYRECORD As InArgument(Of Global.System.Boolean?)
    Public Property EDUCATIONALHISTORY_EDUCATIONALHISTORYTYPECODEID As InArgument(Of Global.System.Guid?)
    Public Property EDUCATIONALHISTORY_EDUCATIONALHISTORYSTATUSCODEID As InArgument(Of Global.System.Guid?)
    Public Property EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE As InArgument(Of ConstituentBatchRowEditForm2Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES)
    Public Property EDUCATIONALHISTORY_CLASSOF As InArgument(Of Global.System.Int32?)
    Public Property EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID As InArgument(Of Global.System.Guid?)
    ''' <summary>
    ''' Unlike the other numeric arguments this one is a plain Decimal, so a bound expression cannot
    ''' deliver "no value". The only way to keep fd's existing GPA is to leave this argument
    ''' unbound.
    ''' </summary>
    Public Property EDUCATIONALHISTORY_GPA As InArgument(Of Decimal)
    Public Property EDUCATIONALHISTORY_STARTDATE As InArgument(Of FuzzyDate)
    Public Property EDUCATIONALHISTORY_ENDDATE As InArgument(Of FuzzyDate)
    Public Property EDUCATIONALHISTORY_KNOWNNAME As InArgument(Of String)
    Public Property EDUCATIONALHISTORY_FRATERNITY As InArgument(Of String)
    ''' <summary>
    ''' SPOUSEID and the SPOUSE_ detail fields are all copied side by side. This class does not
    ''' choose between an existing spouse ID and new spouse details, and does not require either.
    ''' </summary>
    Public Property SPOUSEID As InArgument(Of Global.System.Guid?)
    Public Property SPOUSE_RELATIONSHIPTYPECODEID As InArgument(Of Global.System.Guid?)
    Public Property SPOUSE_RECIPROCALTYPECODEID As InArgument(Of Global.System.Guid?)
    Public Property SPOUSE_KEYNAME As InArgument(Of String)
    Public Property SPOUSE_FIRSTNAME As InArgument(Of String)
    Public Property SPOUSE_MIDDLENAME As InArgument(Of String)
    Public Property SPOUSE_MAIDENNAME As InArgument(Of String)
    Public Property SPOUSE_NICKNAME As InArgument(Of String)
    Public Property SPOUSE_TITLECODEID As InArgument(Of Global.System.Guid?)
    Public Property SPOUSE_SUFFIXCODEID As InArgument(Of Global.System.Guid?)
    Public Property SPOUSE_GENDERCODE As InArgument(Of ConstituentBatchRowEditForm2Data.SPOUSE_GENDERCODEVALUES)
    Public Property SPOUSE_BIRTHDATE As InArgument(Of FuzzyDate)
    Public Property SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID As InArgument(Of Global.System.Guid?)
    Public Property SPOUSE_EMAILADDRESS_EMAILADDRESS As InArgument(Of String)
    ''' <summary>
    ''' The three copy flags are only carried into fd; any copying they request happens outside this
    ''' class.
    ''' </summary>
    Public Property SPOUSE_COPY_ADDRESS As InArgument(Of Global.System.Boolean?)
    Public Property SPOUSE_COPY_PHONENUMBER As InArgument(Of Global.System.Boolean?)
    Public Property SPOUSE_COPY_EMAILADDRESS As InArgument(Of Global.System.Boolean?)
    ''' <summary>
    ''' PRIMARYBUSINESSID and the PRIMARYBUSINESS_ detail fields follow the same pattern as the
    ''' spouse group: each is copied on its own, with no check that they agree.
    ''' </summary>
    Public Property PRIMARYBUSINESSID As InArgument(Of Global.System.Guid?)
    Public Property PRIMARYBUSINESS_RELATIONSHIPTYPECODEID As InArgument(Of Global.System.Guid?)
    Public Property PRIMARYBUSINESS_RECIPROCALTYPECODEID As InArgument(Of Global.System.Guid?)
    Public Property PRIMARYBUSINESS_KEYNAME As InArgument(Of String)
    Public Property PRIMARYBUSINESS_PHONE_PHONETYPECODEID As InArgument(Of Global.System.Guid?)
    Public Property PRIMARYBUSINESS_PHONE_NUMBER As InArgument(Of String)
    Public Property PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID As InArgument(Of Global.System.Guid?)
    Public Property PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS As InArgument(Of String)
    Public Property PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID As InArgument(Of Global.System.Guid?)
    Public Property PRIMARYBUSINESS_ADDRESS_COUNTRYID As InArgument(Of Global.System.Guid?)
    Public Property PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK As InArgument(Of String)
    Public Property PRIMARYBUSINESS_ADDRESS_CITY As InArgument(Of String)
    Public Property PRIMARYBUSINESS_ADDRESS_STATEID As InArgument(Of Global.System.Guid?)
    Public Property PRIMARYBUSINESS_ADDRESS_POSTCODE As InArgument(Of String)
    Public Property PRIMARYBUSINESS_ADDRESS_CART As InArgument(Of String)
    Public Property PRIMARYBUSINESS_ADDRESS_DPC As InArgument(Of String)
    Public Property PRIMARYBUSINESS_ADDRESS_LOT As InArgument(Of String)
    Public Property PRIMARYBUSINESS_ADDRESS_DONOTMAIL As InArgument(Of Global.System.Boolean?)
    Public Property PRIMARYBUSINESS_INDUSTRYCODEID As InArgument(Of Global.System.Guid?)
    Public Property PRIMARYBUSINESS_NUMEMPLOYEES As InArgument(Of Global.System.Int32?)
    Public Property PRIMARYBUSINESS_NUMSUBSIDIARIES As InArgument(Of Global.System.Int32?)
    Public Property PRIMARYBUSINESS_WEBADDRESS As InArgument(Of String)
    Public Property PRIMARYBUSINESS_PARENTCORPID As InArgument(Of Global.System.Guid?)
    ''' <summary>
    ''' This is the last of the ninety arguments, and each one has a matching line in
    ''' AssignValuesToFormData. A new argument added here without such a line would bind in a
    ''' workflow but never reach fd.
    ''' </summary>
    Public Property CONSTIT_SECURITY_ATTRIBUTEID As InArgument(Of Global.System.Guid?)
    ''' <summary>
    ''' Writes into fd in place and returns nothing. InArgument.Expression is Nothing when the
    ''' workflow left the argument unbound, so testing it first lets unbound arguments be skipped
    ''' instead of overwriting fd with a default. Get(context) evaluates the bound expression in the
    ''' current activity context.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As ConstituentBatchRowEditForm2Data)
        ' Example: if a workflow binds only KEYNAME and FIRSTNAME, exactly two fd properties
        ' change, the other 88 lines are skipped, and those fields keep whatever fd held before
        ' the call.
        If Me.ISORGANIZATION.Expression IsNot Nothing Then fd.ISORGANIZATION = Me.ISORGANIZATION.Get(context)
        If Me.KEYNAME.Expression IsNot Nothing Then fd.KEYNAME = Me.KEYNAME.Get(context)
        If Me.FIRSTNAME.Expression IsNot Nothing Then fd.FIRSTNAME = Me.FIRSTNAME.Get(context)
        If Me.MIDDLENAME.Expression IsNot Nothing Then fd.MIDDLENAME = Me.MIDDLENAME.Get(context)
        If Me.MAIDENNAME.Expression IsNot Nothing Then fd.MAIDENNAME = Me.MAIDENNAME.Get(context)
        If Me.NICKNAME.Expression IsNot Nothing Then fd.NICKNAME = Me.NICKNAME.Get(context)
        ' Worked case: if TITLECODEID is bound to an expression yielding Nothing, fd.TITLECODEID
        ' becomes Nothing. If TITLECODEID is unbound, fd.TITLECODEID keeps its prior Guid.
        If Me.TITLECODEID.Expression IsNot Nothing Then fd.TITLECODEID = Me.TITLECODEID.Get(context)
        If Me.SUFFIXCODEID.Expression IsNot Nothing Then fd.SUFFIXCODEID = Me.SUFFIXCODEID.Get(context)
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
        If Me.ADDRESS_DONOTMAIL.Expression IsNot Nothing Then fd.ADDRESS_DONOTMAIL = Me.ADDRESS_DONOTMAIL.Get(context)
        If Me.EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression IsNot Nothing Then fd.EMAILADDRESS_EMAILADDRESSTYPECODEID = Me.EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
        If Me.EMAILADDRESS_EMAILADDRESS.Expression IsNot Nothing Then fd.EMAILADDRESS_EMAILADDRESS = Me.EMAILADDRESS_EMAILADDRESS.Get(context)
        If Me.CUSTOMIDENTIFIER.Expression IsNot Nothing Then fd.CUSTOMIDENTIFIER = Me.CUSTOMIDENTIFIER.Get(context)
        If Me.SEQUENCE.Expression IsNot Nothing Then fd.SEQUENCE = Me.SEQUENCE.Get(context)
        If Me.ADDRESS_CART.Expression IsNot Nothing Then fd.ADDRESS_CART = Me.ADDRESS_CART.Get(context)
        If Me.ADDRESS_DPC.Expression IsNot Nothing Then fd.ADDRESS_DPC = Me.ADDRESS_DPC.Get(context)
        If Me.ADDRESS_LOT.Expression IsNot Nothing Then fd.ADDRESS_LOT = Me.ADDRESS_LOT.Get(context)
        If Me.ADDRESS_STARTDATE.Expression IsNot Nothing Then fd.ADDRESS_STARTDATE = Me.ADDRESS_STARTDATE.Get(context)
        If Me.ADDRESS_ENDDATE.Expression IsNot Nothing Then fd.ADDRESS_ENDDATE = Me.ADDRESS_ENDDATE.Get(context)
        If Me.PRIMARYADDRESSEE_NAMEFORMATTYPECODEID.Expression IsNot Nothing Then fd.PRIMARYADDRESSEE_NAMEFORMATTYPECODEID = Me.PRIMARYADDRESSEE_NAMEFORMATTYPECODEID.Get(context)
        If Me.PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID.Expression IsNot Nothing Then fd.PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID = Me.PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID.Get(context)
        If Me.PRIMARYSALUTATION_NAMEFORMATTYPECODEID.Expression IsNot Nothing Then fd.PRIMARYSALUTATION_NAMEFORMATTYPECODEID = Me.PRIMARYSALUTATION_NAMEFORMATTYPECODEID.Get(context)
        If Me.PRIMARYSALUTATION_NAMEFORMATFUNCTIONID.Expression IsNot Nothing Then fd.PRIMARYSALUTATION_NAMEFORMATFUNCTIONID = Me.PRIMARYSALUTATION_NAMEFORMATFUNCTIONID.Get(context)
        If Me.ISDECEASED.Expression IsNot Nothing Then fd.ISDECEASED = Me.ISDECEASED.Get(context)
        If Me.DECEASEDDATE.Expression IsNot Nothing Then fd.DECEASEDDATE = Me.DECEASEDDATE.Get(context)
        ' The educational history fields are copied one by one like the rest. Binding the
        ' institution ID does not make any other field in this group required here.
        If Me.EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID = Me.EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID.Get(context)
        If Me.EDUCATIONALHISTORY_ISPRIMARYRECORD.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_ISPRIMARYRECORD = Me.EDUCATIONALHISTORY_ISPRIMARYRECORD.Get(context)
        If Me.EDUCATIONALHISTORY_EDUCATIONALHISTORYTYPECODEID.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_EDUCATIONALHISTORYTYPECODEID = Me.EDUCATIONALHISTORY_EDUCATIONALHISTORYTYPECODEID.Get(context)
        If Me.EDUCATIONALHISTORY_EDUCATIONALHISTORYSTATUSCODEID.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_EDUCATIONALHISTORYSTATUSCODEID = Me.EDUCATIONALHISTORY_EDUCATIONALHISTORYSTATUSCODEID.Get(context)
        If Me.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE = Me.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE.Get(context)
        If Me.EDUCATIONALHISTORY_CLASSOF.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_CLASSOF = Me.EDUCATIONALHISTORY_CLASSOF.Get(context)
        If Me.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID = Me.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID.Get(context)
        ' Because the argument is a non-nullable Decimal, a bound expression that returns Nothing
        ' in Visual Basic arrives here as 0 and overwrites fd's GPA with 0.
        If Me.EDUCATIONALHISTORY_GPA.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_GPA = Me.EDUCATIONALHISTORY_GPA.Get(context)
        If Me.EDUCATIONALHISTORY_STARTDATE.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_STARTDATE = Me.EDUCATIONALHISTORY_STARTDATE.Get(context)
        If Me.EDUCATIONALHISTORY_ENDDATE.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_ENDDATE = Me.EDUCATIONALHISTORY_ENDDATE.Get(context)
        If Me.EDUCATIONALHISTORY_KNOWNNAME.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_KNOWNNAME = Me.EDUCATIONALHISTORY_KNOWNNAME.Get(context)
        If Me.EDUCATIONALHISTORY_FRATERNITY.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_FRATERNITY = Me.EDUCATIONALHISTORY_FRATERNITY.Get(context)
        ' The spouse block starts here. None of these lines reads SPOUSEID or any other field, so
        ' each SPOUSE_ value is copied whether or not SPOUSEID was bound.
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
        ' The copy flags are carried over verbatim, including Nothing when bound to Nothing; this
        ' method acts on none of them.
        If Me.SPOUSE_COPY_ADDRESS.Expression IsNot Nothing Then fd.SPOUSE_COPY_ADDRESS = Me.SPOUSE_COPY_ADDRESS.Get(context)
        If Me.SPOUSE_COPY_PHONENUMBER.Expression IsNot Nothing Then fd.SPOUSE_COPY_PHONENUMBER = Me.SPOUSE_COPY_PHONENUMBER.Get(context)
        If Me.SPOUSE_COPY_EMAILADDRESS.Expression IsNot Nothing Then fd.SPOUSE_COPY_EMAILADDRESS = Me.SPOUSE_COPY_EMAILADDRESS.Get(context)
        ' The primary business block copies ID, relationship codes, contact, address and
        ' organization details independently. Any mix of bound and unbound arguments is accepted.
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
        ' No line in this method reads a value written by another line, so the statements could
        ' run in any order and give the same fd.
        If Me.CONSTIT_SECURITY_ATTRIBUTEID.Expression IsNot Nothing Then fd.CONSTIT_SECURITY_ATTRIBUTEID = Me.CONSTIT_SECURITY_ATTRIBUTEID.Get(context)
    End Sub
    ''' <summary>
    ''' Delegates entirely to the client form's LoadData with the provider and record ID it
    ''' receives; context is not used. There is no Try block here, so any exception raised by
    ''' LoadData propagates to the EditForm caller unchanged.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As ConstituentBatchRowEditForm2Data
        ' The fully qualified Global name is required because this activity class has the same
        ' simple name as the client form. Inside this class, an unqualified
        ' ConstituentBatchRowEditForm2 would resolve to the activity itself, not the client type.
        Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentBatchRow.ConstituentBatchRowEditForm2.LoadData(provider, recordId)
    End Function

    ''' <summary>
    ''' These catalog properties return constant text that does not depend on the record or the
    ''' context. Changing a string changes only how this activity is identified to whatever reads
    ''' these overrides.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Constituent Batch Row Edit Form 2"
        End Get
    End Property

    ''' <summary>
    ''' Fixed description text, returned unchanged on every read.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Edit Dataform template for Constituent batch records."
        End Get
    End Property

    ''' <summary>
    ''' Fixed record-type label, returned unchanged on every read.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Constituent Batch Row"
        End Get
    End Property
End Class

End Namespace

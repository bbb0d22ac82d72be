Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentBatchRow
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Namespace EditForms.ConstituentBatchRow
  
  ''' <summary>
  ''' Workflow activity for one constituent batch row. It overrides two steps of the EditForm base:
  ''' loading the row's saved form data, and copying bound input arguments into that data. The class
  ''' is sealed, so changes to this form's behavior belong in these overrides.
  ''' </summary>
  <ActivityToolboxInfo(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentBatchRowEditForm4")>
  <Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormDesigner))>
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
  Public NotInheritable Class ConstituentBatchRowEditForm4
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.EditForm(Of ConstituentBatchRowEditForm4Data)
    
    
    #Region "Action Arguments"
    
    ''' <summary>
    ''' Each property is a workflow input for the field of the same name in
    ''' ConstituentBatchRowEditForm4Data. The Guid?, Integer?, Boolean? and Date? types let a bound
    ''' expression set a field to no value as well as to a value.
    ''' </summary>
    Public Property ISORGANIZATION As System.Activities.InArgument(Of ConstituentBatchRowEditForm4Data.ISORGANIZATIONVALUES)
    ''' <summary>
    ''' Like every String argument in this class, KEYNAME gets no trimming, length limit or format
    ''' check here. Whatever text the bound expression yields, Nothing included, is stored in fd as
    ''' returned. Any cleanup has to happen in the expression itself or in code that later reads fd.
    ''' </summary>
    Public Property KEYNAME As System.Activities.InArgument(Of String)
    ''' <summary>
    ''' FIRSTNAME, MIDDLENAME, MAIDENNAME and NICKNAME are separate arguments. A workflow can change
    ''' one part of the name while the other parts keep the values loaded for the row.
    ''' </summary>
    Public Property FIRSTNAME As System.Activities.InArgument(Of String)
    Public Property MIDDLENAME As System.Activities.InArgument(Of String)
    Public Property MAIDENNAME As System.Activities.InArgument(Of String)
    Public Property NICKNAME As System.Activities.InArgument(Of String)
    ''' <summary>
    ''' Code-table references such as TITLECODEID are Guid? values and are copied as given. Nothing
    ''' in this class checks that the ID exists or belongs to the matching code table, so a bound
    ''' expression has to supply a suitable ID itself.
    ''' </summary>
    Public Property TITLECODEID As System.Activities.InArgument(Of System.Guid?)
    Public Property SUFFIXCODEID As System.Activities.InArgument(Of System.Guid?)
    ''' <summary>
    ''' BIRTHDATE uses the FuzzyDate type, not Date?. Its value moves to fd.BIRTHDATE as one whole
    ''' value, and no part of it is split out or checked in this class.
    ''' </summary>
    Public Property BIRTHDATE As System.Activities.InArgument(Of FuzzyDate)
    ''' <summary>
    ''' The argument type is the enum nested in ConstituentBatchRowEditForm4Data, the same type as
    ''' fd.GENDERCODE, so the copy method assigns it without any conversion. If that nested enum
    ''' changes in the data class, this declaration has to change with it.
    ''' </summary>
    Public Property GENDERCODE As System.Activities.InArgument(Of ConstituentBatchRowEditForm4Data.GENDERCODEVALUES)
    ''' <summary>
    ''' WEBADDRESS is a plain string, and no URL format is enforced anywhere in this class.
    ''' </summary>
    Public Property WEBADDRESS As System.Activities.InArgument(Of String)
    Public Property INDUSTRYCODEID As System.Activities.InArgument(Of System.Guid?)
    Public Property PARENTCORPID As System.Activities.InArgument(Of System.Guid?)
    ''' <summary>
    ''' The employee and subsidiary counts are Integer?, so fd can hold a number or no value. No
    ''' range check happens here, so a negative count from a bound expression passes through this
    ''' class unchanged.
    ''' </summary>
    Public Property NUMEMPLOYEES As System.Activities.InArgument(Of Integer?)
    Public Property NUMSUBSIDIARIES As System.Activities.InArgument(Of Integer?)
    ''' <summary>
    ''' The ADDRESS_ arguments split one address into flat fields. IDs cover the type, country,
    ''' state and various code tables, strings hold the text parts, and Boolean? flags hold the
    ''' yes/no settings.
    ''' </summary>
    Public Property ADDRESS_ADDRESSTYPECODEID As System.Activities.InArgument(Of System.Guid?)
    Public Property ADDRESS_COUNTRYID As System.Activities.InArgument(Of System.Guid?)
    Public Property ADDRESS_ADDRESSBLOCK As System.Activities.InArgument(Of String)
    Public Property ADDRESS_CITY As System.Activities.InArgument(Of String)
    Public Property ADDRESS_STATEID As System.Activities.InArgument(Of System.Guid?)
    Public Property ADDRESS_POSTCODE As System.Activities.InArgument(Of String)
    ''' <summary>
    ''' ADDRESS_DONOTMAIL and ADDRESS_OMITFROMVALIDATION are Boolean?, so an unset value in fd stays
    ''' distinct from an explicit False.
    ''' </summary>
    Public Property ADDRESS_DONOTMAIL As System.Activities.InArgument(Of Boolean?)
    Public Property ADDRESS_COUNTYCODEID As System.Activities.InArgument(Of System.Guid?)
    Public Property ADDRESS_OMITFROMVALIDATION As System.Activities.InArgument(Of Boolean?)
    Public Property ADDRESS_CONGRESSIONALDISTRICTCODEID As System.Activities.InArgument(Of System.Guid?)
    Public Property ADDRESS_STATEHOUSEDISTRICTCODEID As System.Activities.InArgument(Of System.Guid?)
    Public Property ADDRESS_STATESENATEDISTRICTCODEID As System.Activities.InArgument(Of System.Guid?)
    Public Property ADDRESS_LOCALPRECINCTCODEID As System.Activities.InArgument(Of System.Guid?)
    Public Property ADDRESS_INFOSOURCECODEID As System.Activities.InArgument(Of System.Guid?)
    Public Property ADDRESS_REGIONCODEID As System.Activities.InArgument(Of System.Guid?)
    ''' <summary>
    ''' This is a Date?, not the FuzzyDate or MonthDay types used by other date arguments. It holds
    ''' a full date value or no value.
    ''' </summary>
    Public Property ADDRESS_LASTVALIDATIONATTEMPTDATE As System.Activities.InArgument(Of Date?)
    Public Property ADDRESS_VALIDATIONMESSAGE As System.Activities.InArgument(Of String)
    ''' <summary>
    ''' ADDRESS_CERTIFICATIONDATA is an Integer? that this class stores without interpreting the
    ''' number in any way.
    ''' </summary>
    Public Property ADDRESS_CERTIFICATIONDATA As System.Activities.InArgument(Of Integer?)
    Public Property EMAILADDRESS_EMAILADDRESSTYPECODEID As System.Activities.InArgument(Of System.Guid?)
    Public Property EMAILADDRESS_EMAILADDRESS As System.Activities.InArgument(Of String)
    ''' <summary>
    ''' CUSTOMIDENTIFIER is free text. Nothing in this class checks it against other batch rows.
    ''' </summary>
    Public Property CUSTOMIDENTIFIER As System.Activities.InArgument(Of String)
    ''' <summary>
    ''' SEQUENCE is an Integer? copied as given. No ordering or uniqueness among rows is enforced in
    ''' this class.
    ''' </summary>
    Public Property SEQUENCE As System.Activities.InArgument(Of Integer?)
    ''' <summary>
    ''' ADDRESS_CART, ADDRESS_DPC and ADDRESS_LOT are strings stored verbatim, apart from
    ''' ADDRESS_POSTCODE. Binding one of them leaves the others as loaded.
    ''' </summary>
    Public Property ADDRESS_CART As System.Activities.InArgument(Of String)
    Public Property ADDRESS_DPC As System.Activities.InArgument(Of String)
    Public Property ADDRESS_LOT As System.Activities.InArgument(Of String)
    ''' <summary>
    ''' Start and end use the MonthDay type, not FuzzyDate or Date?. Nothing in this class compares
    ''' ADDRESS_STARTDATE with ADDRESS_ENDDATE, so an end that falls before the start is not caught
    ''' here.
    ''' </summary>
    Public Property ADDRESS_STARTDATE As System.Activities.InArgument(Of MonthDay)
    Public Property ADDRESS_ENDDATE As System.Activities.InArgument(Of MonthDay)
    ''' <summary>
    ''' Each name-format entry has a type code ID and a function ID as two independent Guid?
    ''' arguments. Binding one neither sets nor clears the other.
    ''' </summary>
    Public Property PRIMARYADDRESSEE_NAMEFORMATTYPECODEID As System.Activities.InArgument(Of System.Guid?)
    Public Property PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID As System.Activities.InArgument(Of System.Guid?)
    Public Property PRIMARYSALUTATION_NAMEFORMATTYPECODEID As System.Activities.InArgument(Of System.Guid?)
    Public Property PRIMARYSALUTATION_NAMEFORMATFUNCTIONID As System.Activities.InArgument(Of System.Guid?)
    ''' <summary>
    ''' ISDECEASED is Boolean?, so fd can record True, False or no value at all.
    ''' </summary>
    Public Property ISDECEASED As System.Activities.InArgument(Of Boolean?)
    Public Property DECEASEDDATE As System.Activities.InArgument(Of FuzzyDate)
    ''' <summary>
    ''' The EDUCATIONALHISTORY_ arguments describe one educational history entry for the row as flat
    ''' fields. Each is copied on its own, like the address fields.
    ''' </summary>
    Public Property EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID As System.Activities.InArgument(Of System.Guid?)
    Public Property EDUCATIONALHISTORY_ISPRIMARYRECORD As System.Activities.InArgument(Of Boolean?)
    Public Property EDUCATIONALHISTORY_EDUCATIONALHISTORYTYPECODEID As System.Activities.InArgument(Of System.Guid?)
    Public Property EDUCATIONALHISTORY_EDUCATIONALHISTORYSTATUSCODEID As System.Activities.InArgument(Of System.Guid?)
    ''' <summary>
    ''' This is another enum nested in the data class and matches the type of
    ''' fd.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE. The copy method can therefore assign it
    ''' directly.
    ''' </summary>
    Public Property EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE As System.Activities.InArgument(Of ConstituentBatchRowEditForm4Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES)
    ''' <summary>
    ''' CLASSOF is an Integer? with no range check in this class, so any whole number, or no value,
    ''' can be stored.
    ''' </summary>
    Public Property EDUCATIONALHISTORY_CLASSOF As System.Activities.InArgument(Of Integer?)
    Public Property EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID As System.Activities.InArgument(Of System.Guid?)
    ''' <summary>
    ''' Non-nullable, unlike the other numeric arguments. A bound value always overwrites the field
    ''' with a number, 0 when the expression gives Nothing.
    ''' </summary>
    Public Property EDUCATIONALHISTORY_GPA As System.Activities.InArgument(Of Decimal)
    ''' <summary>
    ''' Education start and end are FuzzyDate values, the same type as BIRTHDATE and DECEASEDDATE.
    ''' </summary>
    Public Property EDUCATIONALHISTORY_STARTDATE As System.Activities.InArgument(Of FuzzyDate)
    Public Property EDUCATIONALHISTORY_ENDDATE As System.Activities.InArgument(Of FuzzyDate)
    Public Property EDUCATIONALHISTORY_KNOWNNAME As System.Activities.InArgument(Of String)
    Public Property EDUCATIONALHISTORY_FRATERNITY As System.Activities.InArgument(Of String)
    ''' <summary>
    ''' SPOUSEID is a Guid? reference. The SPOUSE_ name, gender, birth date and email arguments that
    ''' follow are separate inputs.
    ''' </summary>
    Public Property SPOUSEID As System.Activities.InArgument(Of System.Guid?)
    Public Property SPOUSE_RELATIONSHIPTYPECODEID As System.Activities.InArgument(Of System.Guid?)
    Public Property SPOUSE_RECIPROCALTYPECODEID As System.Activities.InArgument(Of System.Guid?)
    Public Property SPOUSE_KEYNAME As System.Activities.InArgument(Of String)
    Public Property SPOUSE_FIRSTNAME As System.Activities.InArgument(Of String)
    Public Property SPOUSE_MIDDLENAME As System.Activities.InArgument(Of String)
    Public Property SPOUSE_MAIDENNAME As System.Activities.InArgument(Of String)
    Public Property SPOUSE_NICKNAME As System.Activities.InArgument(Of String)
    Public Property SPOUSE_TITLECODEID As System.Activities.InArgument(Of System.Guid?)
    Public Property SPOUSE_SUFFIXCODEID As System.Activities.InArgument(Of System.Guid?)
    ''' <summary>
    ''' SPOUSE_GENDERCODE has its own nested enum type, SPOUSE_GENDERCODEVALUES, separate from
    ''' GENDERCODEVALUES. The two gender arguments are therefore typed independently.
    ''' </summary>
    Public Property SPOUSE_GENDERCODE As System.Activities.InArgument(Of ConstituentBatchRowEditForm4Data.SPOUSE_GENDERCODEVALUES)
    Public Property SPOUSE_BIRTHDATE As System.Activities.InArgument(Of FuzzyDate)
    Public Property SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID As System.Activities.InArgument(Of System.Guid?)
    Public Property SPOUSE_EMAILADDRESS_EMAILADDRESS As System.Activities.InArgument(Of String)
    ''' <summary>
    ''' The three SPOUSE_COPY_ flags are plain inputs in this class. Nothing here copies any
    ''' address, phone or email between records based on them.
    ''' </summary>
    Public Property SPOUSE_COPY_ADDRESS As System.Activities.InArgument(Of Boolean?)
    Public Property SPOUSE_COPY_PHONENUMBER As System.Activities.InArgument(Of Boolean?)
    Public Property SPOUSE_COPY_EMAILADDRESS As System.Activities.InArgument(Of Boolean?)
    ''' <summary>
    ''' PRIMARYBUSINESSID and the PRIMARYBUSINESS_ arguments follow the spouse pattern for a
    ''' business: an ID argument plus key name, relationship types, phone, email, address and
    ''' organization details.
    ''' </summary>
    Public Property PRIMARYBUSINESSID As System.Activities.InArgument(Of System.Guid?)
    Public Property PRIMARYBUSINESS_RELATIONSHIPTYPECODEID As System.Activities.InArgument(Of System.Guid?)
    Public Property PRIMARYBUSINESS_RECIPROCALTYPECODEID As System.Activities.InArgument(Of System.Guid?)
    Public Property PRIMARYBUSINESS_KEYNAME As System.Activities.InArgument(Of String)
    ''' <summary>
    ''' The PRIMARYBUSINESS_PHONE_ pair are the only phone arguments in this class. Neither the main
    ''' constituent nor the spouse has a phone argument here.
    ''' </summary>
    Public Property PRIMARYBUSINESS_PHONE_PHONETYPECODEID As System.Activities.InArgument(Of System.Guid?)
    Public Property PRIMARYBUSINESS_PHONE_NUMBER As System.Activities.InArgument(Of String)
    Public Property PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID As System.Activities.InArgument(Of System.Guid?)
    Public Property PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS As System.Activities.InArgument(Of String)
    ''' <summary>
    ''' The business address arguments are a subset of the main ADDRESS_ set. There is no county,
    ''' district, region, information source, validation or start and end date argument for the
    ''' business address.
    ''' </summary>
    Public Property PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID As System.Activities.InArgument(Of System.Guid?)
    Public Property PRIMARYBUSINESS_ADDRESS_COUNTRYID As System.Activities.InArgument(Of System.Guid?)
    Public Property PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK As System.Activities.InArgument(Of String)
    Public Property PRIMARYBUSINESS_ADDRESS_CITY As System.Activities.InArgument(Of String)
    Public Property PRIMARYBUSINESS_ADDRESS_STATEID As System.Activities.InArgument(Of System.Guid?)
    Public Property PRIMARYBUSINESS_ADDRESS_POSTCODE As System.Activities.InArgument(Of String)
    Public Property PRIMARYBUSINESS_ADDRESS_CART As System.Activities.InArgument(Of String)
    Public Property PRIMARYBUSINESS_ADDRESS_DPC As System.Activities.InArgument(Of String)
    Public Property PRIMARYBUSINESS_ADDRESS_LOT As System.Activities.InArgument(Of String)
    Public Property PRIMARYBUSINESS_ADDRESS_DONOTMAIL As System.Activities.InArgument(Of Boolean?)
    ''' <summary>
    ''' These business details repeat the top-level INDUSTRYCODEID, NUMEMPLOYEES, NUMSUBSIDIARIES,
    ''' WEBADDRESS and PARENTCORPID arguments, but they write to separate PRIMARYBUSINESS_ fields in
    ''' fd. Binding one set never changes the other.
    ''' </summary>
    Public Property PRIMARYBUSINESS_INDUSTRYCODEID As System.Activities.InArgument(Of System.Guid?)
    Public Property PRIMARYBUSINESS_NUMEMPLOYEES As System.Activities.InArgument(Of Integer?)
    Public Property PRIMARYBUSINESS_NUMSUBSIDIARIES As System.Activities.InArgument(Of Integer?)
    Public Property PRIMARYBUSINESS_WEBADDRESS As System.Activities.InArgument(Of String)
    Public Property PRIMARYBUSINESS_PARENTCORPID As System.Activities.InArgument(Of System.Guid?)
    ''' <summary>
    ''' CONSTIT_SECURITY_ATTRIBUTEID is copied like any other Guid?. This class applies no security
    ''' logic of its own to it.
    ''' </summary>
    Public Property CONSTIT_SECURITY_ATTRIBUTEID As System.Activities.InArgument(Of System.Guid?)
    ''' <summary>
    ''' The three GROUP arguments are independent. GROUPTYPEID is a Guid?, GROUPSTARTDATE a Date?
    ''' and GROUPDESCRIPTION free text.
    ''' </summary>
    Public Property GROUPTYPEID As System.Activities.InArgument(Of System.Guid?)
    Public Property GROUPSTARTDATE As System.Activities.InArgument(Of Date?)
    Public Property GROUPDESCRIPTION As System.Activities.InArgument(Of String)
    #End Region
    
    ''' <summary>
    ''' Copies an argument only when an expression is bound to it. An unbound argument leaves the
    ''' value already in fd untouched. For example, binding only KEYNAME and FIRSTNAME changes those
    ''' 2 fields and leaves the other 102 as they were. A bound expression that yields Nothing is
    ''' still assigned, so binding is how a String or nullable field gets cleared. Each line reads
    ''' and writes only its own field, so lines can be reordered or dropped without affecting the
    ''' others. The argument properties are read without a null check, so each one must hold an
    ''' InArgument object, even when it has no expression.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As ConstituentBatchRowEditForm4Data)
      ' The organization flag gets no special handling. The person fields (first, middle, maiden
      ' and nick name, birth date, gender) and the organization fields (industry, parent, employee
      ' and subsidiary counts) are all copied whenever bound, whatever this flag holds.
      If (Not Me.ISORGANIZATION.Expression Is Nothing) Then fd.ISORGANIZATION = Me.ISORGANIZATION.Get(context)
      ' Every line follows the same two steps. It tests Expression, then calls Get(context) to
      ' evaluate the bound expression in this run's CodeActivityContext and assigns the result.
      ' Get needs that context, so these values can be read only while the activity executes,
      ' which is why the context is passed into this method.
      If (Not Me.KEYNAME.Expression Is Nothing) Then fd.KEYNAME = Me.KEYNAME.Get(context)
      If (Not Me.FIRSTNAME.Expression Is Nothing) Then fd.FIRSTNAME = Me.FIRSTNAME.Get(context)
      If (Not Me.MIDDLENAME.Expression Is Nothing) Then fd.MIDDLENAME = Me.MIDDLENAME.Get(context)
      If (Not Me.MAIDENNAME.Expression Is Nothing) Then fd.MAIDENNAME = Me.MAIDENNAME.Get(context)
      If (Not Me.NICKNAME.Expression Is Nothing) Then fd.NICKNAME = Me.NICKNAME.Get(context)
      If (Not Me.TITLECODEID.Expression Is Nothing) Then fd.TITLECODEID = Me.TITLECODEID.Get(context)
      If (Not Me.SUFFIXCODEID.Expression Is Nothing) Then fd.SUFFIXCODEID = Me.SUFFIXCODEID.Get(context)
      If (Not Me.BIRTHDATE.Expression Is Nothing) Then fd.BIRTHDATE = Me.BIRTHDATE.Get(context)
      ' The enum value from the expression is stored as returned. The argument and fd.GENDERCODE
      ' share one nested enum type, so no conversion step sits between them.
      If (Not Me.GENDERCODE.Expression Is Nothing) Then fd.GENDERCODE = Me.GENDERCODE.Get(context)
      If (Not Me.WEBADDRESS.Expression Is Nothing) Then fd.WEBADDRESS = Me.WEBADDRESS.Get(context)
      If (Not Me.INDUSTRYCODEID.Expression Is Nothing) Then fd.INDUSTRYCODEID = Me.INDUSTRYCODEID.Get(context)
      If (Not Me.PARENTCORPID.Expression Is Nothing) Then fd.PARENTCORPID = Me.PARENTCORPID.Get(context)
      If (Not Me.NUMEMPLOYEES.Expression Is Nothing) Then fd.NUMEMPLOYEES = Me.NUMEMPLOYEES.Get(context)
      If (Not Me.NUMSUBSIDIARIES.Expression Is Nothing) Then fd.NUMSUBSIDIARIES = Me.NUMSUBSIDIARIES.Get(context)
      ' The address fields start here. Replacing a whole address rather than patching it means
      ' binding every ADDRESS_ argument that should change or be cleared. For example, binding
      ' only ADDRESS_CITY keeps the loaded country, state and postcode, so fd then holds a mix of
      ' old and new address parts.
      If (Not Me.ADDRESS_ADDRESSTYPECODEID.Expression Is Nothing) Then fd.ADDRESS_ADDRESSTYPECODEID = Me.ADDRESS_ADDRESSTYPECODEID.Get(context)
      If (Not Me.ADDRESS_COUNTRYID.Expression Is Nothing) Then fd.ADDRESS_COUNTRYID = Me.ADDRESS_COUNTRYID.Get(context)
      If (Not Me.ADDRESS_ADDRESSBLOCK.Expression Is Nothing) Then fd.ADDRESS_ADDRESSBLOCK = Me.ADDRESS_ADDRESSBLOCK.Get(context)
      If (Not Me.ADDRESS_CITY.Expression Is Nothing) Then fd.ADDRESS_CITY = Me.ADDRESS_CITY.Get(context)
      If (Not Me.ADDRESS_STATEID.Expression Is Nothing) Then fd.ADDRESS_STATEID = Me.ADDRESS_STATEID.Get(context)
      If (Not Me.ADDRESS_POSTCODE.Expression Is Nothing) Then fd.ADDRESS_POSTCODE = Me.ADDRESS_POSTCODE.Get(context)
      If (Not Me.ADDRESS_DONOTMAIL.Expression Is Nothing) Then fd.ADDRESS_DONOTMAIL = Me.ADDRESS_DONOTMAIL.Get(context)
      If (Not Me.ADDRESS_COUNTYCODEID.Expression Is Nothing) Then fd.ADDRESS_COUNTYCODEID = Me.ADDRESS_COUNTYCODEID.Get(context)
      ' The omit flag is copied like any other field. Setting it here does not clear or skip the
      ' validation date, message and certification lines that follow.
      If (Not Me.ADDRESS_OMITFROMVALIDATION.Expression Is Nothing) Then fd.ADDRESS_OMITFROMVALIDATION = Me.ADDRESS_OMITFROMVALIDATION.Get(context)
      If (Not Me.ADDRESS_CONGRESSIONALDISTRICTCODEID.Expression Is Nothing) Then fd.ADDRESS_CONGRESSIONALDISTRICTCODEID = Me.ADDRESS_CONGRESSIONALDISTRICTCODEID.Get(context)
      If (Not Me.ADDRESS_STATEHOUSEDISTRICTCODEID.Expression Is Nothing) Then fd.ADDRESS_STATEHOUSEDISTRICTCODEID = Me.ADDRESS_STATEHOUSEDISTRICTCODEID.Get(context)
      If (Not Me.ADDRESS_STATESENATEDISTRICTCODEID.Expression Is Nothing) Then fd.ADDRESS_STATESENATEDISTRICTCODEID = Me.ADDRESS_STATESENATEDISTRICTCODEID.Get(context)
      If (Not Me.ADDRESS_LOCALPRECINCTCODEID.Expression Is Nothing) Then fd.ADDRESS_LOCALPRECINCTCODEID = Me.ADDRESS_LOCALPRECINCTCODEID.Get(context)
      If (Not Me.ADDRESS_INFOSOURCECODEID.Expression Is Nothing) Then fd.ADDRESS_INFOSOURCECODEID = Me.ADDRESS_INFOSOURCECODEID.Get(context)
      If (Not Me.ADDRESS_REGIONCODEID.Expression Is Nothing) Then fd.ADDRESS_REGIONCODEID = Me.ADDRESS_REGIONCODEID.Get(context)
      If (Not Me.ADDRESS_LASTVALIDATIONATTEMPTDATE.Expression Is Nothing) Then fd.ADDRESS_LASTVALIDATIONATTEMPTDATE = Me.ADDRESS_LASTVALIDATIONATTEMPTDATE.Get(context)
      If (Not Me.ADDRESS_VALIDATIONMESSAGE.Expression Is Nothing) Then fd.ADDRESS_VALIDATIONMESSAGE = Me.ADDRESS_VALIDATIONMESSAGE.Get(context)
      If (Not Me.ADDRESS_CERTIFICATIONDATA.Expression Is Nothing) Then fd.ADDRESS_CERTIFICATIONDATA = Me.ADDRESS_CERTIFICATIONDATA.Get(context)
      ' The email type and the email address are separate lines. Binding only the address keeps
      ' the loaded type ID, and binding only the type keeps the loaded address.
      If (Not Me.EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression Is Nothing) Then fd.EMAILADDRESS_EMAILADDRESSTYPECODEID = Me.EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
      If (Not Me.EMAILADDRESS_EMAILADDRESS.Expression Is Nothing) Then fd.EMAILADDRESS_EMAILADDRESS = Me.EMAILADDRESS_EMAILADDRESS.Get(context)
      If (Not Me.CUSTOMIDENTIFIER.Expression Is Nothing) Then fd.CUSTOMIDENTIFIER = Me.CUSTOMIDENTIFIER.Get(context)
      ' SEQUENCE sits among the address lines but is copied the same way as the rest, and its
      ' position here has no effect.
      If (Not Me.SEQUENCE.Expression Is Nothing) Then fd.SEQUENCE = Me.SEQUENCE.Get(context)
      If (Not Me.ADDRESS_CART.Expression Is Nothing) Then fd.ADDRESS_CART = Me.ADDRESS_CART.Get(context)
      If (Not Me.ADDRESS_DPC.Expression Is Nothing) Then fd.ADDRESS_DPC = Me.ADDRESS_DPC.Get(context)
      If (Not Me.ADDRESS_LOT.Expression Is Nothing) Then fd.ADDRESS_LOT = Me.ADDRESS_LOT.Get(context)
      If (Not Me.ADDRESS_STARTDATE.Expression Is Nothing) Then fd.ADDRESS_STARTDATE = Me.ADDRESS_STARTDATE.Get(context)
      If (Not Me.ADDRESS_ENDDATE.Expression Is Nothing) Then fd.ADDRESS_ENDDATE = Me.ADDRESS_ENDDATE.Get(context)
      If (Not Me.PRIMARYADDRESSEE_NAMEFORMATTYPECODEID.Expression Is Nothing) Then fd.PRIMARYADDRESSEE_NAMEFORMATTYPECODEID = Me.PRIMARYADDRESSEE_NAMEFORMATTYPECODEID.Get(context)
      If (Not Me.PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID.Expression Is Nothing) Then fd.PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID = Me.PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID.Get(context)
      If (Not Me.PRIMARYSALUTATION_NAMEFORMATTYPECODEID.Expression Is Nothing) Then fd.PRIMARYSALUTATION_NAMEFORMATTYPECODEID = Me.PRIMARYSALUTATION_NAMEFORMATTYPECODEID.Get(context)
      If (Not Me.PRIMARYSALUTATION_NAMEFORMATFUNCTIONID.Expression Is Nothing) Then fd.PRIMARYSALUTATION_NAMEFORMATFUNCTIONID = Me.PRIMARYSALUTATION_NAMEFORMATFUNCTIONID.Get(context)
      ' ISDECEASED and DECEASEDDATE are copied separately. A date can be stored while the flag is
      ' False or Nothing, and a True flag can be stored with no date.
      If (Not Me.ISDECEASED.Expression Is Nothing) Then fd.ISDECEASED = Me.ISDECEASED.Get(context)
      If (Not Me.DECEASEDDATE.Expression Is Nothing) Then fd.DECEASEDDATE = Me.DECEASEDDATE.Get(context)
      ' The education fields begin here. Binding only EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID,
      ' for instance, updates that one ID and keeps every other education value from the loaded
      ' row, the GPA included.
      If (Not Me.EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID.Expression Is Nothing) Then fd.EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID = Me.EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID.Get(context)
      If (Not Me.EDUCATIONALHISTORY_ISPRIMARYRECORD.Expression Is Nothing) Then fd.EDUCATIONALHISTORY_ISPRIMARYRECORD = Me.EDUCATIONALHISTORY_ISPRIMARYRECORD.Get(context)
      If (Not Me.EDUCATIONALHISTORY_EDUCATIONALHISTORYTYPECODEID.Expression Is Nothing) Then fd.EDUCATIONALHISTORY_EDUCATIONALHISTORYTYPECODEID = Me.EDUCATIONALHISTORY_EDUCATIONALHISTORYTYPECODEID.Get(context)
      If (Not Me.EDUCATIONALHISTORY_EDUCATIONALHISTORYSTATUSCODEID.Expression Is Nothing) Then fd.EDUCATIONALHISTORY_EDUCATIONALHISTORYSTATUSCODEID = Me.EDUCATIONALHISTORY_EDUCATIONALHISTORYSTATUSCODEID.Get(context)
      If (Not Me.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE.Expression Is Nothing) Then fd.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE = Me.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE.Get(context)
      If (Not Me.EDUCATIONALHISTORY_CLASSOF.Expression Is Nothing) Then fd.EDUCATIONALHISTORY_CLASSOF = Me.EDUCATIONALHISTORY_CLASSOF.Get(context)
      If (Not Me.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID.Expression Is Nothing) Then fd.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID = Me.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID.Get(context)
      ' GPA is a plain Decimal, not Decimal? like the other numbers. A bound expression cannot
      ' leave it empty, because a Nothing result arrives as 0.
      If (Not Me.EDUCATIONALHISTORY_GPA.Expression Is Nothing) Then fd.EDUCATIONALHISTORY_GPA = Me.EDUCATIONALHISTORY_GPA.Get(context)
      ' FuzzyDate results are assigned as returned. They are not compared with
      ' EDUCATIONALHISTORY_ENDDATE on the next line, so an end before the start is not caught
      ' here.
      If (Not Me.EDUCATIONALHISTORY_STARTDATE.Expression Is Nothing) Then fd.EDUCATIONALHISTORY_STARTDATE = Me.EDUCATIONALHISTORY_STARTDATE.Get(context)
      If (Not Me.EDUCATIONALHISTORY_ENDDATE.Expression Is Nothing) Then fd.EDUCATIONALHISTORY_ENDDATE = Me.EDUCATIONALHISTORY_ENDDATE.Get(context)
      If (Not Me.EDUCATIONALHISTORY_KNOWNNAME.Expression Is Nothing) Then fd.EDUCATIONALHISTORY_KNOWNNAME = Me.EDUCATIONALHISTORY_KNOWNNAME.Get(context)
      If (Not Me.EDUCATIONALHISTORY_FRATERNITY.Expression Is Nothing) Then fd.EDUCATIONALHISTORY_FRATERNITY = Me.EDUCATIONALHISTORY_FRATERNITY.Get(context)
      ' SPOUSEID and the SPOUSE_ name and contact fields are copied independently. Nothing here
      ' checks one set against the other, so both can be set on the same row.
      If (Not Me.SPOUSEID.Expression Is Nothing) Then fd.SPOUSEID = Me.SPOUSEID.Get(context)
      ' The relationship and reciprocal type IDs are copied one by one. Nothing pairs them, so one
      ' can change while the other keeps its loaded value.
      If (Not Me.SPOUSE_RELATIONSHIPTYPECODEID.Expression Is Nothing) Then fd.SPOUSE_RELATIONSHIPTYPECODEID = Me.SPOUSE_RELATIONSHIPTYPECODEID.Get(context)
      If (Not Me.SPOUSE_RECIPROCALTYPECODEID.Expression Is Nothing) Then fd.SPOUSE_RECIPROCALTYPECODEID = Me.SPOUSE_RECIPROCALTYPECODEID.Get(context)
      If (Not Me.SPOUSE_KEYNAME.Expression Is Nothing) Then fd.SPOUSE_KEYNAME = Me.SPOUSE_KEYNAME.Get(context)
      If (Not Me.SPOUSE_FIRSTNAME.Expression Is Nothing) Then fd.SPOUSE_FIRSTNAME = Me.SPOUSE_FIRSTNAME.Get(context)
      If (Not Me.SPOUSE_MIDDLENAME.Expression Is Nothing) Then fd.SPOUSE_MIDDLENAME = Me.SPOUSE_MIDDLENAME.Get(context)
      If (Not Me.SPOUSE_MAIDENNAME.Expression Is Nothing) Then fd.SPOUSE_MAIDENNAME = Me.SPOUSE_MAIDENNAME.Get(context)
      If (Not Me.SPOUSE_NICKNAME.Expression Is Nothing) Then fd.SPOUSE_NICKNAME = Me.SPOUSE_NICKNAME.Get(context)
      If (Not Me.SPOUSE_TITLECODEID.Expression Is Nothing) Then fd.SPOUSE_TITLECODEID = Me.SPOUSE_TITLECODEID.Get(context)
      If (Not Me.SPOUSE_SUFFIXCODEID.Expression Is Nothing) Then fd.SPOUSE_SUFFIXCODEID = Me.SPOUSE_SUFFIXCODEID.Get(context)
      ' The value is assigned without conversion, because the argument and fd.SPOUSE_GENDERCODE
      ' share the SPOUSE_GENDERCODEVALUES enum type.
      If (Not Me.SPOUSE_GENDERCODE.Expression Is Nothing) Then fd.SPOUSE_GENDERCODE = Me.SPOUSE_GENDERCODE.Get(context)
      If (Not Me.SPOUSE_BIRTHDATE.Expression Is Nothing) Then fd.SPOUSE_BIRTHDATE = Me.SPOUSE_BIRTHDATE.Get(context)
      If (Not Me.SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression Is Nothing) Then fd.SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID = Me.SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
      If (Not Me.SPOUSE_EMAILADDRESS_EMAILADDRESS.Expression Is Nothing) Then fd.SPOUSE_EMAILADDRESS_EMAILADDRESS = Me.SPOUSE_EMAILADDRESS_EMAILADDRESS.Get(context)
      ' The copy flags are Boolean?, so fd can hold Nothing, False or True for each, and a bound
      ' expression can set any of the three.
      If (Not Me.SPOUSE_COPY_ADDRESS.Expression Is Nothing) Then fd.SPOUSE_COPY_ADDRESS = Me.SPOUSE_COPY_ADDRESS.Get(context)
      If (Not Me.SPOUSE_COPY_PHONENUMBER.Expression Is Nothing) Then fd.SPOUSE_COPY_PHONENUMBER = Me.SPOUSE_COPY_PHONENUMBER.Get(context)
      If (Not Me.SPOUSE_COPY_EMAILADDRESS.Expression Is Nothing) Then fd.SPOUSE_COPY_EMAILADDRESS = Me.SPOUSE_COPY_EMAILADDRESS.Get(context)
      ' As with the spouse, PRIMARYBUSINESSID and the PRIMARYBUSINESS_ detail fields are copied
      ' independently, with no check between them.
      If (Not Me.PRIMARYBUSINESSID.Expression Is Nothing) Then fd.PRIMARYBUSINESSID = Me.PRIMARYBUSINESSID.Get(context)
      ' As with the spouse, the business relationship and reciprocal type IDs are set
      ' independently. A bound value for one does not affect the other.
      If (Not Me.PRIMARYBUSINESS_RELATIONSHIPTYPECODEID.Expression Is Nothing) Then fd.PRIMARYBUSINESS_RELATIONSHIPTYPECODEID = Me.PRIMARYBUSINESS_RELATIONSHIPTYPECODEID.Get(context)
      If (Not Me.PRIMARYBUSINESS_RECIPROCALTYPECODEID.Expression Is Nothing) Then fd.PRIMARYBUSINESS_RECIPROCALTYPECODEID = Me.PRIMARYBUSINESS_RECIPROCALTYPECODEID.Get(context)
      If (Not Me.PRIMARYBUSINESS_KEYNAME.Expression Is Nothing) Then fd.PRIMARYBUSINESS_KEYNAME = Me.PRIMARYBUSINESS_KEYNAME.Get(context)
      ' The business phone type and number are independent. Binding the number alone keeps the
      ' loaded phone type ID.
      If (Not Me.PRIMARYBUSINESS_PHONE_PHONETYPECODEID.Expression Is Nothing) Then fd.PRIMARYBUSINESS_PHONE_PHONETYPECODEID = Me.PRIMARYBUSINESS_PHONE_PHONETYPECODEID.Get(context)
      If (Not Me.PRIMARYBUSINESS_PHONE_NUMBER.Expression Is Nothing) Then fd.PRIMARYBUSINESS_PHONE_NUMBER = Me.PRIMARYBUSINESS_PHONE_NUMBER.Get(context)
      If (Not Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression Is Nothing) Then fd.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID = Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
      If (Not Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS.Expression Is Nothing) Then fd.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS = Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS.Get(context)
      ' These business address lines write only PRIMARYBUSINESS_ADDRESS_ fields. A value bound to
      ' a main ADDRESS_ argument never reaches them, and one bound here never reaches the main
      ' address.
      If (Not Me.PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID.Expression Is Nothing) Then fd.PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID = Me.PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID.Get(context)
      If (Not Me.PRIMARYBUSINESS_ADDRESS_COUNTRYID.Expression Is Nothing) Then fd.PRIMARYBUSINESS_ADDRESS_COUNTRYID = Me.PRIMARYBUSINESS_ADDRESS_COUNTRYID.Get(context)
      If (Not Me.PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK.Expression Is Nothing) Then fd.PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK = Me.PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK.Get(context)
      If (Not Me.PRIMARYBUSINESS_ADDRESS_CITY.Expression Is Nothing) Then fd.PRIMARYBUSINESS_ADDRESS_CITY = Me.PRIMARYBUSINESS_ADDRESS_CITY.Get(context)
      If (Not Me.PRIMARYBUSINESS_ADDRESS_STATEID.Expression Is Nothing) Then fd.PRIMARYBUSINESS_ADDRESS_STATEID = Me.PRIMARYBUSINESS_ADDRESS_STATEID.Get(context)
      If (Not Me.PRIMARYBUSINESS_ADDRESS_POSTCODE.Expression Is Nothing) Then fd.PRIMARYBUSINESS_ADDRESS_POSTCODE = Me.PRIMARYBUSINESS_ADDRESS_POSTCODE.Get(context)
      If (Not Me.PRIMARYBUSINESS_ADDRESS_CART.Expression Is Nothing) Then fd.PRIMARYBUSINESS_ADDRESS_CART = Me.PRIMARYBUSINESS_ADDRESS_CART.Get(context)
      If (Not Me.PRIMARYBUSINESS_ADDRESS_DPC.Expression Is Nothing) Then fd.PRIMARYBUSINESS_ADDRESS_DPC = Me.PRIMARYBUSINESS_ADDRESS_DPC.Get(context)
      If (Not Me.PRIMARYBUSINESS_ADDRESS_LOT.Expression Is Nothing) Then fd.PRIMARYBUSINESS_ADDRESS_LOT = Me.PRIMARYBUSINESS_ADDRESS_LOT.Get(context)
      If (Not Me.PRIMARYBUSINESS_ADDRESS_DONOTMAIL.Expression Is Nothing) Then fd.PRIMARYBUSINESS_ADDRESS_DONOTMAIL = Me.PRIMARYBUSINESS_ADDRESS_DONOTMAIL.Get(context)
      If (Not Me.PRIMARYBUSINESS_INDUSTRYCODEID.Expression Is Nothing) Then fd.PRIMARYBUSINESS_INDUSTRYCODEID = Me.PRIMARYBUSINESS_INDUSTRYCODEID.Get(context)
      If (Not Me.PRIMARYBUSINESS_NUMEMPLOYEES.Expression Is Nothing) Then fd.PRIMARYBUSINESS_NUMEMPLOYEES = Me.PRIMARYBUSINESS_NUMEMPLOYEES.Get(context)
      If (Not Me.PRIMARYBUSINESS_NUMSUBSIDIARIES.Expression Is Nothing) Then fd.PRIMARYBUSINESS_NUMSUBSIDIARIES = Me.PRIMARYBUSINESS_NUMSUBSIDIARIES.Get(context)
      If (Not Me.PRIMARYBUSINESS_WEBADDRESS.Expression Is Nothing) Then fd.PRIMARYBUSINESS_WEBADDRESS = Me.PRIMARYBUSINESS_WEBADDRESS.Get(context)
      If (Not Me.PRIMARYBUSINESS_PARENTCORPID.Expression Is Nothing) Then fd.PRIMARYBUSINESS_PARENTCORPID = Me.PRIMARYBUSINESS_PARENTCORPID.Get(context)
      ' The security attribute ID is stored as given. This method neither reads it back nor acts
      ' on it.
      If (Not Me.CONSTIT_SECURITY_ATTRIBUTEID.Expression Is Nothing) Then fd.CONSTIT_SECURITY_ATTRIBUTEID = Me.CONSTIT_SECURITY_ATTRIBUTEID.Get(context)
      ' GROUPTYPEID, GROUPSTARTDATE and GROUPDESCRIPTION are copied separately. A start date can
      ' be stored with no group type, or a type with no start date.
      If (Not Me.GROUPTYPEID.Expression Is Nothing) Then fd.GROUPTYPEID = Me.GROUPTYPEID.Get(context)
      If (Not Me.GROUPSTARTDATE.Expression Is Nothing) Then fd.GROUPSTARTDATE = Me.GROUPSTARTDATE.Get(context)
      If (Not Me.GROUPDESCRIPTION.Expression Is Nothing) Then fd.GROUPDESCRIPTION = Me.GROUPDESCRIPTION.Get(context)
    End Sub
    
    ''' <summary>
    ''' Returns the row's saved form data for recordId, as loaded through the web API client. No
    ''' argument values are applied in this step.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As ConstituentBatchRowEditForm4Data
      ' The full namespace is required here. This activity class has the same simple name as the
      ' web API client form, so an unqualified ConstituentBatchRowEditForm4 would resolve to this
      ' class. The record ID is passed on as the string received, without parsing.
      Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentBatchRow.ConstituentBatchRowEditForm4.LoadData(provider, recordId)
    End Function

    ''' <summary>
    ''' These three properties return literal text on every call. Renaming the class or form does
    ''' not change them.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        ' This spaced wording differs from the class name and from the toolbox label in the
        ' ActivityToolboxInfo attribute, which uses the unspaced ConstituentBatchRowEditForm4.
        Return "Constituent Batch Row Edit Form 4"
      End Get
    End Property

    ''' <summary>
    ''' CatalogSpecDescription, like the other two, is read-only with no backing field or setter. No
    ''' instance can hold a different value.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        ' The description text is fixed and is not varied by record ID, loaded data or bound
        ' arguments.
        Return "Edit Dataform for Constituent batch records."
      End Get
    End Property

    ''' <summary>
    ''' CatalogSpecRecordType returns the record type as its own literal, separate from the name and
    ''' description strings.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        ' This string is independent of the recordId passed to ExecuteDataFormLoad. Nothing in
        ' this class compares the two.
        Return "Constituent Batch Row"
      End Get
    End Property
  End Class
End Namespace

' Builds the form data for adding one constituent batch row from workflow arguments, and exposes
' the fixed catalog descriptors for that form. A workflow binds expressions to the InArgument
' properties. AssignValuesToFormData then evaluates each bound expression against the running
' CodeActivityContext and writes the result into the same-named member of a
' ConstituentBatchRowAddForm3Data instance. Arguments with no expression leave their field as it
' was. ExecuteDataFormLoad passes the web service provider and the context record id to the
' client-side LoadData, unchanged, and returns the data object that call produces. The four
' CatalogSpec properties return constant strings.
Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentBatchRow
Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.ConstituentBatchRow
''' <summary>
''' The class is sealed and closes the generic AddForm base over ConstituentBatchRowAddForm3Data, so
''' the form-data parameter the base hands to the overrides below is that concrete type. The
''' GeneratedCode attribute marks the class as tool output. The Designer attribute ties it to the
''' AddFormDesigner type. The toolbox attribute receives an attribute type, an embedded image
''' resource name and the class name as plain arguments.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentBatchRowAddForm3"), _
System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormDesigner))> _
Public NotInheritable Class ConstituentBatchRowAddForm3
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.AddForm(Of ConstituentBatchRowAddForm3Data)


    ''' <summary>
    ''' Every property from here down wraps one input in a System.Activities InArgument, so its
    ''' value is not stored here but computed from the bound expression when Get is called with a
    ''' context. A property whose InArgument has no Expression is skipped when the form data is
    ''' assigned. ISORGANIZATION uses an enumeration nested in the data class, so a bound expression
    ''' must yield that enum type, not a bare Boolean or Integer.
    ''' </summary>
    Public Property ISORGANIZATION As InArgument(Of ConstituentBatchRowAddForm3Data.ISORGANIZATIONVALUES)
    ''' <summary>
    ''' The name arguments are plain strings. A bound expression that evaluates to Nothing still
    ''' gets assigned, so Nothing overwrites the field, whereas leaving the argument unbound keeps
    ''' the field's existing value.
    ''' </summary>
    Public Property KEYNAME As InArgument(Of String)
    Public Property FIRSTNAME As InArgument(Of String)
    Public Property MIDDLENAME As InArgument(Of String)
    Public Property MAIDENNAME As InArgument(Of String)
    Public Property NICKNAME As InArgument(Of String)
    ''' <summary>
    ''' The CODEID and ID arguments are nullable Guids. A bound expression can therefore clear a
    ''' field by yielding Nothing, which is a different outcome from not binding the argument at
    ''' all.
    ''' </summary>
    Public Property TITLECODEID As InArgument(Of Guid?)
    Public Property SUFFIXCODEID As InArgument(Of Guid?)
    ''' <summary>
    ''' FuzzyDate comes from the imported WebAPI namespace. It is passed through as an opaque value,
    ''' and this class does no parsing or range checking on it.
    ''' </summary>
    Public Property BIRTHDATE As InArgument(Of FuzzyDate)
    ''' <summary>
    ''' GENDERCODE, like ISORGANIZATION, takes a value of an enumeration declared inside the data
    ''' class. The enum value itself is copied, with no mapping step in between.
    ''' </summary>
    Public Property GENDERCODE As InArgument(Of ConstituentBatchRowAddForm3Data.GENDERCODEVALUES)
    Public Property WEBADDRESS As InArgument(Of String)
    Public Property INDUSTRYCODEID As InArgument(Of Guid?)
    Public Property PARENTCORPID As InArgument(Of Guid?)
    ''' <summary>
    ''' The count arguments are nullable Integers, so Nothing can be assigned when a bound
    ''' expression yields Nothing. No range checks happen here, and a negative count reaches the
    ''' form data as given.
    ''' </summary>
    Public Property NUMEMPLOYEES As InArgument(Of Integer?)
    Public Property NUMSUBSIDIARIES As InArgument(Of Integer?)
    ''' <summary>
    ''' The ADDRESS_ prefix groups the arguments for the row's own address. Each is still
    ''' independent: binding one does not require or fill in any of the others in this class.
    ''' </summary>
    Public Property ADDRESS_ADDRESSTYPECODEID As InArgument(Of Guid?)
    Public Property ADDRESS_COUNTRYID As InArgument(Of Guid?)
    Public Property ADDRESS_ADDRESSBLOCK As InArgument(Of String)
    Public Property ADDRESS_CITY As InArgument(Of String)
    Public Property ADDRESS_STATEID As InArgument(Of Guid?)
    Public Property ADDRESS_POSTCODE As InArgument(Of String)
    ''' <summary>
    ''' Nullable Boolean gives three states, True, False and Nothing. Assigning Nothing through a
    ''' bound expression is distinct from leaving the flag unbound.
    ''' </summary>
    Public Property ADDRESS_DONOTMAIL As InArgument(Of Boolean?)
    Public Property ADDRESS_COUNTYCODEID As InArgument(Of Guid?)
    Public Property ADDRESS_OMITFROMVALIDATION As InArgument(Of Boolean?)
    Public Property ADDRESS_CONGRESSIONALDISTRICTCODEID As InArgument(Of Guid?)
    Public Property ADDRESS_STATEHOUSEDISTRICTCODEID As InArgument(Of Guid?)
    Public Property ADDRESS_STATESENATEDISTRICTCODEID As InArgument(Of Guid?)
    Public Property ADDRESS_LOCALPRECINCTCODEID As InArgument(Of Guid?)
    Public Property ADDRESS_INFOSOURCECODEID As InArgument(Of Guid?)
    Public Property ADDRESS_REGIONCODEID As InArgument(Of Guid?)
    ''' <summary>
    ''' The validation message and last validation attempt date are ordinary inputs here. Nothing in
    ''' this class computes or refreshes them.
    ''' </summary>
    Public Property ADDRESS_VALIDATIONMESSAGE As InArgument(Of String)
    Public Property ADDRESS_LASTVALIDATIONATTEMPTDATE As InArgument(Of DateTime?)
    Public Property ADDRESS_CERTIFICATIONDATA As InArgument(Of Integer?)
    ''' <summary>
    ''' The EMAILADDRESS_ prefix covers the row's own email, separate from the SPOUSE_ and
    ''' PRIMARYBUSINESS_ email arguments further down, which feed different fields.
    ''' </summary>
    Public Property EMAILADDRESS_EMAILADDRESSTYPECODEID As InArgument(Of Guid?)
    Public Property EMAILADDRESS_EMAILADDRESS As InArgument(Of String)
    ''' <summary>
    ''' CUSTOMIDENTIFIER is free text, and SEQUENCE is a nullable Integer. Neither is checked for
    ''' uniqueness or order here.
    ''' </summary>
    Public Property CUSTOMIDENTIFIER As InArgument(Of String)
    Public Property SEQUENCE As InArgument(Of Integer?)
    Public Property ADDRESS_CART As InArgument(Of String)
    Public Property ADDRESS_DPC As InArgument(Of String)
    Public Property ADDRESS_LOT As InArgument(Of String)
    ''' <summary>
    ''' MonthDay is another imported type. Start and end are copied independently, and their
    ''' relative order is not checked.
    ''' </summary>
    Public Property ADDRESS_STARTDATE As InArgument(Of MonthDay)
    Public Property ADDRESS_ENDDATE As InArgument(Of MonthDay)
    ''' <summary>
    ''' The addressee and salutation arguments each come as a type code id plus a function id, four
    ''' nullable Guids in all, each assigned on its own.
    ''' </summary>
    Public Property PRIMARYADDRESSEE_NAMEFORMATTYPECODEID As InArgument(Of Guid?)
    Public Property PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID As InArgument(Of Guid?)
    Public Property PRIMARYSALUTATION_NAMEFORMATTYPECODEID As InArgument(Of Guid?)
    Public Property PRIMARYSALUTATION_NAMEFORMATFUNCTIONID As InArgument(Of Guid?)
    ''' <summary>
    ''' ISDECEASED and DECEASEDDATE are copied independently, so a deceased date can be set while
    ''' the flag is unbound or False.
    ''' </summary>
    Public Property ISDECEASED As InArgument(Of Boolean?)
    Public Property DECEASEDDATE As InArgument(Of FuzzyDate)
    ''' <summary>
    ''' The EDUCATIONALHISTORY_ arguments start here and continue further down. The constituency
    ''' status uses another enum nested in the data class.
    ''' </summary>
    Public Property EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID As InArgument(Of Guid?)
    Public Property EDUCATIONALHISTORY_ISPRIMARYRECORD As InArgument(Of Boolean?)
    Public Property EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE As InArgument(Of ConstituentBatchRowAddForm3Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES)
    Public Property EDUCATIONALHISTORY_CLASSOF As InArgument(Of Integer?)
    Public Property EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID As InArgument(Of Guid?)
    Public Property EDUCATIONALHISTORY_STARTDATE As InArgument(Of FuzzyDate)
    ''' <summary>
    ''' The SPOUSE_ arguments describe a related person: an id, relationship and reciprocal type
    ''' codes, and name, gender, birth date and email fields mirroring the row's own.
    ''' </summary>
    Public Property SPOUSEID As InArgument(Of Guid?)
    Public Property SPOUSE_RELATIONSHIPTYPECODEID As InArgument(Of Guid?)
    Public Property SPOUSE_RECIPROCALTYPECODEID As InArgument(Of Guid?)
    Public Property SPOUSE_KEYNAME As InArgument(Of String)
    Public Property SPOUSE_FIRSTNAME As InArgument(Of String)
    Public Property SPOUSE_MIDDLENAME As InArgument(Of String)
    Public Property SPOUSE_MAIDENNAME As InArgument(Of String)
    Public Property SPOUSE_NICKNAME As InArgument(Of String)
    Public Property SPOUSE_TITLECODEID As InArgument(Of Guid?)
    Public Property SPOUSE_SUFFIXCODEID As InArgument(Of Guid?)
    Public Property SPOUSE_GENDERCODE As InArgument(Of ConstituentBatchRowAddForm3Data.SPOUSE_GENDERCODEVALUES)
    Public Property SPOUSE_BIRTHDATE As InArgument(Of FuzzyDate)
    Public Property SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID As InArgument(Of Guid?)
    Public Property SPOUSE_EMAILADDRESS_EMAILADDRESS As InArgument(Of String)
    ''' <summary>
    ''' The three copy flags are nullable Booleans passed straight into the form data. This class
    ''' does not copy any address, phone or email itself.
    ''' </summary>
    Public Property SPOUSE_COPY_ADDRESS As InArgument(Of Boolean?)
    Public Property SPOUSE_COPY_PHONENUMBER As InArgument(Of Boolean?)
    Public Property SPOUSE_COPY_EMAILADDRESS As InArgument(Of Boolean?)
    ''' <summary>
    ''' The PRIMARYBUSINESS_ arguments describe the business side: id, relationship codes, name,
    ''' phone, email, a full address block and organisation figures.
    ''' </summary>
    Public Property PRIMARYBUSINESSID As InArgument(Of Guid?)
    Public Property PRIMARYBUSINESS_RELATIONSHIPTYPECODEID As InArgument(Of Guid?)
    Public Property PRIMARYBUSINESS_RECIPROCALTYPECODEID As InArgument(Of Guid?)
    Public Property PRIMARYBUSINESS_KEYNAME As InArgument(Of String)
    Public Property PRIMARYBUSINESS_PHONE_PHONETYPECODEID As InArgument(Of Guid?)
    Public Property PRIMARYBUSINESS_PHONE_NUMBER As InArgument(Of String)
    Public Property PRIMARYBUSINESS_PHONE_COUNTRYID As InArgument(Of Guid?)
    Public Property PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID As InArgument(Of Guid?)
    Public Property PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS As InArgument(Of String)
    Public Property PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID As InArgument(Of Guid?)
    Public Property PRIMARYBUSINESS_ADDRESS_COUNTRYID As InArgument(Of Guid?)
    Public Property PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK As InArgument(Of String)
    Public Property PRIMARYBUSINESS_ADDRESS_CITY As InArgument(Of String)
    Public Property PRIMARYBUSINESS_ADDRESS_STATEID As InArgument(Of Guid?)
    Public Property PRIMARYBUSINESS_ADDRESS_POSTCODE As InArgument(Of String)
    Public Property PRIMARYBUSINESS_ADDRESS_CART As InArgument(Of String)
    Public Property PRIMARYBUSINESS_ADDRESS_DPC As InArgument(Of String)
    Public Property PRIMARYBUSINESS_ADDRESS_LOT As InArgument(Of String)
    Public Property PRIMARYBUSINESS_ADDRESS_DONOTMAIL As InArgument(Of Boolean?)
    Public Property PRIMARYBUSINESS_INDUSTRYCODEID As InArgument(Of Guid?)
    Public Property PRIMARYBUSINESS_NUMEMPLOYEES As InArgument(Of Integer?)
    Public Property PRIMARYBUSINESS_NUMSUBSIDIARIES As InArgument(Of Integer?)
    Public Property PRIMARYBUSINESS_WEBADDRESS As InArgument(Of String)
    Public Property PRIMARYBUSINESS_PARENTCORPID As InArgument(Of Guid?)
    ''' <summary>
    ''' The security attribute id is a nullable Guid copied like any other. This class applies no
    ''' access rule based on it.
    ''' </summary>
    Public Property CONSTIT_SECURITY_ATTRIBUTEID As InArgument(Of Guid?)
    ''' <summary>
    ''' The group type, start date and description form another independent trio of optional inputs.
    ''' </summary>
    Public Property GROUPTYPEID As InArgument(Of Guid?)
    Public Property GROUPSTARTDATE As InArgument(Of DateTime?)
    Public Property GROUPDESCRIPTION As InArgument(Of String)
    ''' <summary>
    ''' More education history inputs appear here, after the group fields. Their place in the list
    ''' does not matter, since each is copied under its own name.
    ''' </summary>
    Public Property EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID As InArgument(Of Guid?)
    Public Property EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID As InArgument(Of Guid?)
    Public Property EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID As InArgument(Of Guid?)
    Public Property EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID As InArgument(Of Guid?)
    Public Property EDUCATIONALHISTORY_PREFERREDCLASSYEAR As InArgument(Of Integer?)
    Public Property EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID As InArgument(Of Guid?)
    Public Property EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE As InArgument(Of FuzzyDate)
    Public Property EDUCATIONALHISTORY_COMMENT As InArgument(Of String)
    Public Property EDUCATIONALHISTORY_DATEGRADUATED As InArgument(Of FuzzyDate)
    Public Property EDUCATIONALHISTORY_DATELEFT As InArgument(Of FuzzyDate)
    Public Property EDUCATIONALHISTORY_LEVELCODEID As InArgument(Of Guid?)
    Public Property EDUCATIONALHISTORY_REASONCODEID As InArgument(Of Guid?)
    ''' <summary>
    ''' Do-not-mail reason codes exist for both the row's address and the business address, each
    ''' paired by name with its own DONOTMAIL flag above.
    ''' </summary>
    Public Property ADDRESS_DONOTMAILREASONCODEID As InArgument(Of Guid?)
    Public Property PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID As InArgument(Of Guid?)
    ''' <summary>
    ''' There are two separate primary-organisation flags, one under PRIMARYBUSINESS_ and one
    ''' without a prefix. Each maps only to its own field.
    ''' </summary>
    Public Property PRIMARYBUSINESS_ISPRIMARYORGANIZATION As InArgument(Of Boolean?)
    Public Property ISPRIMARYORGANIZATION As InArgument(Of Boolean?)
    Public Property CONSTITUENT_SITEID As InArgument(Of Guid?)
    Public Property ADDRESS_HISTORICALSTARTDATE As InArgument(Of DateTime?)
    Public Property PRIMARYMEMBER_COPYCONTACTINFO As InArgument(Of Boolean?)
    Public Property PRIMARYBUSINESS_JOBTITLE As InArgument(Of String)
    Public Property PRIMARYBUSINESS_JOBCATEGORYCODEID As InArgument(Of Guid?)
    Public Property PRIMARYBUSINESS_CAREERLEVELCODEID As InArgument(Of Guid?)
    Public Property PRIMARYBUSINESS_ADDRESS_INFOSOURCECODEID As InArgument(Of Guid?)
    ''' <summary>
    ''' The second title and suffix code ids, for the row and the spouse, sit beside the first ones
    ''' as separate nullable Guids.
    ''' </summary>
    Public Property TITLE2CODEID As InArgument(Of Guid?)
    Public Property SUFFIX2CODEID As InArgument(Of Guid?)
    Public Property SPOUSE_TITLE2CODEID As InArgument(Of Guid?)
    Public Property SPOUSE_SUFFIX2CODEID As InArgument(Of Guid?)
    Public Property PRIMARYBUSINESS_JOBDIVISION As InArgument(Of String)
    Public Property PRIMARYBUSINESS_JOBDEPARTMENT As InArgument(Of String)
    Public Property PRIMARYBUSINESS_JOBSCHEDULECODEID As InArgument(Of Guid?)
    ''' <summary>
    ''' The SIMPLELIST arguments are distinct from the same-named arguments without that suffix.
    ''' Binding one does not set the other, and if both are bound, both fields receive their own
    ''' values.
    ''' </summary>
    Public Property SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST As InArgument(Of Guid?)
    Public Property SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST As InArgument(Of Guid?)
    Public Property PRIMARYBUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST As InArgument(Of Guid?)
    Public Property PRIMARYBUSINESS_RECIPROCALTYPECODEIDSIMPLELIST As InArgument(Of Guid?)
    ''' <summary>
    ''' The ethnicity, religion, target and income code ids and the free-text birthplace are
    ''' optional demographic inputs.
    ''' </summary>
    Public Property ETHNICITYCODEID As InArgument(Of Guid?)
    Public Property RELIGIONCODEID As InArgument(Of Guid?)
    Public Property TARGETCODEID As InArgument(Of Guid?)
    Public Property INCOMECODEID As InArgument(Of Guid?)
    Public Property BIRTHPLACE As InArgument(Of String)
    ''' <summary>
    ''' The soft credit inputs for the business come in pairs: a nullable Boolean saying whether the
    ''' relationship exists, and a match factor.
    ''' </summary>
    Public Property PRIMARYBUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of Boolean?)
    ''' <summary>
    ''' The match factor is a non-nullable Decimal, so a bound expression always supplies a number,
    ''' 0 at the least, and cannot clear the field. Only leaving the argument unbound keeps the
    ''' field's prior value.
    ''' </summary>
    Public Property PRIMARYBUSINESS_PRIMARYSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)
    Public Property PRIMARYBUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of Boolean?)
    Public Property PRIMARYBUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)
    Public Property PRIMARYBUSINESS_PRIMARYRECOGNITIONTYPECODEID As InArgument(Of Guid?)
    Public Property PRIMARYBUSINESS_RECIPROCALRECOGNITIONTYPECODEID As InArgument(Of Guid?)
    ''' <summary>
    ''' Each of the three email start dates is a nullable DateTime tied by name to its own email
    ''' group: the row, the spouse, or the business.
    ''' </summary>
    Public Property EMAILADDRESS_STARTDATE As InArgument(Of DateTime?)
    Public Property SPOUSE_EMAILADDRESS_STARTDATE As InArgument(Of DateTime?)
    Public Property PRIMARYBUSINESS_EMAILADDRESS_STARTDATE As InArgument(Of DateTime?)
    ''' <summary>
    ''' The spouse soft credit and recognition inputs mirror the business ones. The match factors
    ''' are again plain Decimals that cannot carry Nothing.
    ''' </summary>
    Public Property SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of Boolean?)
    Public Property SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)
    Public Property SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of Boolean?)
    Public Property SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)
    Public Property SPOUSE_PRIMARYRECOGNITIONTYPECODEID As InArgument(Of Guid?)
    Public Property SPOUSE_RECIPROCALRECOGNITIONTYPECODEID As InArgument(Of Guid?)
    ''' <summary>
    ''' Copies every bound argument into fd, in the order the properties are declared. The test is
    ''' on InArgument.Expression, not on the evaluated value, so an unbound argument keeps fd's
    ''' current field and a bound one overwrites it even when it evaluates to Nothing. For example,
    ''' with KEYNAME bound to "Smith" and FIRSTNAME unbound, fd.KEYNAME becomes "Smith" and
    ''' fd.FIRSTNAME keeps what it held. Each property is dereferenced without a Nothing check, so
    ''' every property must hold an InArgument object when this runs; a property left as Nothing
    ''' raises NullReferenceException.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As ConstituentBatchRowAddForm3Data)
        ' Get evaluates the argument's expression in this activity context. An enum-typed
        ' expression that yields an undefined numeric value is still assigned, because no
        ' Enum.IsDefined check is made.
        If Not Me.ISORGANIZATION.Expression Is Nothing Then fd.ISORGANIZATION = Me.ISORGANIZATION.Get(context)
        If Not Me.KEYNAME.Expression Is Nothing Then fd.KEYNAME = Me.KEYNAME.Get(context)
        If Not Me.FIRSTNAME.Expression Is Nothing Then fd.FIRSTNAME = Me.FIRSTNAME.Get(context)
        If Not Me.MIDDLENAME.Expression Is Nothing Then fd.MIDDLENAME = Me.MIDDLENAME.Get(context)
        If Not Me.MAIDENNAME.Expression Is Nothing Then fd.MAIDENNAME = Me.MAIDENNAME.Get(context)
        If Not Me.NICKNAME.Expression Is Nothing Then fd.NICKNAME = Me.NICKNAME.Get(context)
        If Not Me.TITLECODEID.Expression Is Nothing Then fd.TITLECODEID = Me.TITLECODEID.Get(context)
        If Not Me.SUFFIXCODEID.Expression Is Nothing Then fd.SUFFIXCODEID = Me.SUFFIXCODEID.Get(context)
        ' The FuzzyDate value from the expression is assigned as is. If the expression fails while
        ' being evaluated, the exception leaves this method, and the fields after it are not
        ' assigned.
        If Not Me.BIRTHDATE.Expression Is Nothing Then fd.BIRTHDATE = Me.BIRTHDATE.Get(context)
        If Not Me.GENDERCODE.Expression Is Nothing Then fd.GENDERCODE = Me.GENDERCODE.Get(context)
        If Not Me.WEBADDRESS.Expression Is Nothing Then fd.WEBADDRESS = Me.WEBADDRESS.Get(context)
        If Not Me.INDUSTRYCODEID.Expression Is Nothing Then fd.INDUSTRYCODEID = Me.INDUSTRYCODEID.Get(context)
        If Not Me.PARENTCORPID.Expression Is Nothing Then fd.PARENTCORPID = Me.PARENTCORPID.Get(context)
        If Not Me.NUMEMPLOYEES.Expression Is Nothing Then fd.NUMEMPLOYEES = Me.NUMEMPLOYEES.Get(context)
        If Not Me.NUMSUBSIDIARIES.Expression Is Nothing Then fd.NUMSUBSIDIARIES = Me.NUMSUBSIDIARIES.Get(context)
        ' The address block starts here. Every statement reads only its own argument and writes
        ' only the same-named member, so reordering statements changes nothing unless the data
        ' class's setters depend on one another.
        If Not Me.ADDRESS_ADDRESSTYPECODEID.Expression Is Nothing Then fd.ADDRESS_ADDRESSTYPECODEID = Me.ADDRESS_ADDRESSTYPECODEID.Get(context)
        If Not Me.ADDRESS_COUNTRYID.Expression Is Nothing Then fd.ADDRESS_COUNTRYID = Me.ADDRESS_COUNTRYID.Get(context)
        If Not Me.ADDRESS_ADDRESSBLOCK.Expression Is Nothing Then fd.ADDRESS_ADDRESSBLOCK = Me.ADDRESS_ADDRESSBLOCK.Get(context)
        If Not Me.ADDRESS_CITY.Expression Is Nothing Then fd.ADDRESS_CITY = Me.ADDRESS_CITY.Get(context)
        If Not Me.ADDRESS_STATEID.Expression Is Nothing Then fd.ADDRESS_STATEID = Me.ADDRESS_STATEID.Get(context)
        If Not Me.ADDRESS_POSTCODE.Expression Is Nothing Then fd.ADDRESS_POSTCODE = Me.ADDRESS_POSTCODE.Get(context)
        If Not Me.ADDRESS_DONOTMAIL.Expression Is Nothing Then fd.ADDRESS_DONOTMAIL = Me.ADDRESS_DONOTMAIL.Get(context)
        If Not Me.ADDRESS_COUNTYCODEID.Expression Is Nothing Then fd.ADDRESS_COUNTYCODEID = Me.ADDRESS_COUNTYCODEID.Get(context)
        If Not Me.ADDRESS_OMITFROMVALIDATION.Expression Is Nothing Then fd.ADDRESS_OMITFROMVALIDATION = Me.ADDRESS_OMITFROMVALIDATION.Get(context)
        If Not Me.ADDRESS_CONGRESSIONALDISTRICTCODEID.Expression Is Nothing Then fd.ADDRESS_CONGRESSIONALDISTRICTCODEID = Me.ADDRESS_CONGRESSIONALDISTRICTCODEID.Get(context)
        If Not Me.ADDRESS_STATEHOUSEDISTRICTCODEID.Expression Is Nothing Then fd.ADDRESS_STATEHOUSEDISTRICTCODEID = Me.ADDRESS_STATEHOUSEDISTRICTCODEID.Get(context)
        If Not Me.ADDRESS_STATESENATEDISTRICTCODEID.Expression Is Nothing Then fd.ADDRESS_STATESENATEDISTRICTCODEID = Me.ADDRESS_STATESENATEDISTRICTCODEID.Get(context)
        If Not Me.ADDRESS_LOCALPRECINCTCODEID.Expression Is Nothing Then fd.ADDRESS_LOCALPRECINCTCODEID = Me.ADDRESS_LOCALPRECINCTCODEID.Get(context)
        If Not Me.ADDRESS_INFOSOURCECODEID.Expression Is Nothing Then fd.ADDRESS_INFOSOURCECODEID = Me.ADDRESS_INFOSOURCECODEID.Get(context)
        If Not Me.ADDRESS_REGIONCODEID.Expression Is Nothing Then fd.ADDRESS_REGIONCODEID = Me.ADDRESS_REGIONCODEID.Get(context)
        If Not Me.ADDRESS_VALIDATIONMESSAGE.Expression Is Nothing Then fd.ADDRESS_VALIDATIONMESSAGE = Me.ADDRESS_VALIDATIONMESSAGE.Get(context)
        If Not Me.ADDRESS_LASTVALIDATIONATTEMPTDATE.Expression Is Nothing Then fd.ADDRESS_LASTVALIDATIONATTEMPTDATE = Me.ADDRESS_LASTVALIDATIONATTEMPTDATE.Get(context)
        If Not Me.ADDRESS_CERTIFICATIONDATA.Expression Is Nothing Then fd.ADDRESS_CERTIFICATIONDATA = Me.ADDRESS_CERTIFICATIONDATA.Get(context)
        If Not Me.EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression Is Nothing Then fd.EMAILADDRESS_EMAILADDRESSTYPECODEID = Me.EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
        If Not Me.EMAILADDRESS_EMAILADDRESS.Expression Is Nothing Then fd.EMAILADDRESS_EMAILADDRESS = Me.EMAILADDRESS_EMAILADDRESS.Get(context)
        If Not Me.CUSTOMIDENTIFIER.Expression Is Nothing Then fd.CUSTOMIDENTIFIER = Me.CUSTOMIDENTIFIER.Get(context)
        ' SEQUENCE is copied verbatim, including Nothing from a bound expression. Nothing here
        ' numbers rows automatically.
        If Not Me.SEQUENCE.Expression Is Nothing Then fd.SEQUENCE = Me.SEQUENCE.Get(context)
        If Not Me.ADDRESS_CART.Expression Is Nothing Then fd.ADDRESS_CART = Me.ADDRESS_CART.Get(context)
        If Not Me.ADDRESS_DPC.Expression Is Nothing Then fd.ADDRESS_DPC = Me.ADDRESS_DPC.Get(context)
        If Not Me.ADDRESS_LOT.Expression Is Nothing Then fd.ADDRESS_LOT = Me.ADDRESS_LOT.Get(context)
        If Not Me.ADDRESS_STARTDATE.Expression Is Nothing Then fd.ADDRESS_STARTDATE = Me.ADDRESS_STARTDATE.Get(context)
        If Not Me.ADDRESS_ENDDATE.Expression Is Nothing Then fd.ADDRESS_ENDDATE = Me.ADDRESS_ENDDATE.Get(context)
        If Not Me.PRIMARYADDRESSEE_NAMEFORMATTYPECODEID.Expression Is Nothing Then fd.PRIMARYADDRESSEE_NAMEFORMATTYPECODEID = Me.PRIMARYADDRESSEE_NAMEFORMATTYPECODEID.Get(context)
        If Not Me.PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID.Expression Is Nothing Then fd.PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID = Me.PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID.Get(context)
        If Not Me.PRIMARYSALUTATION_NAMEFORMATTYPECODEID.Expression Is Nothing Then fd.PRIMARYSALUTATION_NAMEFORMATTYPECODEID = Me.PRIMARYSALUTATION_NAMEFORMATTYPECODEID.Get(context)
        If Not Me.PRIMARYSALUTATION_NAMEFORMATFUNCTIONID.Expression Is Nothing Then fd.PRIMARYSALUTATION_NAMEFORMATFUNCTIONID = Me.PRIMARYSALUTATION_NAMEFORMATFUNCTIONID.Get(context)
        ' The deceased flag and date are assigned in consecutive statements but stay independent:
        ' either can be bound without the other.
        If Not Me.ISDECEASED.Expression Is Nothing Then fd.ISDECEASED = Me.ISDECEASED.Get(context)
        If Not Me.DECEASEDDATE.Expression Is Nothing Then fd.DECEASEDDATE = Me.DECEASEDDATE.Get(context)
        If Not Me.EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID.Expression Is Nothing Then fd.EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID = Me.EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID.Get(context)
        If Not Me.EDUCATIONALHISTORY_ISPRIMARYRECORD.Expression Is Nothing Then fd.EDUCATIONALHISTORY_ISPRIMARYRECORD = Me.EDUCATIONALHISTORY_ISPRIMARYRECORD.Get(context)
        If Not Me.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE.Expression Is Nothing Then fd.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE = Me.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE.Get(context)
        If Not Me.EDUCATIONALHISTORY_CLASSOF.Expression Is Nothing Then fd.EDUCATIONALHISTORY_CLASSOF = Me.EDUCATIONALHISTORY_CLASSOF.Get(context)
        If Not Me.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID.Expression Is Nothing Then fd.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID = Me.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID.Get(context)
        If Not Me.EDUCATIONALHISTORY_STARTDATE.Expression Is Nothing Then fd.EDUCATIONALHISTORY_STARTDATE = Me.EDUCATIONALHISTORY_STARTDATE.Get(context)
        ' The spouse assignments start here. An unbound SPOUSEID leaves fd.SPOUSEID as it was,
        ' even when spouse name fields are bound.
        If Not Me.SPOUSEID.Expression Is Nothing Then fd.SPOUSEID = Me.SPOUSEID.Get(context)
        If Not Me.SPOUSE_RELATIONSHIPTYPECODEID.Expression Is Nothing Then fd.SPOUSE_RELATIONSHIPTYPECODEID = Me.SPOUSE_RELATIONSHIPTYPECODEID.Get(context)
        If Not Me.SPOUSE_RECIPROCALTYPECODEID.Expression Is Nothing Then fd.SPOUSE_RECIPROCALTYPECODEID = Me.SPOUSE_RECIPROCALTYPECODEID.Get(context)
        If Not Me.SPOUSE_KEYNAME.Expression Is Nothing Then fd.SPOUSE_KEYNAME = Me.SPOUSE_KEYNAME.Get(context)
        If Not Me.SPOUSE_FIRSTNAME.Expression Is Nothing Then fd.SPOUSE_FIRSTNAME = Me.SPOUSE_FIRSTNAME.Get(context)
        If Not Me.SPOUSE_MIDDLENAME.Expression Is Nothing Then fd.SPOUSE_MIDDLENAME = Me.SPOUSE_MIDDLENAME.Get(context)
        If Not Me.SPOUSE_MAIDENNAME.Expression Is Nothing Then fd.SPOUSE_MAIDENNAME = Me.SPOUSE_MAIDENNAME.Get(context)
        If Not Me.SPOUSE_NICKNAME.Expression Is Nothing Then fd.SPOUSE_NICKNAME = Me.SPOUSE_NICKNAME.Get(context)
        If Not Me.SPOUSE_TITLECODEID.Expression Is Nothing Then fd.SPOUSE_TITLECODEID = Me.SPOUSE_TITLECODEID.Get(context)
        If Not Me.SPOUSE_SUFFIXCODEID.Expression Is Nothing Then fd.SPOUSE_SUFFIXCODEID = Me.SPOUSE_SUFFIXCODEID.Get(context)
        If Not Me.SPOUSE_GENDERCODE.Expression Is Nothing Then fd.SPOUSE_GENDERCODE = Me.SPOUSE_GENDERCODE.Get(context)
        If Not Me.SPOUSE_BIRTHDATE.Expression Is Nothing Then fd.SPOUSE_BIRTHDATE = Me.SPOUSE_BIRTHDATE.Get(context)
        If Not Me.SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression Is Nothing Then fd.SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID = Me.SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
        If Not Me.SPOUSE_EMAILADDRESS_EMAILADDRESS.Expression Is Nothing Then fd.SPOUSE_EMAILADDRESS_EMAILADDRESS = Me.SPOUSE_EMAILADDRESS_EMAILADDRESS.Get(context)
        ' The copy flags are only recorded in fd. Any copying they request is not performed by
        ' this method.
        If Not Me.SPOUSE_COPY_ADDRESS.Expression Is Nothing Then fd.SPOUSE_COPY_ADDRESS = Me.SPOUSE_COPY_ADDRESS.Get(context)
        If Not Me.SPOUSE_COPY_PHONENUMBER.Expression Is Nothing Then fd.SPOUSE_COPY_PHONENUMBER = Me.SPOUSE_COPY_PHONENUMBER.Get(context)
        If Not Me.SPOUSE_COPY_EMAILADDRESS.Expression Is Nothing Then fd.SPOUSE_COPY_EMAILADDRESS = Me.SPOUSE_COPY_EMAILADDRESS.Get(context)
        ' The business assignments start here, following the same bound-or-skip rule as every
        ' statement above.
        If Not Me.PRIMARYBUSINESSID.Expression Is Nothing Then fd.PRIMARYBUSINESSID = Me.PRIMARYBUSINESSID.Get(context)
        If Not Me.PRIMARYBUSINESS_RELATIONSHIPTYPECODEID.Expression Is Nothing Then fd.PRIMARYBUSINESS_RELATIONSHIPTYPECODEID = Me.PRIMARYBUSINESS_RELATIONSHIPTYPECODEID.Get(context)
        If Not Me.PRIMARYBUSINESS_RECIPROCALTYPECODEID.Expression Is Nothing Then fd.PRIMARYBUSINESS_RECIPROCALTYPECODEID = Me.PRIMARYBUSINESS_RECIPROCALTYPECODEID.Get(context)
        If Not Me.PRIMARYBUSINESS_KEYNAME.Expression Is Nothing Then fd.PRIMARYBUSINESS_KEYNAME = Me.PRIMARYBUSINESS_KEYNAME.Get(context)
        If Not Me.PRIMARYBUSINESS_PHONE_PHONETYPECODEID.Expression Is Nothing Then fd.PRIMARYBUSINESS_PHONE_PHONETYPECODEID = Me.PRIMARYBUSINESS_PHONE_PHONETYPECODEID.Get(context)
        If Not Me.PRIMARYBUSINESS_PHONE_NUMBER.Expression Is Nothing Then fd.PRIMARYBUSINESS_PHONE_NUMBER = Me.PRIMARYBUSINESS_PHONE_NUMBER.Get(context)
        If Not Me.PRIMARYBUSINESS_PHONE_COUNTRYID.Expression Is Nothing Then fd.PRIMARYBUSINESS_PHONE_COUNTRYID = Me.PRIMARYBUSINESS_PHONE_COUNTRYID.Get(context)
        If Not Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression Is Nothing Then fd.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID = Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
        If Not Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS.Expression Is Nothing Then fd.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS = Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS.Get(context)
        If Not Me.PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID.Expression Is Nothing Then fd.PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID = Me.PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID.Get(context)
        If Not Me.PRIMARYBUSINESS_ADDRESS_COUNTRYID.Expression Is Nothing Then fd.PRIMARYBUSINESS_ADDRESS_COUNTRYID = Me.PRIMARYBUSINESS_ADDRESS_COUNTRYID.Get(context)
        If Not Me.PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK.Expression Is Nothing Then fd.PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK = Me.PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK.Get(context)
        If Not Me.PRIMARYBUSINESS_ADDRESS_CITY.Expression Is Nothing Then fd.PRIMARYBUSINESS_ADDRESS_CITY = Me.PRIMARYBUSINESS_ADDRESS_CITY.Get(context)
        If Not Me.PRIMARYBUSINESS_ADDRESS_STATEID.Expression Is Nothing Then fd.PRIMARYBUSINESS_ADDRESS_STATEID = Me.PRIMARYBUSINESS_ADDRESS_STATEID.Get(context)
        If Not Me.PRIMARYBUSINESS_ADDRESS_POSTCODE.Expression Is Nothing Then fd.PRIMARYBUSINESS_ADDRESS_POSTCODE = Me.PRIMARYBUSINESS_ADDRESS_POSTCODE.Get(context)
        If Not Me.PRIMARYBUSINESS_ADDRESS_CART.Expression Is Nothing Then fd.PRIMARYBUSINESS_ADDRESS_CART = Me.PRIMARYBUSINESS_ADDRESS_CART.Get(context)
        If Not Me.PRIMARYBUSINESS_ADDRESS_DPC.Expression Is Nothing Then fd.PRIMARYBUSINESS_ADDRESS_DPC = Me.PRIMARYBUSINESS_ADDRESS_DPC.Get(context)
        If Not Me.PRIMARYBUSINESS_ADDRESS_LOT.Expression Is Nothing Then fd.PRIMARYBUSINESS_ADDRESS_LOT = Me.PRIMARYBUSINESS_ADDRESS_LOT.Get(context)
        If Not Me.PRIMARYBUSINESS_ADDRESS_DONOTMAIL.Expression Is Nothing Then fd.PRIMARYBUSINESS_ADDRESS_DONOTMAIL = Me.PRIMARYBUSINESS_ADDRESS_DONOTMAIL.Get(context)
        If Not Me.PRIMARYBUSINESS_INDUSTRYCODEID.Expression Is Nothing Then fd.PRIMARYBUSINESS_INDUSTRYCODEID = Me.PRIMARYBUSINESS_INDUSTRYCODEID.Get(context)
        If Not Me.PRIMARYBUSINESS_NUMEMPLOYEES.Expression Is Nothing Then fd.PRIMARYBUSINESS_NUMEMPLOYEES = Me.PRIMARYBUSINESS_NUMEMPLOYEES.Get(context)
        If Not Me.PRIMARYBUSINESS_NUMSUBSIDIARIES.Expression Is Nothing Then fd.PRIMARYBUSINESS_NUMSUBSIDIARIES = Me.PRIMARYBUSINESS_NUMSUBSIDIARIES.Get(context)
        If Not Me.PRIMARYBUSINESS_WEBADDRESS.Expression Is Nothing Then fd.PRIMARYBUSINESS_WEBADDRESS = Me.PRIMARYBUSINESS_WEBADDRESS.Get(context)
        If Not Me.PRIMARYBUSINESS_PARENTCORPID.Expression Is Nothing Then fd.PRIMARYBUSINESS_PARENTCORPID = Me.PRIMARYBUSINESS_PARENTCORPID.Get(context)
        ' The security attribute and the group fields are assigned like any optional input, with
        ' no cross-checks between them.
        If Not Me.CONSTIT_SECURITY_ATTRIBUTEID.Expression Is Nothing Then fd.CONSTIT_SECURITY_ATTRIBUTEID = Me.CONSTIT_SECURITY_ATTRIBUTEID.Get(context)
        If Not Me.GROUPTYPEID.Expression Is Nothing Then fd.GROUPTYPEID = Me.GROUPTYPEID.Get(context)
        If Not Me.GROUPSTARTDATE.Expression Is Nothing Then fd.GROUPSTARTDATE = Me.GROUPSTARTDATE.Get(context)
        If Not Me.GROUPDESCRIPTION.Expression Is Nothing Then fd.GROUPDESCRIPTION = Me.GROUPDESCRIPTION.Get(context)
        If Not Me.EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID.Expression Is Nothing Then fd.EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID = Me.EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID.Get(context)
        If Not Me.EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID.Expression Is Nothing Then fd.EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID = Me.EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID.Get(context)
        If Not Me.EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID.Expression Is Nothing Then fd.EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID = Me.EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID.Get(context)
        If Not Me.EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID.Expression Is Nothing Then fd.EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID = Me.EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID.Get(context)
        If Not Me.EDUCATIONALHISTORY_PREFERREDCLASSYEAR.Expression Is Nothing Then fd.EDUCATIONALHISTORY_PREFERREDCLASSYEAR = Me.EDUCATIONALHISTORY_PREFERREDCLASSYEAR.Get(context)
        If Not Me.EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID.Expression Is Nothing Then fd.EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID = Me.EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID.Get(context)
        If Not Me.EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE.Expression Is Nothing Then fd.EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE = Me.EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE.Get(context)
        If Not Me.EDUCATIONALHISTORY_COMMENT.Expression Is Nothing Then fd.EDUCATIONALHISTORY_COMMENT = Me.EDUCATIONALHISTORY_COMMENT.Get(context)
        If Not Me.EDUCATIONALHISTORY_DATEGRADUATED.Expression Is Nothing Then fd.EDUCATIONALHISTORY_DATEGRADUATED = Me.EDUCATIONALHISTORY_DATEGRADUATED.Get(context)
        If Not Me.EDUCATIONALHISTORY_DATELEFT.Expression Is Nothing Then fd.EDUCATIONALHISTORY_DATELEFT = Me.EDUCATIONALHISTORY_DATELEFT.Get(context)
        If Not Me.EDUCATIONALHISTORY_LEVELCODEID.Expression Is Nothing Then fd.EDUCATIONALHISTORY_LEVELCODEID = Me.EDUCATIONALHISTORY_LEVELCODEID.Get(context)
        If Not Me.EDUCATIONALHISTORY_REASONCODEID.Expression Is Nothing Then fd.EDUCATIONALHISTORY_REASONCODEID = Me.EDUCATIONALHISTORY_REASONCODEID.Get(context)
        If Not Me.ADDRESS_DONOTMAILREASONCODEID.Expression Is Nothing Then fd.ADDRESS_DONOTMAILREASONCODEID = Me.ADDRESS_DONOTMAILREASONCODEID.Get(context)
        If Not Me.PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID.Expression Is Nothing Then fd.PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID = Me.PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID.Get(context)
        If Not Me.PRIMARYBUSINESS_ISPRIMARYORGANIZATION.Expression Is Nothing Then fd.PRIMARYBUSINESS_ISPRIMARYORGANIZATION = Me.PRIMARYBUSINESS_ISPRIMARYORGANIZATION.Get(context)
        If Not Me.ISPRIMARYORGANIZATION.Expression Is Nothing Then fd.ISPRIMARYORGANIZATION = Me.ISPRIMARYORGANIZATION.Get(context)
        ' The site id is copied when bound. An unbound site argument leaves fd.CONSTITUENT_SITEID
        ' unchanged.
        If Not Me.CONSTITUENT_SITEID.Expression Is Nothing Then fd.CONSTITUENT_SITEID = Me.CONSTITUENT_SITEID.Get(context)
        If Not Me.ADDRESS_HISTORICALSTARTDATE.Expression Is Nothing Then fd.ADDRESS_HISTORICALSTARTDATE = Me.ADDRESS_HISTORICALSTARTDATE.Get(context)
        If Not Me.PRIMARYMEMBER_COPYCONTACTINFO.Expression Is Nothing Then fd.PRIMARYMEMBER_COPYCONTACTINFO = Me.PRIMARYMEMBER_COPYCONTACTINFO.Get(context)
        If Not Me.PRIMARYBUSINESS_JOBTITLE.Expression Is Nothing Then fd.PRIMARYBUSINESS_JOBTITLE = Me.PRIMARYBUSINESS_JOBTITLE.Get(context)
        If Not Me.PRIMARYBUSINESS_JOBCATEGORYCODEID.Expression Is Nothing Then fd.PRIMARYBUSINESS_JOBCATEGORYCODEID = Me.PRIMARYBUSINESS_JOBCATEGORYCODEID.Get(context)
        If Not Me.PRIMARYBUSINESS_CAREERLEVELCODEID.Expression Is Nothing Then fd.PRIMARYBUSINESS_CAREERLEVELCODEID = Me.PRIMARYBUSINESS_CAREERLEVELCODEID.Get(context)
        If Not Me.PRIMARYBUSINESS_ADDRESS_INFOSOURCECODEID.Expression Is Nothing Then fd.PRIMARYBUSINESS_ADDRESS_INFOSOURCECODEID = Me.PRIMARYBUSINESS_ADDRESS_INFOSOURCECODEID.Get(context)
        If Not Me.TITLE2CODEID.Expression Is Nothing Then fd.TITLE2CODEID = Me.TITLE2CODEID.Get(context)
        If Not Me.SUFFIX2CODEID.Expression Is Nothing Then fd.SUFFIX2CODEID = Me.SUFFIX2CODEID.Get(context)
        If Not Me.SPOUSE_TITLE2CODEID.Expression Is Nothing Then fd.SPOUSE_TITLE2CODEID = Me.SPOUSE_TITLE2CODEID.Get(context)
        If Not Me.SPOUSE_SUFFIX2CODEID.Expression Is Nothing Then fd.SPOUSE_SUFFIX2CODEID = Me.SPOUSE_SUFFIX2CODEID.Get(context)
        If Not Me.PRIMARYBUSINESS_JOBDIVISION.Expression Is Nothing Then fd.PRIMARYBUSINESS_JOBDIVISION = Me.PRIMARYBUSINESS_JOBDIVISION.Get(context)
        If Not Me.PRIMARYBUSINESS_JOBDEPARTMENT.Expression Is Nothing Then fd.PRIMARYBUSINESS_JOBDEPARTMENT = Me.PRIMARYBUSINESS_JOBDEPARTMENT.Get(context)
        If Not Me.PRIMARYBUSINESS_JOBSCHEDULECODEID.Expression Is Nothing Then fd.PRIMARYBUSINESS_JOBSCHEDULECODEID = Me.PRIMARYBUSINESS_JOBSCHEDULECODEID.Get(context)
        ' The SIMPLELIST fields are written after their non-suffixed counterparts, but each writes
        ' a different member, so neither overwrites the other.
        If Not Me.SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST.Expression Is Nothing Then fd.SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST = Me.SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST.Get(context)
        If Not Me.SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST.Expression Is Nothing Then fd.SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST = Me.SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST.Get(context)
        If Not Me.PRIMARYBUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST.Expression Is Nothing Then fd.PRIMARYBUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST = Me.PRIMARYBUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST.Get(context)
        If Not Me.PRIMARYBUSINESS_RECIPROCALTYPECODEIDSIMPLELIST.Expression Is Nothing Then fd.PRIMARYBUSINESS_RECIPROCALTYPECODEIDSIMPLELIST = Me.PRIMARYBUSINESS_RECIPROCALTYPECODEIDSIMPLELIST.Get(context)
        If Not Me.ETHNICITYCODEID.Expression Is Nothing Then fd.ETHNICITYCODEID = Me.ETHNICITYCODEID.Get(context)
        If Not Me.RELIGIONCODEID.Expression Is Nothing Then fd.RELIGIONCODEID = Me.RELIGIONCODEID.Get(context)
        If Not Me.TARGETCODEID.Expression Is Nothing Then fd.TARGETCODEID = Me.TARGETCODEID.Get(context)
        If Not Me.INCOMECODEID.Expression Is Nothing Then fd.INCOMECODEID = Me.INCOMECODEID.Get(context)
        If Not Me.BIRTHPLACE.Expression Is Nothing Then fd.BIRTHPLACE = Me.BIRTHPLACE.Get(context)
        If Not Me.PRIMARYBUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Expression Is Nothing Then fd.PRIMARYBUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS = Me.PRIMARYBUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Get(context)
        ' For a Decimal argument, Get returns a Decimal that is widened into the field. A bound
        ' expression yielding 0 stores 0, it does not clear the field.
        If Not Me.PRIMARYBUSINESS_PRIMARYSOFTCREDITMATCHFACTOR.Expression Is Nothing Then fd.PRIMARYBUSINESS_PRIMARYSOFTCREDITMATCHFACTOR = Me.PRIMARYBUSINESS_PRIMARYSOFTCREDITMATCHFACTOR.Get(context)
        If Not Me.PRIMARYBUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Expression Is Nothing Then fd.PRIMARYBUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = Me.PRIMARYBUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Get(context)
        If Not Me.PRIMARYBUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR.Expression Is Nothing Then fd.PRIMARYBUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR = Me.PRIMARYBUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR.Get(context)
        If Not Me.PRIMARYBUSINESS_PRIMARYRECOGNITIONTYPECODEID.Expression Is Nothing Then fd.PRIMARYBUSINESS_PRIMARYRECOGNITIONTYPECODEID = Me.PRIMARYBUSINESS_PRIMARYRECOGNITIONTYPECODEID.Get(context)
        If Not Me.PRIMARYBUSINESS_RECIPROCALRECOGNITIONTYPECODEID.Expression Is Nothing Then fd.PRIMARYBUSINESS_RECIPROCALRECOGNITIONTYPECODEID = Me.PRIMARYBUSINESS_RECIPROCALRECOGNITIONTYPECODEID.Get(context)
        If Not Me.EMAILADDRESS_STARTDATE.Expression Is Nothing Then fd.EMAILADDRESS_STARTDATE = Me.EMAILADDRESS_STARTDATE.Get(context)
        If Not Me.SPOUSE_EMAILADDRESS_STARTDATE.Expression Is Nothing Then fd.SPOUSE_EMAILADDRESS_STARTDATE = Me.SPOUSE_EMAILADDRESS_STARTDATE.Get(context)
        If Not Me.PRIMARYBUSINESS_EMAILADDRESS_STARTDATE.Expression Is Nothing Then fd.PRIMARYBUSINESS_EMAILADDRESS_STARTDATE = Me.PRIMARYBUSINESS_EMAILADDRESS_STARTDATE.Get(context)
        If Not Me.SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Expression Is Nothing Then fd.SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS = Me.SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Get(context)
        If Not Me.SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR.Expression Is Nothing Then fd.SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR = Me.SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR.Get(context)
        If Not Me.SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Expression Is Nothing Then fd.SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = Me.SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Get(context)
        If Not Me.SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR.Expression Is Nothing Then fd.SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR = Me.SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR.Get(context)
        If Not Me.SPOUSE_PRIMARYRECOGNITIONTYPECODEID.Expression Is Nothing Then fd.SPOUSE_PRIMARYRECOGNITIONTYPECODEID = Me.SPOUSE_PRIMARYRECOGNITIONTYPECODEID.Get(context)
        ' This is the last assignment. The method returns nothing, and its only effect is the set
        ' of fields changed on the fd passed in.
        If Not Me.SPOUSE_RECIPROCALRECOGNITIONTYPECODEID.Expression Is Nothing Then fd.SPOUSE_RECIPROCALRECOGNITIONTYPECODEID = Me.SPOUSE_RECIPROCALRECOGNITIONTYPECODEID.Get(context)
    End Sub
    ''' <summary>
    ''' Loads the form data for the given context record. The provider and contextRecordId are
    ''' handed straight to LoadData, with no checks on them here, and its result is returned
    ''' unchanged. An empty or invalid id is not rejected here, so how it is handled depends on
    ''' LoadData.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As ConstituentBatchRowAddForm3Data
        ' The call needs the fully qualified name because, inside this class, the simple name
        ' ConstituentBatchRowAddForm3 resolves to this activity class rather than the imported
        ' client class of the same name.
        Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentBatchRow.ConstituentBatchRowAddForm3.LoadData(provider, contextRecordId)
    End Function
    ''' <summary>
    ''' Returns a fixed display name for this form. It does not change per instance.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Constituent Batch Row Add Form 3"
        End Get
    End Property
    ''' <summary>
    ''' Returns a fixed description string, independent of any argument values.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "Add Dataform template for Constituent batch records."
        End Get
    End Property
    ''' <summary>
    ''' Returns the constant record type this form adds.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Constituent Batch Row"
        End Get
    End Property
    ''' <summary>
    ''' Returns the constant context record type. It is a plain string, with no link in this class
    ''' to the contextRecordId passed to the load.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
        Get
            Return "Batch"
        End Get
    End Property

End Class
End Namespace

Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentBatchRow
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.ConstituentBatchRow

  ''' <summary>
  ''' Workflow activity that edits one constituent batch row. Fields not assigned in
  ''' AssignValuesToFormData keep whatever the form data already holds, which is the row's current
  ''' data loaded through ExecuteDataFormLoad. Each InArgument below maps one-to-one to the form
  ''' data field of the same name.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentBatchRowEditForm7")> _
  <Designer(GetType(EditFormDesigner))> _
  Public NotInheritable Class ConstituentBatchRowEditForm7
    Inherits EditForm(Of ConstituentBatchRowEditForm7Data)

    ''' <summary>
    ''' Setting an argument's expression is what marks its field for overwriting. An argument with
    ''' no expression leaves the loaded value untouched, however the rest of the row is edited.
    ''' </summary>
    Public Property ISORGANIZATION() As InArgument(Of ConstituentBatchRowEditForm7Data.ISORGANIZATIONVALUES)

    Public Property KEYNAME() As InArgument(Of String)

    Public Property FIRSTNAME() As InArgument(Of String)

    Public Property MIDDLENAME() As InArgument(Of String)

    Public Property MAIDENNAME() As InArgument(Of String)

    Public Property NICKNAME() As InArgument(Of String)

    ''' <summary>
    ''' Nullable(Of Guid), so a bound expression can yield no code at all. Nothing in this class
    ''' checks the value against a code list, so whatever Guid the expression yields is stored.
    ''' </summary>
    Public Property TITLECODEID() As InArgument(Of System.Nullable(Of Guid))

    Public Property SUFFIXCODEID() As InArgument(Of System.Nullable(Of Guid))

    ''' <summary>
    ''' Typed as FuzzyDate, while GROUPSTARTDATE and ADDRESS_LASTVALIDATIONATTEMPTDATE take
    ''' Nullable(Of DateTime). A binding for this argument has to produce a FuzzyDate, because the
    ''' assignment block does no conversion between the two kinds of date.
    ''' </summary>
    Public Property BIRTHDATE() As InArgument(Of FuzzyDate)

    ''' <summary>
    ''' Uses the GENDERCODEVALUES enum nested in the form data class. SPOUSE_GENDERCODE uses the
    ''' separate SPOUSE_GENDERCODEVALUES enum, so an expression written for one of these arguments
    ''' does not fit the other without a conversion.
    ''' </summary>
    Public Property GENDERCODE() As InArgument(Of ConstituentBatchRowEditForm7Data.GENDERCODEVALUES)

    Public Property WEBADDRESS() As InArgument(Of String)

    Public Property INDUSTRYCODEID() As InArgument(Of System.Nullable(Of Guid))

    Public Property PARENTCORPID() As InArgument(Of System.Nullable(Of Guid))

    Public Property NUMEMPLOYEES() As InArgument(Of System.Nullable(Of Int32))

    Public Property NUMSUBSIDIARIES() As InArgument(Of System.Nullable(Of Int32))

    ''' <summary>
    ''' ADDRESS_ADDRESSTYPECODEID and the ADDRESS_ arguments after it each map to one form data
    ''' field. None is worked out from another: the type, country, lines, city, state and postcode
    ''' arrive only from their own bindings or stay as loaded.
    ''' </summary>
    Public Property ADDRESS_ADDRESSTYPECODEID() As InArgument(Of System.Nullable(Of Guid))

    Public Property ADDRESS_COUNTRYID() As InArgument(Of System.Nullable(Of Guid))

    ''' <summary>
    ''' The whole address block comes in as one String. Any line breaks inside it reach the form
    ''' data unchanged, because nothing here splits the block into lines or joins lines into it.
    ''' </summary>
    Public Property ADDRESS_ADDRESSBLOCK() As InArgument(Of String)

    Public Property ADDRESS_CITY() As InArgument(Of String)

    Public Property ADDRESS_STATEID() As InArgument(Of System.Nullable(Of Guid))

    ''' <summary>
    ''' Held as a String, so leading zeros and spaces in a postcode survive. Nothing here formats
    ''' the postcode or checks it against ADDRESS_COUNTRYID or ADDRESS_STATEID.
    ''' </summary>
    Public Property ADDRESS_POSTCODE() As InArgument(Of String)

    Public Property ADDRESS_DONOTMAIL() As InArgument(Of System.Nullable(Of Boolean))

    Public Property ADDRESS_COUNTYCODEID() As InArgument(Of System.Nullable(Of Guid))

    Public Property ADDRESS_OMITFROMVALIDATION() As InArgument(Of System.Nullable(Of Boolean))

    Public Property ADDRESS_CONGRESSIONALDISTRICTCODEID() As InArgument(Of System.Nullable(Of Guid))

    Public Property ADDRESS_STATEHOUSEDISTRICTCODEID() As InArgument(Of System.Nullable(Of Guid))

    Public Property ADDRESS_STATESENATEDISTRICTCODEID() As InArgument(Of System.Nullable(Of Guid))

    Public Property ADDRESS_LOCALPRECINCTCODEID() As InArgument(Of System.Nullable(Of Guid))

    Public Property ADDRESS_INFOSOURCECODEID() As InArgument(Of System.Nullable(Of Guid))

    Public Property ADDRESS_REGIONCODEID() As InArgument(Of System.Nullable(Of Guid))

    ''' <summary>
    ''' Nullable(Of DateTime), so a bound value keeps any time of day it carries. Nothing truncates
    ''' it to a date, and nothing compares it with the other date arguments.
    ''' </summary>
    Public Property ADDRESS_LASTVALIDATIONATTEMPTDATE() As InArgument(Of System.Nullable(Of DateTime))

    Public Property ADDRESS_VALIDATIONMESSAGE() As InArgument(Of String)

    ''' <summary>
    ''' An Int32 rather than a String, so the bound expression must produce a number or Nothing. The
    ''' number is written with no range check.
    ''' </summary>
    Public Property ADDRESS_CERTIFICATIONDATA() As InArgument(Of System.Nullable(Of Int32))

    Public Property EMAILADDRESS_EMAILADDRESSTYPECODEID() As InArgument(Of System.Nullable(Of Guid))

    Public Property EMAILADDRESS_EMAILADDRESS() As InArgument(Of String)

    Public Property CUSTOMIDENTIFIER() As InArgument(Of String)

    Public Property SEQUENCE() As InArgument(Of System.Nullable(Of Int32))

    Public Property ADDRESS_CART() As InArgument(Of String)

    Public Property ADDRESS_DPC() As InArgument(Of String)

    Public Property ADDRESS_LOT() As InArgument(Of String)

    Public Property ADDRESS_STARTDATE() As InArgument(Of MonthDay)

    Public Property ADDRESS_ENDDATE() As InArgument(Of MonthDay)

    ''' <summary>
    ''' The addressee type and function IDs are two separate arguments. Binding one keeps the loaded
    ''' value of the other, and the two PRIMARYSALUTATION_ IDs below behave the same way.
    ''' </summary>
    Public Property PRIMARYADDRESSEE_NAMEFORMATTYPECODEID() As InArgument(Of System.Nullable(Of Guid))

    Public Property PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID() As InArgument(Of System.Nullable(Of Guid))

    Public Property PRIMARYSALUTATION_NAMEFORMATTYPECODEID() As InArgument(Of System.Nullable(Of Guid))

    Public Property PRIMARYSALUTATION_NAMEFORMATFUNCTIONID() As InArgument(Of System.Nullable(Of Guid))

    ''' <summary>
    ''' Three outcomes are possible for this flag on the form data: a bound True, a bound False, or
    ''' a bound Nothing. If the argument is left unbound, the loaded value stays.
    ''' </summary>
    Public Property ISDECEASED() As InArgument(Of System.Nullable(Of Boolean))

    Public Property DECEASEDDATE() As InArgument(Of FuzzyDate)

    Public Property EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID() As InArgument(Of System.Nullable(Of Guid))

    Public Property EDUCATIONALHISTORY_ISPRIMARYRECORD() As InArgument(Of System.Nullable(Of Boolean))

    ''' <summary>
    ''' Uses its own enum type from the form data class, separate from GENDERCODEVALUES and
    ''' SPOUSE_GENDERCODEVALUES. Values of one enum cannot be bound to the others without a
    ''' conversion.
    ''' </summary>
    Public Property EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE() As InArgument(Of ConstituentBatchRowEditForm7Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES)

    Public Property EDUCATIONALHISTORY_CLASSOF() As InArgument(Of System.Nullable(Of Int32))

    Public Property EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID() As InArgument(Of System.Nullable(Of Guid))

    Public Property EDUCATIONALHISTORY_STARTDATE() As InArgument(Of FuzzyDate)

    Public Property SPOUSEID() As InArgument(Of System.Nullable(Of Guid))

    Public Property SPOUSE_RELATIONSHIPTYPECODEID() As InArgument(Of System.Nullable(Of Guid))

    Public Property SPOUSE_RECIPROCALTYPECODEID() As InArgument(Of System.Nullable(Of Guid))

    ''' <summary>
    ''' The SPOUSE_ name arguments are separate from the constituent's own name arguments. A bound
    ''' KEYNAME never fills SPOUSE_KEYNAME, and a bound SPOUSE_KEYNAME never fills KEYNAME.
    ''' </summary>
    Public Property SPOUSE_KEYNAME() As InArgument(Of String)

    Public Property SPOUSE_FIRSTNAME() As InArgument(Of String)

    Public Property SPOUSE_MIDDLENAME() As InArgument(Of String)

    Public Property SPOUSE_MAIDENNAME() As InArgument(Of String)

    Public Property SPOUSE_NICKNAME() As InArgument(Of String)

    Public Property SPOUSE_TITLECODEID() As InArgument(Of System.Nullable(Of Guid))

    Public Property SPOUSE_SUFFIXCODEID() As InArgument(Of System.Nullable(Of Guid))

    Public Property SPOUSE_GENDERCODE() As InArgument(Of ConstituentBatchRowEditForm7Data.SPOUSE_GENDERCODEVALUES)

    Public Property SPOUSE_BIRTHDATE() As InArgument(Of FuzzyDate)

    Public Property SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID() As InArgument(Of System.Nullable(Of Guid))

    Public Property SPOUSE_EMAILADDRESS_EMAILADDRESS() As InArgument(Of String)

    ''' <summary>
    ''' This flag is only stored. AssignValuesToFormData copies no address values into any SPOUSE_
    ''' field itself, whatever this flag or the other two SPOUSE_COPY_ flags hold.
    ''' </summary>
    Public Property SPOUSE_COPY_ADDRESS() As InArgument(Of System.Nullable(Of Boolean))

    Public Property SPOUSE_COPY_PHONENUMBER() As InArgument(Of System.Nullable(Of Boolean))

    Public Property SPOUSE_COPY_EMAILADDRESS() As InArgument(Of System.Nullable(Of Boolean))

    Public Property PRIMARYBUSINESSID() As InArgument(Of System.Nullable(Of Guid))

    Public Property PRIMARYBUSINESS_RELATIONSHIPTYPECODEID() As InArgument(Of System.Nullable(Of Guid))

    Public Property PRIMARYBUSINESS_RECIPROCALTYPECODEID() As InArgument(Of System.Nullable(Of Guid))

    Public Property PRIMARYBUSINESS_KEYNAME() As InArgument(Of String)

    ''' <summary>
    ''' The two PRIMARYBUSINESS_PHONE_ arguments are the only phone fields this class writes. There
    ''' is no phone argument for the constituent or for the spouse.
    ''' </summary>
    Public Property PRIMARYBUSINESS_PHONE_PHONETYPECODEID() As InArgument(Of System.Nullable(Of Guid))

    Public Property PRIMARYBUSINESS_PHONE_NUMBER() As InArgument(Of String)

    Public Property PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID() As InArgument(Of System.Nullable(Of Guid))

    Public Property PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS() As InArgument(Of String)

    Public Property PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID() As InArgument(Of System.Nullable(Of Guid))

    Public Property PRIMARYBUSINESS_ADDRESS_COUNTRYID() As InArgument(Of System.Nullable(Of Guid))

    Public Property PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK() As InArgument(Of String)

    Public Property PRIMARYBUSINESS_ADDRESS_CITY() As InArgument(Of String)

    Public Property PRIMARYBUSINESS_ADDRESS_STATEID() As InArgument(Of System.Nullable(Of Guid))

    Public Property PRIMARYBUSINESS_ADDRESS_POSTCODE() As InArgument(Of String)

    Public Property PRIMARYBUSINESS_ADDRESS_CART() As InArgument(Of String)

    Public Property PRIMARYBUSINESS_ADDRESS_DPC() As InArgument(Of String)

    Public Property PRIMARYBUSINESS_ADDRESS_LOT() As InArgument(Of String)

    Public Property PRIMARYBUSINESS_ADDRESS_DONOTMAIL() As InArgument(Of System.Nullable(Of Boolean))

    Public Property PRIMARYBUSINESS_INDUSTRYCODEID() As InArgument(Of System.Nullable(Of Guid))

    Public Property PRIMARYBUSINESS_NUMEMPLOYEES() As InArgument(Of System.Nullable(Of Int32))

    Public Property PRIMARYBUSINESS_NUMSUBSIDIARIES() As InArgument(Of System.Nullable(Of Int32))

    Public Property PRIMARYBUSINESS_WEBADDRESS() As InArgument(Of String)

    Public Property PRIMARYBUSINESS_PARENTCORPID() As InArgument(Of System.Nullable(Of Guid))

    Public Property CONSTIT_SECURITY_ATTRIBUTEID() As InArgument(Of System.Nullable(Of Guid))

    ''' <summary>
    ''' The three GROUP arguments sit together here but are assigned independently. For example,
    ''' binding only GROUPTYPEID to a new Guid keeps the loaded GROUPSTARTDATE and GROUPDESCRIPTION
    ''' on the row.
    ''' </summary>
    Public Property GROUPTYPEID() As InArgument(Of System.Nullable(Of Guid))

    Public Property GROUPSTARTDATE() As InArgument(Of System.Nullable(Of DateTime))

    Public Property GROUPDESCRIPTION() As InArgument(Of String)

    ''' <summary>
    ''' Declared here rather than next to ADDRESS_DONOTMAIL, and its assignment block also sits near
    ''' the end of the method. Moving the property or its block would not change the result.
    ''' </summary>
    Public Property ADDRESS_DONOTMAILREASONCODEID() As InArgument(Of System.Nullable(Of Guid))

    Public Property PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID() As InArgument(Of System.Nullable(Of Guid))

    ''' <summary>
    ''' The ACADEMICCATALOG IDs and the EDUCATIONAL code IDs are separate arguments. Binding a
    ''' catalog program ID does not clear a loaded program code, and binding a program code does not
    ''' clear a catalog program ID.
    ''' </summary>
    Public Property EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID() As InArgument(Of System.Nullable(Of Guid))

    Public Property EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID() As InArgument(Of System.Nullable(Of Guid))

    Public Property EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID() As InArgument(Of System.Nullable(Of Guid))

    Public Property EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID() As InArgument(Of System.Nullable(Of Guid))

    Public Property EDUCATIONALHISTORY_PREFERREDCLASSYEAR() As InArgument(Of System.Nullable(Of Int32))

    Public Property EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID() As InArgument(Of System.Nullable(Of Guid))

    Public Property EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE() As InArgument(Of FuzzyDate)

    ''' <summary>
    ''' Free text, copied as given. This class applies no length limit and no content check before
    ''' the text reaches the form data.
    ''' </summary>
    Public Property EDUCATIONALHISTORY_COMMENT() As InArgument(Of String)

    Public Property EDUCATIONALHISTORY_DATEGRADUATED() As InArgument(Of FuzzyDate)

    Public Property EDUCATIONALHISTORY_DATELEFT() As InArgument(Of FuzzyDate)

    Public Property EDUCATIONALHISTORY_LEVELCODEID() As InArgument(Of System.Nullable(Of Guid))

    Public Property EDUCATIONALHISTORY_REASONCODEID() As InArgument(Of System.Nullable(Of Guid))

    Public Property PRIMARYBUSINESS_ISPRIMARYORGANIZATION() As InArgument(Of System.Nullable(Of Boolean))

    Public Property ISPRIMARYORGANIZATION() As InArgument(Of System.Nullable(Of Boolean))

    ''' <summary>
    ''' Nullable(Of Guid). The ID is not looked up anywhere here, so the form data receives exactly
    ''' the Guid the expression yields.
    ''' </summary>
    Public Property CONSTITUENT_SITEID() As InArgument(Of System.Nullable(Of Guid))

    ''' <summary>
    ''' Copies every argument that has an expression onto fd, one field at a time. Each block
    ''' touches only its own field, so no field's value depends on another's here. No value is
    ''' validated, trimmed or range checked, and no related fields are checked against each other.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, _
                                                   ByVal fd As ConstituentBatchRowEditForm7Data)
      ' The test is on Expression, not on the evaluated value. A bound expression that yields
      ' Nothing still assigns Nothing and clears the loaded value. Only an argument without an
      ' expression skips the assignment. Testing Get(context) for Nothing instead would make it
      ' impossible to blank a field.
      If Me.ISORGANIZATION.Expression IsNot Nothing Then
        ' For the enum-typed arguments (this one, GENDERCODE, SPOUSE_GENDERCODE and
        ' EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE), a bound expression always writes an enum
        ' value, so the loaded value is replaced.
        fd.ISORGANIZATION = Me.ISORGANIZATION.Get(context)
      End If

      ' Strings are written as given. An empty string and Nothing are kept distinct, and neither
      ' is turned into the other.
      If Me.KEYNAME.Expression IsNot Nothing Then
        ' For example, take a row loaded with a key name and a first name. Binding only KEYNAME
        ' runs this block and skips the FIRSTNAME block, so the new key name ends up next to the
        ' old first name.
        fd.KEYNAME = Me.KEYNAME.Get(context)
      End If

      If Me.FIRSTNAME.Expression IsNot Nothing Then
        ' Get(context) returns the argument's value for the current execution. Separate runs of
        ' this activity can therefore write different first names to the same row.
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

      If Me.TITLECODEID.Expression IsNot Nothing Then
        ' A bound Nothing writes an empty Nullable(Of Guid) and removes the loaded title. A bound
        ' Guid replaces the loaded title with no lookup.
        fd.TITLECODEID = Me.TITLECODEID.Get(context)
      End If

      If Me.SUFFIXCODEID.Expression IsNot Nothing Then
        fd.SUFFIXCODEID = Me.SUFFIXCODEID.Get(context)
      End If

      ' FuzzyDate values pass through without any check here, so a partial date lands on the row
      ' exactly as the expression built it. The same holds for DECEASEDDATE, SPOUSE_BIRTHDATE and
      ' the EDUCATIONALHISTORY dates.
      If Me.BIRTHDATE.Expression IsNot Nothing Then
        fd.BIRTHDATE = Me.BIRTHDATE.Get(context)
      End If

      If Me.GENDERCODE.Expression IsNot Nothing Then
        fd.GENDERCODE = Me.GENDERCODE.Get(context)
      End If

      ' Person fields above and organization fields from here on are assigned regardless of
      ' ISORGANIZATION, so both sets can be changed in one run.
      If Me.WEBADDRESS.Expression IsNot Nothing Then
        fd.WEBADDRESS = Me.WEBADDRESS.Get(context)
      End If

      If Me.INDUSTRYCODEID.Expression IsNot Nothing Then
        ' Binding INDUSTRYCODEID changes only the constituent's own industry.
        ' PRIMARYBUSINESS_INDUSTRYCODEID further down keeps its loaded value unless its own
        ' argument is bound.
        fd.INDUSTRYCODEID = Me.INDUSTRYCODEID.Get(context)
      End If

      If Me.PARENTCORPID.Expression IsNot Nothing Then
        ' The parent organization ID is stored as bound. It is not compared with
        ' PRIMARYBUSINESS_PARENTCORPID or PRIMARYBUSINESSID.
        fd.PARENTCORPID = Me.PARENTCORPID.Get(context)
      End If

      ' Counts are copied unchecked. A negative or zero value from the expression reaches fd
      ' unchanged, and Nothing clears the count.
      If Me.NUMEMPLOYEES.Expression IsNot Nothing Then
        fd.NUMEMPLOYEES = Me.NUMEMPLOYEES.Get(context)
      End If

      If Me.NUMSUBSIDIARIES.Expression IsNot Nothing Then
        ' Independent of NUMEMPLOYEES. For example, binding NUMSUBSIDIARIES to 5 while
        ' NUMEMPLOYEES stays unbound gives a row with 5 subsidiaries and the employee count that
        ' was loaded.
        fd.NUMSUBSIDIARIES = Me.NUMSUBSIDIARIES.Get(context)
      End If

      If Me.ADDRESS_ADDRESSTYPECODEID.Expression IsNot Nothing Then
        fd.ADDRESS_ADDRESSTYPECODEID = Me.ADDRESS_ADDRESSTYPECODEID.Get(context)
      End If

      If Me.ADDRESS_COUNTRYID.Expression IsNot Nothing Then
        ' A new country does not reset the region fields. Binding only ADDRESS_COUNTRYID keeps the
        ' loaded ADDRESS_STATEID and ADDRESS_COUNTYCODEID, even if they belonged to the old
        ' country.
        fd.ADDRESS_COUNTRYID = Me.ADDRESS_COUNTRYID.Get(context)
      End If

      If Me.ADDRESS_ADDRESSBLOCK.Expression IsNot Nothing Then
        fd.ADDRESS_ADDRESSBLOCK = Me.ADDRESS_ADDRESSBLOCK.Get(context)
      End If

      If Me.ADDRESS_CITY.Expression IsNot Nothing Then
        ' For example, binding ADDRESS_CITY while leaving ADDRESS_POSTCODE unbound replaces the
        ' city and keeps the loaded postcode. Nothing here reconciles the two values.
        fd.ADDRESS_CITY = Me.ADDRESS_CITY.Get(context)
      End If

      If Me.ADDRESS_STATEID.Expression IsNot Nothing Then
        fd.ADDRESS_STATEID = Me.ADDRESS_STATEID.Get(context)
      End If

      If Me.ADDRESS_POSTCODE.Expression IsNot Nothing Then
        fd.ADDRESS_POSTCODE = Me.ADDRESS_POSTCODE.Get(context)
      End If

      ' ADDRESS_DONOTMAIL and ADDRESS_DONOTMAILREASONCODEID are assigned independently. Binding
      ' only the flag leaves the loaded reason in place, and binding only the reason leaves the
      ' loaded flag.
      If Me.ADDRESS_DONOTMAIL.Expression IsNot Nothing Then
        fd.ADDRESS_DONOTMAIL = Me.ADDRESS_DONOTMAIL.Get(context)
      End If

      If Me.ADDRESS_COUNTYCODEID.Expression IsNot Nothing Then
        fd.ADDRESS_COUNTYCODEID = Me.ADDRESS_COUNTYCODEID.Get(context)
      End If

      ' The validation-related address fields (this flag, ADDRESS_LASTVALIDATIONATTEMPTDATE,
      ' ADDRESS_VALIDATIONMESSAGE and ADDRESS_CERTIFICATIONDATA) are plain copies. Changing the
      ' address lines does not reset them here.
      If Me.ADDRESS_OMITFROMVALIDATION.Expression IsNot Nothing Then
        fd.ADDRESS_OMITFROMVALIDATION = Me.ADDRESS_OMITFROMVALIDATION.Get(context)
      End If

      If Me.ADDRESS_CONGRESSIONALDISTRICTCODEID.Expression IsNot Nothing Then
        ' ADDRESS_CONGRESSIONALDISTRICTCODEID and the district and precinct code IDs after it are
        ' copied one by one. None of them is worked out from the address lines or from
        ' ADDRESS_STATEID.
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

      If Me.ADDRESS_LASTVALIDATIONATTEMPTDATE.Expression IsNot Nothing Then
        ' The timestamp is stored exactly as bound. This method does not set it to the current
        ' time when the address changes.
        fd.ADDRESS_LASTVALIDATIONATTEMPTDATE = Me.ADDRESS_LASTVALIDATIONATTEMPTDATE.Get(context)
      End If

      If Me.ADDRESS_VALIDATIONMESSAGE.Expression IsNot Nothing Then
        ' A bound message replaces the loaded text as a whole. Nothing is added to the earlier
        ' message, and a bound Nothing removes it.
        fd.ADDRESS_VALIDATIONMESSAGE = Me.ADDRESS_VALIDATIONMESSAGE.Get(context)
      End If

      If Me.ADDRESS_CERTIFICATIONDATA.Expression IsNot Nothing Then
        fd.ADDRESS_CERTIFICATIONDATA = Me.ADDRESS_CERTIFICATIONDATA.Get(context)
      End If

      If Me.EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression IsNot Nothing Then
        ' Binding only the type code changes the type of the loaded email address. The address
        ' string itself stays unless EMAILADDRESS_EMAILADDRESS is bound too.
        fd.EMAILADDRESS_EMAILADDRESSTYPECODEID = Me.EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
      End If

      If Me.EMAILADDRESS_EMAILADDRESS.Expression IsNot Nothing Then
        fd.EMAILADDRESS_EMAILADDRESS = Me.EMAILADDRESS_EMAILADDRESS.Get(context)
      End If

      If Me.CUSTOMIDENTIFIER.Expression IsNot Nothing Then
        ' The identifier is written as given. Nothing in this class compares it with other rows or
        ' with other identifiers on the same row.
        fd.CUSTOMIDENTIFIER = Me.CUSTOMIDENTIFIER.Get(context)
      End If

      If Me.SEQUENCE.Expression IsNot Nothing Then
        ' No range check. Binding 0 stores 0, binding -3 stores -3, and binding Nothing leaves the
        ' sequence empty.
        fd.SEQUENCE = Me.SEQUENCE.Get(context)
      End If

      If Me.ADDRESS_CART.Expression IsNot Nothing Then
        ' ADDRESS_CART, ADDRESS_DPC and ADDRESS_LOT are stored exactly as bound. They are not
        ' worked out from ADDRESS_POSTCODE or ADDRESS_ADDRESSBLOCK.
        fd.ADDRESS_CART = Me.ADDRESS_CART.Get(context)
      End If

      If Me.ADDRESS_DPC.Expression IsNot Nothing Then
        fd.ADDRESS_DPC = Me.ADDRESS_DPC.Get(context)
      End If

      If Me.ADDRESS_LOT.Expression IsNot Nothing Then
        fd.ADDRESS_LOT = Me.ADDRESS_LOT.Get(context)
      End If

      ' ADDRESS_STARTDATE and ADDRESS_ENDDATE are MonthDay values. They are copied without
      ' comparing start to end.
      If Me.ADDRESS_STARTDATE.Expression IsNot Nothing Then
        fd.ADDRESS_STARTDATE = Me.ADDRESS_STARTDATE.Get(context)
      End If

      If Me.ADDRESS_ENDDATE.Expression IsNot Nothing Then
        ' Binding only ADDRESS_ENDDATE keeps the loaded ADDRESS_STARTDATE, so the two dates on the
        ' row can come from different sources.
        fd.ADDRESS_ENDDATE = Me.ADDRESS_ENDDATE.Get(context)
      End If

      If Me.PRIMARYADDRESSEE_NAMEFORMATTYPECODEID.Expression IsNot Nothing Then
        fd.PRIMARYADDRESSEE_NAMEFORMATTYPECODEID = Me.PRIMARYADDRESSEE_NAMEFORMATTYPECODEID.Get(context)
      End If

      If Me.PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID.Expression IsNot Nothing Then
        fd.PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID = Me.PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID.Get(context)
      End If

      If Me.PRIMARYSALUTATION_NAMEFORMATTYPECODEID.Expression IsNot Nothing Then
        ' The salutation format IDs are assigned independently of the addressee IDs above. Binding
        ' the addressee type does not change the salutation type, and binding the salutation type
        ' does not change the addressee type.
        fd.PRIMARYSALUTATION_NAMEFORMATTYPECODEID = Me.PRIMARYSALUTATION_NAMEFORMATTYPECODEID.Get(context)
      End If

      If Me.PRIMARYSALUTATION_NAMEFORMATFUNCTIONID.Expression IsNot Nothing Then
        fd.PRIMARYSALUTATION_NAMEFORMATFUNCTIONID = Me.PRIMARYSALUTATION_NAMEFORMATFUNCTIONID.Get(context)
      End If

      ' ISDECEASED and DECEASEDDATE are independent. Setting the flag to False does not clear a
      ' loaded DECEASEDDATE unless that argument is bound as well.
      If Me.ISDECEASED.Expression IsNot Nothing Then
        fd.ISDECEASED = Me.ISDECEASED.Get(context)
      End If

      If Me.DECEASEDDATE.Expression IsNot Nothing Then
        fd.DECEASEDDATE = Me.DECEASEDDATE.Get(context)
      End If

      If Me.EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID.Expression IsNot Nothing Then
        fd.EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID = Me.EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID.Get(context)
      End If

      ' Educational history fields are assigned one by one. Binding
      ' EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID alone keeps every other loaded education value
      ' for the new institution.
      If Me.EDUCATIONALHISTORY_ISPRIMARYRECORD.Expression IsNot Nothing Then
        ' Only this row's flag is written. A bound True is not checked against any other
        ' educational record.
        fd.EDUCATIONALHISTORY_ISPRIMARYRECORD = Me.EDUCATIONALHISTORY_ISPRIMARYRECORD.Get(context)
      End If

      If Me.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE.Expression IsNot Nothing Then
        fd.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE = Me.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE.Get(context)
      End If

      If Me.EDUCATIONALHISTORY_CLASSOF.Expression IsNot Nothing Then
        ' Copied unchecked and not compared with EDUCATIONALHISTORY_PREFERREDCLASSYEAR. Binding
        ' 2001 here and 1999 there stores both numbers as given.
        fd.EDUCATIONALHISTORY_CLASSOF = Me.EDUCATIONALHISTORY_CLASSOF.Get(context)
      End If

      If Me.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID.Expression IsNot Nothing Then
        fd.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID = Me.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID.Get(context)
      End If

      If Me.EDUCATIONALHISTORY_STARTDATE.Expression IsNot Nothing Then
        ' Not compared with EDUCATIONALHISTORY_DATEGRADUATED or EDUCATIONALHISTORY_DATELEFT. A
        ' start date later than the graduation date reaches the form data unchanged.
        fd.EDUCATIONALHISTORY_STARTDATE = Me.EDUCATIONALHISTORY_STARTDATE.Get(context)
      End If

      ' Changing SPOUSEID does not clear the loaded SPOUSE_ name, gender and email fields. Bind
      ' those too if they must match the new spouse.
      If Me.SPOUSEID.Expression IsNot Nothing Then
        fd.SPOUSEID = Me.SPOUSEID.Get(context)
      End If

      If Me.SPOUSE_RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then
        ' The relationship type and the reciprocal type are set by separate bindings. Binding one
        ' neither derives nor clears the other.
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

      If Me.SPOUSE_GENDERCODE.Expression IsNot Nothing Then
        fd.SPOUSE_GENDERCODE = Me.SPOUSE_GENDERCODE.Get(context)
      End If

      If Me.SPOUSE_BIRTHDATE.Expression IsNot Nothing Then
        fd.SPOUSE_BIRTHDATE = Me.SPOUSE_BIRTHDATE.Get(context)
      End If

      If Me.SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression IsNot Nothing Then
        ' As with the constituent's email, binding only the spouse email type keeps the loaded
        ' spouse address string, and binding only the address keeps the loaded type.
        fd.SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID = Me.SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
      End If

      If Me.SPOUSE_EMAILADDRESS_EMAILADDRESS.Expression IsNot Nothing Then
        fd.SPOUSE_EMAILADDRESS_EMAILADDRESS = Me.SPOUSE_EMAILADDRESS_EMAILADDRESS.Get(context)
      End If

      ' The three SPOUSE_COPY_ flags are copied like any other nullable Boolean. A bound Nothing
      ' clears a loaded True or False.
      If Me.SPOUSE_COPY_ADDRESS.Expression IsNot Nothing Then
        fd.SPOUSE_COPY_ADDRESS = Me.SPOUSE_COPY_ADDRESS.Get(context)
      End If

      If Me.SPOUSE_COPY_PHONENUMBER.Expression IsNot Nothing Then
        fd.SPOUSE_COPY_PHONENUMBER = Me.SPOUSE_COPY_PHONENUMBER.Get(context)
      End If

      If Me.SPOUSE_COPY_EMAILADDRESS.Expression IsNot Nothing Then
        fd.SPOUSE_COPY_EMAILADDRESS = Me.SPOUSE_COPY_EMAILADDRESS.Get(context)
      End If

      ' As with SPOUSEID, a new PRIMARYBUSINESSID keeps the loaded PRIMARYBUSINESS_ phone, email,
      ' address and organization fields unless those arguments are bound.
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
        ' This field is independent of KEYNAME. Binding the constituent's own key name never fills
        ' the business key name, whatever ISORGANIZATION holds.
        fd.PRIMARYBUSINESS_KEYNAME = Me.PRIMARYBUSINESS_KEYNAME.Get(context)
      End If

      If Me.PRIMARYBUSINESS_PHONE_PHONETYPECODEID.Expression IsNot Nothing Then
        fd.PRIMARYBUSINESS_PHONE_PHONETYPECODEID = Me.PRIMARYBUSINESS_PHONE_PHONETYPECODEID.Get(context)
      End If

      If Me.PRIMARYBUSINESS_PHONE_NUMBER.Expression IsNot Nothing Then
        ' The number is a String written without formatting or digit checks. The phone type code
        ' above keeps its loaded value unless it is bound too.
        fd.PRIMARYBUSINESS_PHONE_NUMBER = Me.PRIMARYBUSINESS_PHONE_NUMBER.Get(context)
      End If

      If Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression IsNot Nothing Then
        fd.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID = Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
      End If

      If Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS.Expression IsNot Nothing Then
        fd.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS = Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS.Get(context)
      End If

      If Me.PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID.Expression IsNot Nothing Then
        fd.PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID = Me.PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID.Get(context)
      End If

      If Me.PRIMARYBUSINESS_ADDRESS_COUNTRYID.Expression IsNot Nothing Then
        ' A new business country keeps the loaded business state. PRIMARYBUSINESS_ADDRESS_STATEID
        ' has to be bound as well to change it.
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

      ' PRIMARYBUSINESS_ADDRESS_DONOTMAIL pairs with PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID
      ' further down, and they follow the same independent rule as the constituent address pair.
      If Me.PRIMARYBUSINESS_ADDRESS_DONOTMAIL.Expression IsNot Nothing Then
        fd.PRIMARYBUSINESS_ADDRESS_DONOTMAIL = Me.PRIMARYBUSINESS_ADDRESS_DONOTMAIL.Get(context)
      End If

      If Me.PRIMARYBUSINESS_INDUSTRYCODEID.Expression IsNot Nothing Then
        fd.PRIMARYBUSINESS_INDUSTRYCODEID = Me.PRIMARYBUSINESS_INDUSTRYCODEID.Get(context)
      End If

      If Me.PRIMARYBUSINESS_NUMEMPLOYEES.Expression IsNot Nothing Then
        ' The business counts are separate from NUMEMPLOYEES and NUMSUBSIDIARIES. Binding the
        ' constituent's counts leaves these as loaded, and binding these leaves the constituent's
        ' counts as loaded.
        fd.PRIMARYBUSINESS_NUMEMPLOYEES = Me.PRIMARYBUSINESS_NUMEMPLOYEES.Get(context)
      End If

      If Me.PRIMARYBUSINESS_NUMSUBSIDIARIES.Expression IsNot Nothing Then
        fd.PRIMARYBUSINESS_NUMSUBSIDIARIES = Me.PRIMARYBUSINESS_NUMSUBSIDIARIES.Get(context)
      End If

      If Me.PRIMARYBUSINESS_WEBADDRESS.Expression IsNot Nothing Then
        ' Separate from WEBADDRESS. The business web address is not filled from the constituent's
        ' web address, and the constituent's web address is not filled from this one.
        fd.PRIMARYBUSINESS_WEBADDRESS = Me.PRIMARYBUSINESS_WEBADDRESS.Get(context)
      End If

      If Me.PRIMARYBUSINESS_PARENTCORPID.Expression IsNot Nothing Then
        ' Stored as bound. It is not compared with PARENTCORPID or PRIMARYBUSINESSID, so the
        ' business can get the same parent as the constituent or a different one.
        fd.PRIMARYBUSINESS_PARENTCORPID = Me.PRIMARYBUSINESS_PARENTCORPID.Get(context)
      End If

      ' The security attribute is assigned like every other field here, with no check on the
      ' value.
      If Me.CONSTIT_SECURITY_ATTRIBUTEID.Expression IsNot Nothing Then
        fd.CONSTIT_SECURITY_ATTRIBUTEID = Me.CONSTIT_SECURITY_ATTRIBUTEID.Get(context)
      End If

      If Me.GROUPTYPEID.Expression IsNot Nothing Then
        fd.GROUPTYPEID = Me.GROUPTYPEID.Get(context)
      End If

      If Me.GROUPSTARTDATE.Expression IsNot Nothing Then
        ' The start date keeps whatever time of day the bound DateTime carries. It is not compared
        ' with any other date argument.
        fd.GROUPSTARTDATE = Me.GROUPSTARTDATE.Get(context)
      End If

      If Me.GROUPDESCRIPTION.Expression IsNot Nothing Then
        fd.GROUPDESCRIPTION = Me.GROUPDESCRIPTION.Get(context)
      End If

      If Me.ADDRESS_DONOTMAILREASONCODEID.Expression IsNot Nothing Then
        fd.ADDRESS_DONOTMAILREASONCODEID = Me.ADDRESS_DONOTMAILREASONCODEID.Get(context)
      End If

      If Me.PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID.Expression IsNot Nothing Then
        ' Binding this reason code changes only the business address. The constituent's
        ' ADDRESS_DONOTMAILREASONCODEID block above neither reads this value nor writes it.
        fd.PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID = Me.PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID.Get(context)
      End If

      If Me.EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID.Expression IsNot Nothing Then
        fd.EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID = Me.EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID.Get(context)
      End If

      If Me.EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID.Expression IsNot Nothing Then
        fd.EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID = Me.EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID.Get(context)
      End If

      If Me.EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID.Expression IsNot Nothing Then
        ' EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID and
        ' EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID are separate fields. Each keeps its loaded
        ' value unless its own argument is bound.
        fd.EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID = Me.EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID.Get(context)
      End If

      If Me.EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID.Expression IsNot Nothing Then
        fd.EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID = Me.EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID.Get(context)
      End If

      If Me.EDUCATIONALHISTORY_PREFERREDCLASSYEAR.Expression IsNot Nothing Then
        ' No link to EDUCATIONALHISTORY_CLASSOF is enforced. Binding a preferred year of 0 stores
        ' 0, and the class year stays as loaded.
        fd.EDUCATIONALHISTORY_PREFERREDCLASSYEAR = Me.EDUCATIONALHISTORY_PREFERREDCLASSYEAR.Get(context)
      End If

      If Me.EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID.Expression IsNot Nothing Then
        fd.EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID = Me.EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID.Get(context)
      End If

      If Me.EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE.Expression IsNot Nothing Then
        fd.EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE = Me.EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE.Get(context)
      End If

      If Me.EDUCATIONALHISTORY_COMMENT.Expression IsNot Nothing Then
        fd.EDUCATIONALHISTORY_COMMENT = Me.EDUCATIONALHISTORY_COMMENT.Get(context)
      End If

      If Me.EDUCATIONALHISTORY_DATEGRADUATED.Expression IsNot Nothing Then
        fd.EDUCATIONALHISTORY_DATEGRADUATED = Me.EDUCATIONALHISTORY_DATEGRADUATED.Get(context)
      End If

      If Me.EDUCATIONALHISTORY_DATELEFT.Expression IsNot Nothing Then
        ' EDUCATIONALHISTORY_DATEGRADUATED and EDUCATIONALHISTORY_DATELEFT can both be bound in
        ' one run. Neither clears the other, so a row can end up with both dates set.
        fd.EDUCATIONALHISTORY_DATELEFT = Me.EDUCATIONALHISTORY_DATELEFT.Get(context)
      End If

      If Me.EDUCATIONALHISTORY_LEVELCODEID.Expression IsNot Nothing Then
        fd.EDUCATIONALHISTORY_LEVELCODEID = Me.EDUCATIONALHISTORY_LEVELCODEID.Get(context)
      End If

      If Me.EDUCATIONALHISTORY_REASONCODEID.Expression IsNot Nothing Then
        ' The level and reason codes are copied independently. Binding a reason keeps the loaded
        ' level, and binding a level keeps the loaded reason.
        fd.EDUCATIONALHISTORY_REASONCODEID = Me.EDUCATIONALHISTORY_REASONCODEID.Get(context)
      End If

      ' PRIMARYBUSINESS_ISPRIMARYORGANIZATION and ISPRIMARYORGANIZATION are separate fields.
      ' Setting one does not change the other.
      If Me.PRIMARYBUSINESS_ISPRIMARYORGANIZATION.Expression IsNot Nothing Then
        fd.PRIMARYBUSINESS_ISPRIMARYORGANIZATION = Me.PRIMARYBUSINESS_ISPRIMARYORGANIZATION.Get(context)
      End If

      If Me.ISPRIMARYORGANIZATION.Expression IsNot Nothing Then
        ' Binding ISPRIMARYORGANIZATION does not touch ISORGANIZATION. That field is set only by
        ' the first block of this method.
        fd.ISPRIMARYORGANIZATION = Me.ISPRIMARYORGANIZATION.Get(context)
      End If

      ' The site is copied unchecked, and a bound Nothing clears the loaded site.
      If Me.CONSTITUENT_SITEID.Expression IsNot Nothing Then
        fd.CONSTITUENT_SITEID = Me.CONSTITUENT_SITEID.Get(context)
      End If

    End Sub

    ''' <summary>
    ''' Loads the row identified by recordId through the web API provider. The result is the form
    ''' data the assignments above are applied to. recordId is passed through unchanged, with no
    ''' check here for empty or malformed values.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad( _
    ByVal context As System.Activities.CodeActivityContext, _
    ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, _
    ByVal recordId As String) As ConstituentBatchRowEditForm7Data

      ' The Global-qualified path is required because this activity class has the same name as the
      ' web API client class. An unqualified ConstituentBatchRowEditForm7 inside this class
      ' resolves to the activity itself, which has no LoadData.
      Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentBatchRow.ConstituentBatchRowEditForm7.LoadData(provider, recordId)

    End Function

    ''' <summary>
    ''' The catalog spec name, description and record type are fixed strings, so every instance
    ''' reports the same values.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        ' The spec name is not passed to LoadData. The load in ExecuteDataFormLoad depends only on
        ' provider and recordId.
        Return "Constituent Batch Row Edit Form 7"
      End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        ' The description is a fixed literal. Neither ExecuteDataFormLoad nor
        ' AssignValuesToFormData uses it.
        Return "Edit Dataform for Constituent batch records."
      End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
        ' The record type is not checked against recordId in ExecuteDataFormLoad. Any record ID is
        ' passed to LoadData regardless of this value.
        Return "Constituent Batch Row"
      End Get
    End Property

  End Class

End Namespace

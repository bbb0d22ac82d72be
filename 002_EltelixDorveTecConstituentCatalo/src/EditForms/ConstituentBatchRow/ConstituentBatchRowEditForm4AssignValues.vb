' Copies values from this workflow activity's bound input arguments onto a
' ConstituentBatchRowEditForm4Data instance that the base class hands in. The class declares one
' InArgument property for each form field it can set, and its single override,
' AssignValuesToFormData, goes through them in declaration order. A field is written only when its
' argument has an expression bound. Unbound arguments leave the matching form data member exactly
' as it was on entry, so the activity works as a partial update rather than a full overwrite.
' Apart from the argument bindings, the class keeps no state of its own.
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebApi
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentBatchRow


Namespace EditForms.ConstituentBatchRow

  ''' <summary>
  ''' The attribute gives the workflow designer the resource name of the toolbox image and the
  ''' caption text for this activity. Renaming the image resource without updating this string
  ''' breaks only the icon lookup, not the assignment logic below.
  ''' </summary>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentBatchRowEditForm4 (Assign Values)")>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
  Public NotInheritable Class ConstituentBatchRowEditForm4AssignValues
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.FormDataAssignValues(Of ConstituentBatchRowEditForm4Data)
    ''' <summary>
    ''' Each property is an InArgument, so in a workflow it is either bound to an expression or left
    ''' empty, and the method checks the binding, not the value. Each property's type matches the
    ''' same-named member on the form data class, so every assignment compiles without conversion.
    ''' ISORGANIZATION uses a type nested in that data class.
    ''' </summary>
    Public Property [ISORGANIZATION]() As InArgument(Of ConstituentBatchRowEditForm4Data.ISORGANIZATIONVALUES)
    ''' <summary>
    ''' String arguments pass through unchanged: a bound expression yielding Nothing or an empty
    ''' string is written as is, with no trimming or validation in this class. For example, binding
    ''' KEYNAME to "  Smith " stores "  Smith " with its spaces.
    ''' </summary>
    Public Property [KEYNAME]() As InArgument(Of String)
    Public Property [FIRSTNAME]() As InArgument(Of String)
    Public Property [MIDDLENAME]() As InArgument(Of String)
    Public Property [MAIDENNAME]() As InArgument(Of String)
    Public Property [NICKNAME]() As InArgument(Of String)
    ''' <summary>
    ''' A Nullable(Of Guid) argument bound to an expression that yields Nothing clears the id on the
    ''' form data. Leaving the argument unbound keeps the id it already had, so only an unbound
    ''' argument preserves an existing id.
    ''' </summary>
    Public Property [TITLECODEID]() As InArgument(Of System.Nullable(Of System.Guid))
    Public Property [SUFFIXCODEID]() As InArgument(Of System.Nullable(Of System.Guid))
    ''' <summary>
    ''' FuzzyDate values are copied across as the expression returns them, with no conversion or
    ''' range check in this method.
    ''' </summary>
    Public Property [BIRTHDATE]() As InArgument(Of FuzzyDate)
    Public Property [GENDERCODE]() As InArgument(Of ConstituentBatchRowEditForm4Data.GENDERCODEVALUES)
    Public Property [WEBADDRESS]() As InArgument(Of String)
    Public Property [INDUSTRYCODEID]() As InArgument(Of System.Nullable(Of System.Guid))
    Public Property [PARENTCORPID]() As InArgument(Of System.Nullable(Of System.Guid))
    ''' <summary>
    ''' The integer counts are nullable and unchecked here. A bound value of -5 or 0 is written
    ''' exactly as given, and a bound Nothing clears the count.
    ''' </summary>
    Public Property [NUMEMPLOYEES]() As InArgument(Of System.Nullable(Of Integer))
    Public Property [NUMSUBSIDIARIES]() As InArgument(Of System.Nullable(Of Integer))
    ''' <summary>
    ''' Each address member is handled by its own block, independent of the others. Binding only
    ''' ADDRESS_CITY, for instance, updates the city while the country, state and postcode keep
    ''' their previous values, so the caller is responsible for binding a consistent set.
    ''' </summary>
    Public Property [ADDRESS_ADDRESSTYPECODEID]() As InArgument(Of System.Nullable(Of System.Guid))
    Public Property [ADDRESS_COUNTRYID]() As InArgument(Of System.Nullable(Of System.Guid))
    Public Property [ADDRESS_ADDRESSBLOCK]() As InArgument(Of String)
    Public Property [ADDRESS_CITY]() As InArgument(Of String)
    Public Property [ADDRESS_STATEID]() As InArgument(Of System.Nullable(Of System.Guid))
    Public Property [ADDRESS_POSTCODE]() As InArgument(Of String)
    ''' <summary>
    ''' Nullable(Of Boolean) arguments give three outcomes. Unbound leaves the flag alone, True or
    ''' False sets it, and a bound Nothing writes Nothing.
    ''' </summary>
    Public Property [ADDRESS_DONOTMAIL]() As InArgument(Of System.Nullable(Of Boolean))
    Public Property [ADDRESS_COUNTYCODEID]() As InArgument(Of System.Nullable(Of System.Guid))
    Public Property [ADDRESS_OMITFROMVALIDATION]() As InArgument(Of System.Nullable(Of Boolean))
    Public Property [ADDRESS_CONGRESSIONALDISTRICTCODEID]() As InArgument(Of System.Nullable(Of System.Guid))
    Public Property [ADDRESS_STATEHOUSEDISTRICTCODEID]() As InArgument(Of System.Nullable(Of System.Guid))
    Public Property [ADDRESS_STATESENATEDISTRICTCODEID]() As InArgument(Of System.Nullable(Of System.Guid))
    Public Property [ADDRESS_LOCALPRECINCTCODEID]() As InArgument(Of System.Nullable(Of System.Guid))
    Public Property [ADDRESS_INFOSOURCECODEID]() As InArgument(Of System.Nullable(Of System.Guid))
    Public Property [ADDRESS_REGIONCODEID]() As InArgument(Of System.Nullable(Of System.Guid))
    ''' <summary>
    ''' The date is assigned as the expression produces it. This method applies no time zone or
    ''' date-only adjustment.
    ''' </summary>
    Public Property [ADDRESS_LASTVALIDATIONATTEMPTDATE]() As InArgument(Of System.Nullable(Of Date))
    Public Property [ADDRESS_VALIDATIONMESSAGE]() As InArgument(Of String)
    ''' <summary>
    ''' This member is a nullable integer like the counts above and is copied without
    ''' interpretation.
    ''' </summary>
    Public Property [ADDRESS_CERTIFICATIONDATA]() As InArgument(Of System.Nullable(Of Integer))
    Public Property [EMAILADDRESS_EMAILADDRESSTYPECODEID]() As InArgument(Of System.Nullable(Of System.Guid))
    Public Property [EMAILADDRESS_EMAILADDRESS]() As InArgument(Of String)
    ''' <summary>
    ''' CUSTOMIDENTIFIER and SEQUENCE follow the same bound-or-skip rule as every other field, and
    ''' nothing here checks them for uniqueness or ordering across rows.
    ''' </summary>
    Public Property [CUSTOMIDENTIFIER]() As InArgument(Of String)
    Public Property [SEQUENCE]() As InArgument(Of System.Nullable(Of Integer))
    ''' <summary>
    ''' These three address strings are copied verbatim, the same way as the other address strings.
    ''' </summary>
    Public Property [ADDRESS_CART]() As InArgument(Of String)
    Public Property [ADDRESS_DPC]() As InArgument(Of String)
    Public Property [ADDRESS_LOT]() As InArgument(Of String)
    ''' <summary>
    ''' The start and end MonthDay values are assigned separately, so this method does not check
    ''' that the start comes before the end.
    ''' </summary>
    Public Property [ADDRESS_STARTDATE]() As InArgument(Of MonthDay)
    Public Property [ADDRESS_ENDDATE]() As InArgument(Of MonthDay)
    ''' <summary>
    ''' The addressee and salutation settings each have a type id and a function id, set by separate
    ''' blocks. Binding one id and not the other leaves the other at its prior value.
    ''' </summary>
    Public Property [PRIMARYADDRESSEE_NAMEFORMATTYPECODEID]() As InArgument(Of System.Nullable(Of System.Guid))
    Public Property [PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID]() As InArgument(Of System.Nullable(Of System.Guid))
    Public Property [PRIMARYSALUTATION_NAMEFORMATTYPECODEID]() As InArgument(Of System.Nullable(Of System.Guid))
    Public Property [PRIMARYSALUTATION_NAMEFORMATFUNCTIONID]() As InArgument(Of System.Nullable(Of System.Guid))
    ''' <summary>
    ''' ISDECEASED and DECEASEDDATE are independent here. A bound date with an unbound flag, or the
    ''' reverse, is accepted by this method without any cross-check.
    ''' </summary>
    Public Property [ISDECEASED]() As InArgument(Of System.Nullable(Of Boolean))
    Public Property [DECEASEDDATE]() As InArgument(Of FuzzyDate)
    ''' <summary>
    ''' The educational history arguments fill one set of education members on the form data, each
    ''' copied on its own.
    ''' </summary>
    Public Property [EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID]() As InArgument(Of System.Nullable(Of System.Guid))
    Public Property [EDUCATIONALHISTORY_ISPRIMARYRECORD]() As InArgument(Of System.Nullable(Of Boolean))
    Public Property [EDUCATIONALHISTORY_EDUCATIONALHISTORYTYPECODEID]() As InArgument(Of System.Nullable(Of System.Guid))
    Public Property [EDUCATIONALHISTORY_EDUCATIONALHISTORYSTATUSCODEID]() As InArgument(Of System.Nullable(Of System.Guid))
    Public Property [EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE]() As InArgument(Of ConstituentBatchRowEditForm4Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES)
    Public Property [EDUCATIONALHISTORY_CLASSOF]() As InArgument(Of System.Nullable(Of Integer))
    Public Property [EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID]() As InArgument(Of System.Nullable(Of System.Guid))
    ''' <summary>
    ''' EDUCATIONALHISTORY_GPA is a plain Decimal, not a nullable one, so a bound expression cannot
    ''' clear it to Nothing. In Visual Basic, an expression that evaluates to Nothing for a Decimal
    ''' yields 0, and 0 is then written. Only leaving the argument unbound keeps the existing value.
    ''' </summary>
    Public Property [EDUCATIONALHISTORY_GPA]() As InArgument(Of Decimal)
    Public Property [EDUCATIONALHISTORY_STARTDATE]() As InArgument(Of FuzzyDate)
    Public Property [EDUCATIONALHISTORY_ENDDATE]() As InArgument(Of FuzzyDate)
    Public Property [EDUCATIONALHISTORY_KNOWNNAME]() As InArgument(Of String)
    Public Property [EDUCATIONALHISTORY_FRATERNITY]() As InArgument(Of String)
    ''' <summary>
    ''' The spouse arguments mirror the main name, title, suffix, gender, birth date and email
    ''' fields under a SPOUSE_ prefix. They are copied the same way, with no link to the values set
    ''' above.
    ''' </summary>
    Public Property [SPOUSEID]() As InArgument(Of System.Nullable(Of System.Guid))
    Public Property [SPOUSE_RELATIONSHIPTYPECODEID]() As InArgument(Of System.Nullable(Of System.Guid))
    Public Property [SPOUSE_RECIPROCALTYPECODEID]() As InArgument(Of System.Nullable(Of System.Guid))
    Public Property [SPOUSE_KEYNAME]() As InArgument(Of String)
    Public Property [SPOUSE_FIRSTNAME]() As InArgument(Of String)
    Public Property [SPOUSE_MIDDLENAME]() As InArgument(Of String)
    Public Property [SPOUSE_MAIDENNAME]() As InArgument(Of String)
    Public Property [SPOUSE_NICKNAME]() As InArgument(Of String)
    Public Property [SPOUSE_TITLECODEID]() As InArgument(Of System.Nullable(Of System.Guid))
    Public Property [SPOUSE_SUFFIXCODEID]() As InArgument(Of System.Nullable(Of System.Guid))
    Public Property [SPOUSE_GENDERCODE]() As InArgument(Of ConstituentBatchRowEditForm4Data.SPOUSE_GENDERCODEVALUES)
    Public Property [SPOUSE_BIRTHDATE]() As InArgument(Of FuzzyDate)
    Public Property [SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID]() As InArgument(Of System.Nullable(Of System.Guid))
    Public Property [SPOUSE_EMAILADDRESS_EMAILADDRESS]() As InArgument(Of String)
    ''' <summary>
    ''' The three copy flags are nullable booleans and are only stored on the form data. This class
    ''' does not copy any address, phone or email itself.
    ''' </summary>
    Public Property [SPOUSE_COPY_ADDRESS]() As InArgument(Of System.Nullable(Of Boolean))
    Public Property [SPOUSE_COPY_PHONENUMBER]() As InArgument(Of System.Nullable(Of Boolean))
    Public Property [SPOUSE_COPY_EMAILADDRESS]() As InArgument(Of System.Nullable(Of Boolean))
    ''' <summary>
    ''' The primary business arguments mirror the organisation, phone, email and address fields
    ''' under a PRIMARYBUSINESS_ prefix, and each is set only when bound.
    ''' </summary>
    Public Property [PRIMARYBUSINESSID]() As InArgument(Of System.Nullable(Of System.Guid))
    Public Property [PRIMARYBUSINESS_RELATIONSHIPTYPECODEID]() As InArgument(Of System.Nullable(Of System.Guid))
    Public Property [PRIMARYBUSINESS_RECIPROCALTYPECODEID]() As InArgument(Of System.Nullable(Of System.Guid))
    Public Property [PRIMARYBUSINESS_KEYNAME]() As InArgument(Of String)
    Public Property [PRIMARYBUSINESS_PHONE_PHONETYPECODEID]() As InArgument(Of System.Nullable(Of System.Guid))
    Public Property [PRIMARYBUSINESS_PHONE_NUMBER]() As InArgument(Of String)
    Public Property [PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID]() As InArgument(Of System.Nullable(Of System.Guid))
    Public Property [PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS]() As InArgument(Of String)
    Public Property [PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID]() As InArgument(Of System.Nullable(Of System.Guid))
    Public Property [PRIMARYBUSINESS_ADDRESS_COUNTRYID]() As InArgument(Of System.Nullable(Of System.Guid))
    Public Property [PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK]() As InArgument(Of String)
    Public Property [PRIMARYBUSINESS_ADDRESS_CITY]() As InArgument(Of String)
    Public Property [PRIMARYBUSINESS_ADDRESS_STATEID]() As InArgument(Of System.Nullable(Of System.Guid))
    Public Property [PRIMARYBUSINESS_ADDRESS_POSTCODE]() As InArgument(Of String)
    Public Property [PRIMARYBUSINESS_ADDRESS_CART]() As InArgument(Of String)
    Public Property [PRIMARYBUSINESS_ADDRESS_DPC]() As InArgument(Of String)
    Public Property [PRIMARYBUSINESS_ADDRESS_LOT]() As InArgument(Of String)
    Public Property [PRIMARYBUSINESS_ADDRESS_DONOTMAIL]() As InArgument(Of System.Nullable(Of Boolean))
    Public Property [PRIMARYBUSINESS_INDUSTRYCODEID]() As InArgument(Of System.Nullable(Of System.Guid))
    Public Property [PRIMARYBUSINESS_NUMEMPLOYEES]() As InArgument(Of System.Nullable(Of Integer))
    Public Property [PRIMARYBUSINESS_NUMSUBSIDIARIES]() As InArgument(Of System.Nullable(Of Integer))
    Public Property [PRIMARYBUSINESS_WEBADDRESS]() As InArgument(Of String)
    Public Property [PRIMARYBUSINESS_PARENTCORPID]() As InArgument(Of System.Nullable(Of System.Guid))
    ''' <summary>
    ''' This id is assigned like any other nullable Guid. Nothing in this class restricts who may
    ''' bind it.
    ''' </summary>
    Public Property [CONSTIT_SECURITY_ATTRIBUTEID]() As InArgument(Of System.Nullable(Of System.Guid))
    ''' <summary>
    ''' The group type, start date and description are the last fields handled, each by its own
    ''' block at the end of the method.
    ''' </summary>
    Public Property [GROUPTYPEID]() As InArgument(Of System.Nullable(Of System.Guid))
    Public Property [GROUPSTARTDATE]() As InArgument(Of System.Nullable(Of Date))
    Public Property [GROUPDESCRIPTION]() As InArgument(Of String)

    ''' <summary>
    ''' Mutates fd in place and returns nothing. For each argument in declaration order, it checks
    ''' whether an expression is bound and, if so, reads the value through the context and stores it
    ''' on the same-named member. No block reads another block's result, and nothing here catches
    ''' exceptions. If any assignment throws, the members set by earlier blocks stay changed on fd
    ''' and the later blocks do not run.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As ConstituentBatchRowEditForm4Data)
      ' A null Expression means the argument was never bound in the workflow, which is different
      ' from being bound to an expression that yields Nothing. Example: with ISORGANIZATION
      ' unbound, fd.ISORGANIZATION keeps whatever value it held on entry. Once it is bound, the
      ' evaluated value replaces it, even if that value is the type's default.
      If Me.[ISORGANIZATION].Expression IsNot Nothing Then
        ' The value comes from Get(context) rather than from the property itself. In workflow code
        ' the argument object belongs to the activity definition, while its value lives in the
        ' running instance's environment.
        fd.[ISORGANIZATION] = Me.[ISORGANIZATION].Get(context)
      End If
      ' Same pattern as above: an unbound KEYNAME keeps the form data's current key name, and a
      ' bound one overwrites it with whatever string it yields, including Nothing.
      If Me.[KEYNAME].Expression IsNot Nothing Then
        fd.[KEYNAME] = Me.[KEYNAME].Get(context)
      End If
      If Me.[FIRSTNAME].Expression IsNot Nothing Then
        fd.[FIRSTNAME] = Me.[FIRSTNAME].Get(context)
      End If
      If Me.[MIDDLENAME].Expression IsNot Nothing Then
        fd.[MIDDLENAME] = Me.[MIDDLENAME].Get(context)
      End If
      If Me.[MAIDENNAME].Expression IsNot Nothing Then
        fd.[MAIDENNAME] = Me.[MAIDENNAME].Get(context)
      End If
      If Me.[NICKNAME].Expression IsNot Nothing Then
        fd.[NICKNAME] = Me.[NICKNAME].Get(context)
      End If
      ' A nullable Guid read here can be Nothing, and assigning it clears TITLECODEID. This is how
      ' a bound argument removes a title id.
      If Me.[TITLECODEID].Expression IsNot Nothing Then
        fd.[TITLECODEID] = Me.[TITLECODEID].Get(context)
      End If
      If Me.[SUFFIXCODEID].Expression IsNot Nothing Then
        fd.[SUFFIXCODEID] = Me.[SUFFIXCODEID].Get(context)
      End If
      ' The FuzzyDate returned by Get is assigned directly, so whatever date parts it carries are
      ' stored without change.
      If Me.[BIRTHDATE].Expression IsNot Nothing Then
        fd.[BIRTHDATE] = Me.[BIRTHDATE].Get(context)
      End If
      ' GENDERCODE takes its value type from the form data class, so a bound expression must
      ' produce that nested type, not a raw string or number.
      If Me.[GENDERCODE].Expression IsNot Nothing Then
        fd.[GENDERCODE] = Me.[GENDERCODE].Get(context)
      End If
      If Me.[WEBADDRESS].Expression IsNot Nothing Then
        fd.[WEBADDRESS] = Me.[WEBADDRESS].Get(context)
      End If
      If Me.[INDUSTRYCODEID].Expression IsNot Nothing Then
        fd.[INDUSTRYCODEID] = Me.[INDUSTRYCODEID].Get(context)
      End If
      If Me.[PARENTCORPID].Expression IsNot Nothing Then
        fd.[PARENTCORPID] = Me.[PARENTCORPID].Get(context)
      End If
      ' A bound NUMEMPLOYEES of 250 stores 250. A bound Nothing stores Nothing, and unbound leaves
      ' the old count in place.
      If Me.[NUMEMPLOYEES].Expression IsNot Nothing Then
        fd.[NUMEMPLOYEES] = Me.[NUMEMPLOYEES].Get(context)
      End If
      If Me.[NUMSUBSIDIARIES].Expression IsNot Nothing Then
        fd.[NUMSUBSIDIARIES] = Me.[NUMSUBSIDIARIES].Get(context)
      End If
      ' The address blocks run one after another but do not depend on each other, so their order
      ' has no effect on the final values within this method.
      If Me.[ADDRESS_ADDRESSTYPECODEID].Expression IsNot Nothing Then
        fd.[ADDRESS_ADDRESSTYPECODEID] = Me.[ADDRESS_ADDRESSTYPECODEID].Get(context)
      End If
      If Me.[ADDRESS_COUNTRYID].Expression IsNot Nothing Then
        fd.[ADDRESS_COUNTRYID] = Me.[ADDRESS_COUNTRYID].Get(context)
      End If
      If Me.[ADDRESS_ADDRESSBLOCK].Expression IsNot Nothing Then
        fd.[ADDRESS_ADDRESSBLOCK] = Me.[ADDRESS_ADDRESSBLOCK].Get(context)
      End If
      If Me.[ADDRESS_CITY].Expression IsNot Nothing Then
        fd.[ADDRESS_CITY] = Me.[ADDRESS_CITY].Get(context)
      End If
      If Me.[ADDRESS_STATEID].Expression IsNot Nothing Then
        fd.[ADDRESS_STATEID] = Me.[ADDRESS_STATEID].Get(context)
      End If
      If Me.[ADDRESS_POSTCODE].Expression IsNot Nothing Then
        fd.[ADDRESS_POSTCODE] = Me.[ADDRESS_POSTCODE].Get(context)
      End If
      ' A bound ADDRESS_DONOTMAIL of False overwrites an earlier True. Only an unbound argument
      ' leaves True in place.
      If Me.[ADDRESS_DONOTMAIL].Expression IsNot Nothing Then
        fd.[ADDRESS_DONOTMAIL] = Me.[ADDRESS_DONOTMAIL].Get(context)
      End If
      If Me.[ADDRESS_COUNTYCODEID].Expression IsNot Nothing Then
        fd.[ADDRESS_COUNTYCODEID] = Me.[ADDRESS_COUNTYCODEID].Get(context)
      End If
      If Me.[ADDRESS_OMITFROMVALIDATION].Expression IsNot Nothing Then
        fd.[ADDRESS_OMITFROMVALIDATION] = Me.[ADDRESS_OMITFROMVALIDATION].Get(context)
      End If
      If Me.[ADDRESS_CONGRESSIONALDISTRICTCODEID].Expression IsNot Nothing Then
        fd.[ADDRESS_CONGRESSIONALDISTRICTCODEID] = Me.[ADDRESS_CONGRESSIONALDISTRICTCODEID].Get(context)
      End If
      If Me.[ADDRESS_STATEHOUSEDISTRICTCODEID].Expression IsNot Nothing Then
        fd.[ADDRESS_STATEHOUSEDISTRICTCODEID] = Me.[ADDRESS_STATEHOUSEDISTRICTCODEID].Get(context)
      End If
      If Me.[ADDRESS_STATESENATEDISTRICTCODEID].Expression IsNot Nothing Then
        fd.[ADDRESS_STATESENATEDISTRICTCODEID] = Me.[ADDRESS_STATESENATEDISTRICTCODEID].Get(context)
      End If
      If Me.[ADDRESS_LOCALPRECINCTCODEID].Expression IsNot Nothing Then
        fd.[ADDRESS_LOCALPRECINCTCODEID] = Me.[ADDRESS_LOCALPRECINCTCODEID].Get(context)
      End If
      If Me.[ADDRESS_INFOSOURCECODEID].Expression IsNot Nothing Then
        fd.[ADDRESS_INFOSOURCECODEID] = Me.[ADDRESS_INFOSOURCECODEID].Get(context)
      End If
      If Me.[ADDRESS_REGIONCODEID].Expression IsNot Nothing Then
        fd.[ADDRESS_REGIONCODEID] = Me.[ADDRESS_REGIONCODEID].Get(context)
      End If
      ' The date is stored exactly as returned from the context, including any time part it
      ' carries.
      If Me.[ADDRESS_LASTVALIDATIONATTEMPTDATE].Expression IsNot Nothing Then
        fd.[ADDRESS_LASTVALIDATIONATTEMPTDATE] = Me.[ADDRESS_LASTVALIDATIONATTEMPTDATE].Get(context)
      End If
      If Me.[ADDRESS_VALIDATIONMESSAGE].Expression IsNot Nothing Then
        fd.[ADDRESS_VALIDATIONMESSAGE] = Me.[ADDRESS_VALIDATIONMESSAGE].Get(context)
      End If
      If Me.[ADDRESS_CERTIFICATIONDATA].Expression IsNot Nothing Then
        fd.[ADDRESS_CERTIFICATIONDATA] = Me.[ADDRESS_CERTIFICATIONDATA].Get(context)
      End If
      If Me.[EMAILADDRESS_EMAILADDRESSTYPECODEID].Expression IsNot Nothing Then
        fd.[EMAILADDRESS_EMAILADDRESSTYPECODEID] = Me.[EMAILADDRESS_EMAILADDRESSTYPECODEID].Get(context)
      End If
      If Me.[EMAILADDRESS_EMAILADDRESS].Expression IsNot Nothing Then
        fd.[EMAILADDRESS_EMAILADDRESS] = Me.[EMAILADDRESS_EMAILADDRESS].Get(context)
      End If
      If Me.[CUSTOMIDENTIFIER].Expression IsNot Nothing Then
        fd.[CUSTOMIDENTIFIER] = Me.[CUSTOMIDENTIFIER].Get(context)
      End If
      ' SEQUENCE is copied as given. This method neither generates nor adjusts sequence numbers.
      If Me.[SEQUENCE].Expression IsNot Nothing Then
        fd.[SEQUENCE] = Me.[SEQUENCE].Get(context)
      End If
      If Me.[ADDRESS_CART].Expression IsNot Nothing Then
        fd.[ADDRESS_CART] = Me.[ADDRESS_CART].Get(context)
      End If
      If Me.[ADDRESS_DPC].Expression IsNot Nothing Then
        fd.[ADDRESS_DPC] = Me.[ADDRESS_DPC].Get(context)
      End If
      If Me.[ADDRESS_LOT].Expression IsNot Nothing Then
        fd.[ADDRESS_LOT] = Me.[ADDRESS_LOT].Get(context)
      End If
      ' The MonthDay start and end values are written by separate blocks, so binding only the end
      ' date changes only ADDRESS_ENDDATE.
      If Me.[ADDRESS_STARTDATE].Expression IsNot Nothing Then
        fd.[ADDRESS_STARTDATE] = Me.[ADDRESS_STARTDATE].Get(context)
      End If
      If Me.[ADDRESS_ENDDATE].Expression IsNot Nothing Then
        fd.[ADDRESS_ENDDATE] = Me.[ADDRESS_ENDDATE].Get(context)
      End If
      If Me.[PRIMARYADDRESSEE_NAMEFORMATTYPECODEID].Expression IsNot Nothing Then
        fd.[PRIMARYADDRESSEE_NAMEFORMATTYPECODEID] = Me.[PRIMARYADDRESSEE_NAMEFORMATTYPECODEID].Get(context)
      End If
      If Me.[PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID].Expression IsNot Nothing Then
        fd.[PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID] = Me.[PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID].Get(context)
      End If
      If Me.[PRIMARYSALUTATION_NAMEFORMATTYPECODEID].Expression IsNot Nothing Then
        fd.[PRIMARYSALUTATION_NAMEFORMATTYPECODEID] = Me.[PRIMARYSALUTATION_NAMEFORMATTYPECODEID].Get(context)
      End If
      If Me.[PRIMARYSALUTATION_NAMEFORMATFUNCTIONID].Expression IsNot Nothing Then
        fd.[PRIMARYSALUTATION_NAMEFORMATFUNCTIONID] = Me.[PRIMARYSALUTATION_NAMEFORMATFUNCTIONID].Get(context)
      End If
      ' The deceased flag and the deceased date below are set independently. A row can receive a
      ' date without the flag if only DECEASEDDATE is bound.
      If Me.[ISDECEASED].Expression IsNot Nothing Then
        fd.[ISDECEASED] = Me.[ISDECEASED].Get(context)
      End If
      If Me.[DECEASEDDATE].Expression IsNot Nothing Then
        fd.[DECEASEDDATE] = Me.[DECEASEDDATE].Get(context)
      End If
      If Me.[EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID].Expression IsNot Nothing Then
        fd.[EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID] = Me.[EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID].Get(context)
      End If
      If Me.[EDUCATIONALHISTORY_ISPRIMARYRECORD].Expression IsNot Nothing Then
        fd.[EDUCATIONALHISTORY_ISPRIMARYRECORD] = Me.[EDUCATIONALHISTORY_ISPRIMARYRECORD].Get(context)
      End If
      If Me.[EDUCATIONALHISTORY_EDUCATIONALHISTORYTYPECODEID].Expression IsNot Nothing Then
        fd.[EDUCATIONALHISTORY_EDUCATIONALHISTORYTYPECODEID] = Me.[EDUCATIONALHISTORY_EDUCATIONALHISTORYTYPECODEID].Get(context)
      End If
      If Me.[EDUCATIONALHISTORY_EDUCATIONALHISTORYSTATUSCODEID].Expression IsNot Nothing Then
        fd.[EDUCATIONALHISTORY_EDUCATIONALHISTORYSTATUSCODEID] = Me.[EDUCATIONALHISTORY_EDUCATIONALHISTORYSTATUSCODEID].Get(context)
      End If
      If Me.[EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE].Expression IsNot Nothing Then
        fd.[EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE] = Me.[EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE].Get(context)
      End If
      If Me.[EDUCATIONALHISTORY_CLASSOF].Expression IsNot Nothing Then
        fd.[EDUCATIONALHISTORY_CLASSOF] = Me.[EDUCATIONALHISTORY_CLASSOF].Get(context)
      End If
      If Me.[EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID].Expression IsNot Nothing Then
        fd.[EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID] = Me.[EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID].Get(context)
      End If
      ' Because the argument is a non-nullable Decimal, a bound GPA always writes a number. An
      ' expression yielding Nothing writes 0, not an empty value.
      If Me.[EDUCATIONALHISTORY_GPA].Expression IsNot Nothing Then
        fd.[EDUCATIONALHISTORY_GPA] = Me.[EDUCATIONALHISTORY_GPA].Get(context)
      End If
      If Me.[EDUCATIONALHISTORY_STARTDATE].Expression IsNot Nothing Then
        fd.[EDUCATIONALHISTORY_STARTDATE] = Me.[EDUCATIONALHISTORY_STARTDATE].Get(context)
      End If
      If Me.[EDUCATIONALHISTORY_ENDDATE].Expression IsNot Nothing Then
        fd.[EDUCATIONALHISTORY_ENDDATE] = Me.[EDUCATIONALHISTORY_ENDDATE].Get(context)
      End If
      If Me.[EDUCATIONALHISTORY_KNOWNNAME].Expression IsNot Nothing Then
        fd.[EDUCATIONALHISTORY_KNOWNNAME] = Me.[EDUCATIONALHISTORY_KNOWNNAME].Get(context)
      End If
      If Me.[EDUCATIONALHISTORY_FRATERNITY].Expression IsNot Nothing Then
        fd.[EDUCATIONALHISTORY_FRATERNITY] = Me.[EDUCATIONALHISTORY_FRATERNITY].Get(context)
      End If
      ' The spouse blocks start here and follow the same bound-or-skip rule. Binding SPOUSEID
      ' alone leaves every spouse name field as it was.
      If Me.[SPOUSEID].Expression IsNot Nothing Then
        fd.[SPOUSEID] = Me.[SPOUSEID].Get(context)
      End If
      If Me.[SPOUSE_RELATIONSHIPTYPECODEID].Expression IsNot Nothing Then
        fd.[SPOUSE_RELATIONSHIPTYPECODEID] = Me.[SPOUSE_RELATIONSHIPTYPECODEID].Get(context)
      End If
      If Me.[SPOUSE_RECIPROCALTYPECODEID].Expression IsNot Nothing Then
        fd.[SPOUSE_RECIPROCALTYPECODEID] = Me.[SPOUSE_RECIPROCALTYPECODEID].Get(context)
      End If
      If Me.[SPOUSE_KEYNAME].Expression IsNot Nothing Then
        fd.[SPOUSE_KEYNAME] = Me.[SPOUSE_KEYNAME].Get(context)
      End If
      If Me.[SPOUSE_FIRSTNAME].Expression IsNot Nothing Then
        fd.[SPOUSE_FIRSTNAME] = Me.[SPOUSE_FIRSTNAME].Get(context)
      End If
      If Me.[SPOUSE_MIDDLENAME].Expression IsNot Nothing Then
        fd.[SPOUSE_MIDDLENAME] = Me.[SPOUSE_MIDDLENAME].Get(context)
      End If
      If Me.[SPOUSE_MAIDENNAME].Expression IsNot Nothing Then
        fd.[SPOUSE_MAIDENNAME] = Me.[SPOUSE_MAIDENNAME].Get(context)
      End If
      If Me.[SPOUSE_NICKNAME].Expression IsNot Nothing Then
        fd.[SPOUSE_NICKNAME] = Me.[SPOUSE_NICKNAME].Get(context)
      End If
      If Me.[SPOUSE_TITLECODEID].Expression IsNot Nothing Then
        fd.[SPOUSE_TITLECODEID] = Me.[SPOUSE_TITLECODEID].Get(context)
      End If
      If Me.[SPOUSE_SUFFIXCODEID].Expression IsNot Nothing Then
        fd.[SPOUSE_SUFFIXCODEID] = Me.[SPOUSE_SUFFIXCODEID].Get(context)
      End If
      If Me.[SPOUSE_GENDERCODE].Expression IsNot Nothing Then
        fd.[SPOUSE_GENDERCODE] = Me.[SPOUSE_GENDERCODE].Get(context)
      End If
      If Me.[SPOUSE_BIRTHDATE].Expression IsNot Nothing Then
        fd.[SPOUSE_BIRTHDATE] = Me.[SPOUSE_BIRTHDATE].Get(context)
      End If
      If Me.[SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID].Expression IsNot Nothing Then
        fd.[SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID] = Me.[SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID].Get(context)
      End If
      If Me.[SPOUSE_EMAILADDRESS_EMAILADDRESS].Expression IsNot Nothing Then
        fd.[SPOUSE_EMAILADDRESS_EMAILADDRESS] = Me.[SPOUSE_EMAILADDRESS_EMAILADDRESS].Get(context)
      End If
      ' Each copy flag is stored as the argument gives it. Nothing here acts on the flags.
      If Me.[SPOUSE_COPY_ADDRESS].Expression IsNot Nothing Then
        fd.[SPOUSE_COPY_ADDRESS] = Me.[SPOUSE_COPY_ADDRESS].Get(context)
      End If
      If Me.[SPOUSE_COPY_PHONENUMBER].Expression IsNot Nothing Then
        fd.[SPOUSE_COPY_PHONENUMBER] = Me.[SPOUSE_COPY_PHONENUMBER].Get(context)
      End If
      If Me.[SPOUSE_COPY_EMAILADDRESS].Expression IsNot Nothing Then
        fd.[SPOUSE_COPY_EMAILADDRESS] = Me.[SPOUSE_COPY_EMAILADDRESS].Get(context)
      End If
      ' The primary business blocks start here. As with the spouse fields, binding only
      ' PRIMARYBUSINESSID changes nothing else in the business group.
      If Me.[PRIMARYBUSINESSID].Expression IsNot Nothing Then
        fd.[PRIMARYBUSINESSID] = Me.[PRIMARYBUSINESSID].Get(context)
      End If
      If Me.[PRIMARYBUSINESS_RELATIONSHIPTYPECODEID].Expression IsNot Nothing Then
        fd.[PRIMARYBUSINESS_RELATIONSHIPTYPECODEID] = Me.[PRIMARYBUSINESS_RELATIONSHIPTYPECODEID].Get(context)
      End If
      If Me.[PRIMARYBUSINESS_RECIPROCALTYPECODEID].Expression IsNot Nothing Then
        fd.[PRIMARYBUSINESS_RECIPROCALTYPECODEID] = Me.[PRIMARYBUSINESS_RECIPROCALTYPECODEID].Get(context)
      End If
      If Me.[PRIMARYBUSINESS_KEYNAME].Expression IsNot Nothing Then
        fd.[PRIMARYBUSINESS_KEYNAME] = Me.[PRIMARYBUSINESS_KEYNAME].Get(context)
      End If
      If Me.[PRIMARYBUSINESS_PHONE_PHONETYPECODEID].Expression IsNot Nothing Then
        fd.[PRIMARYBUSINESS_PHONE_PHONETYPECODEID] = Me.[PRIMARYBUSINESS_PHONE_PHONETYPECODEID].Get(context)
      End If
      If Me.[PRIMARYBUSINESS_PHONE_NUMBER].Expression IsNot Nothing Then
        fd.[PRIMARYBUSINESS_PHONE_NUMBER] = Me.[PRIMARYBUSINESS_PHONE_NUMBER].Get(context)
      End If
      If Me.[PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID].Expression IsNot Nothing Then
        fd.[PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID] = Me.[PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID].Get(context)
      End If
      If Me.[PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS].Expression IsNot Nothing Then
        fd.[PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS] = Me.[PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS].Get(context)
      End If
      If Me.[PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID].Expression IsNot Nothing Then
        fd.[PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID] = Me.[PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID].Get(context)
      End If
      If Me.[PRIMARYBUSINESS_ADDRESS_COUNTRYID].Expression IsNot Nothing Then
        fd.[PRIMARYBUSINESS_ADDRESS_COUNTRYID] = Me.[PRIMARYBUSINESS_ADDRESS_COUNTRYID].Get(context)
      End If
      If Me.[PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK].Expression IsNot Nothing Then
        fd.[PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK] = Me.[PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK].Get(context)
      End If
      If Me.[PRIMARYBUSINESS_ADDRESS_CITY].Expression IsNot Nothing Then
        fd.[PRIMARYBUSINESS_ADDRESS_CITY] = Me.[PRIMARYBUSINESS_ADDRESS_CITY].Get(context)
      End If
      If Me.[PRIMARYBUSINESS_ADDRESS_STATEID].Expression IsNot Nothing Then
        fd.[PRIMARYBUSINESS_ADDRESS_STATEID] = Me.[PRIMARYBUSINESS_ADDRESS_STATEID].Get(context)
      End If
      If Me.[PRIMARYBUSINESS_ADDRESS_POSTCODE].Expression IsNot Nothing Then
        fd.[PRIMARYBUSINESS_ADDRESS_POSTCODE] = Me.[PRIMARYBUSINESS_ADDRESS_POSTCODE].Get(context)
      End If
      If Me.[PRIMARYBUSINESS_ADDRESS_CART].Expression IsNot Nothing Then
        fd.[PRIMARYBUSINESS_ADDRESS_CART] = Me.[PRIMARYBUSINESS_ADDRESS_CART].Get(context)
      End If
      If Me.[PRIMARYBUSINESS_ADDRESS_DPC].Expression IsNot Nothing Then
        fd.[PRIMARYBUSINESS_ADDRESS_DPC] = Me.[PRIMARYBUSINESS_ADDRESS_DPC].Get(context)
      End If
      If Me.[PRIMARYBUSINESS_ADDRESS_LOT].Expression IsNot Nothing Then
        fd.[PRIMARYBUSINESS_ADDRESS_LOT] = Me.[PRIMARYBUSINESS_ADDRESS_LOT].Get(context)
      End If
      If Me.[PRIMARYBUSINESS_ADDRESS_DONOTMAIL].Expression IsNot Nothing Then
        fd.[PRIMARYBUSINESS_ADDRESS_DONOTMAIL] = Me.[PRIMARYBUSINESS_ADDRESS_DONOTMAIL].Get(context)
      End If
      If Me.[PRIMARYBUSINESS_INDUSTRYCODEID].Expression IsNot Nothing Then
        fd.[PRIMARYBUSINESS_INDUSTRYCODEID] = Me.[PRIMARYBUSINESS_INDUSTRYCODEID].Get(context)
      End If
      If Me.[PRIMARYBUSINESS_NUMEMPLOYEES].Expression IsNot Nothing Then
        fd.[PRIMARYBUSINESS_NUMEMPLOYEES] = Me.[PRIMARYBUSINESS_NUMEMPLOYEES].Get(context)
      End If
      If Me.[PRIMARYBUSINESS_NUMSUBSIDIARIES].Expression IsNot Nothing Then
        fd.[PRIMARYBUSINESS_NUMSUBSIDIARIES] = Me.[PRIMARYBUSINESS_NUMSUBSIDIARIES].Get(context)
      End If
      If Me.[PRIMARYBUSINESS_WEBADDRESS].Expression IsNot Nothing Then
        fd.[PRIMARYBUSINESS_WEBADDRESS] = Me.[PRIMARYBUSINESS_WEBADDRESS].Get(context)
      End If
      If Me.[PRIMARYBUSINESS_PARENTCORPID].Expression IsNot Nothing Then
        fd.[PRIMARYBUSINESS_PARENTCORPID] = Me.[PRIMARYBUSINESS_PARENTCORPID].Get(context)
      End If
      ' The security attribute id is written like any other nullable Guid. A bound Nothing clears
      ' it.
      If Me.[CONSTIT_SECURITY_ATTRIBUTEID].Expression IsNot Nothing Then
        fd.[CONSTIT_SECURITY_ATTRIBUTEID] = Me.[CONSTIT_SECURITY_ATTRIBUTEID].Get(context)
      End If
      ' The group fields are independent of the spouse and business fields and of each other.
      If Me.[GROUPTYPEID].Expression IsNot Nothing Then
        fd.[GROUPTYPEID] = Me.[GROUPTYPEID].Get(context)
      End If
      If Me.[GROUPSTARTDATE].Expression IsNot Nothing Then
        fd.[GROUPSTARTDATE] = Me.[GROUPSTARTDATE].Get(context)
      End If
      ' GROUPDESCRIPTION is the last field handled. Any new field needs both a property above and
      ' its own block in this method, or its binding would be ignored.
      If Me.[GROUPDESCRIPTION].Expression IsNot Nothing Then
        fd.[GROUPDESCRIPTION] = Me.[GROUPDESCRIPTION].Get(context)
      End If
    End Sub
  End Class
End Namespace

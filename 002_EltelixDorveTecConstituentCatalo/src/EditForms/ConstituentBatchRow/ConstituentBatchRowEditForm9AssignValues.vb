Imports System.Activities
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentBatchRow

Namespace EditForms.ConstituentBatchRow

    ''' <summary>
    ''' Workflow step that copies each bound optional input onto the same-named field of a
    ''' ConstituentBatchRowEditForm9Data instance. The toolbox attribute names an embedded image
    ''' resource and the label shown in the designer. Renaming or moving that resource means this
    ''' string must change too. GeneratedCode marks the class as tool output, so code analysis tools
    ''' skip it.
    ''' </summary>
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentBatchRowEditForm9 (Assign Values)")>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class ConstituentBatchRowEditForm9AssignValues
        Inherits FormDataAssignValues(Of ConstituentBatchRowEditForm9Data)
        ''' <summary>
        ''' Each input maps by name to one field of ConstituentBatchRowEditForm9Data and carries the
        ''' same type. The class is NotInheritable, so a new input has to be declared here rather
        ''' than in a subclass.
        ''' </summary>
        Public Property ISORGANIZATION As InArgument(Of ConstituentBatchRowEditForm9Data.ISORGANIZATIONVALUES)
        ''' <summary>
        ''' KEYNAME must keep a type assignable to the field of the same name on
        ''' ConstituentBatchRowEditForm9Data, because its assignment line copies the result of Get
        ''' straight into that field with no conversion step. The same pairing of argument type and
        ''' field type holds for each input declared below.
        ''' </summary>
        Public Property KEYNAME As InArgument(Of String)
        Public Property FIRSTNAME As InArgument(Of String)
        Public Property MIDDLENAME As InArgument(Of String)
        Public Property MAIDENNAME As InArgument(Of String)
        Public Property NICKNAME As InArgument(Of String)
        ''' <summary>
        ''' A Nullable Guid argument lets a binding write a real Guid or Nothing. When TITLECODEID
        ''' is bound and its expression yields Nothing, the title code on the row is cleared, not
        ''' kept. That differs from leaving TITLECODEID unbound.
        ''' </summary>
        Public Property TITLECODEID As InArgument(Of System.Nullable(Of System.Guid))
        Public Property SUFFIXCODEID As InArgument(Of System.Nullable(Of System.Guid))
        ''' <summary>
        ''' BIRTHDATE is typed FuzzyDate, not System.Date like GROUPSTARTDATE. A binding built for
        ''' one date kind will not type-check against the other, so date expressions have to be
        ''' written for the type each input declares.
        ''' </summary>
        Public Property BIRTHDATE As InArgument(Of FuzzyDate)
        ''' <summary>
        ''' GENDERCODE uses an enum nested in ConstituentBatchRowEditForm9Data, so a binding
        ''' expression must produce that exact nested type. In Visual Basic, a Nothing bound here
        ''' becomes the enum's zero value and is not an absent value.
        ''' </summary>
        Public Property GENDERCODE As InArgument(Of ConstituentBatchRowEditForm9Data.GENDERCODEVALUES)
        Public Property WEBADDRESS As InArgument(Of String)
        Public Property INDUSTRYCODEID As InArgument(Of System.Nullable(Of System.Guid))
        Public Property PARENTCORPID As InArgument(Of System.Nullable(Of System.Guid))
        ''' <summary>
        ''' NUMEMPLOYEES and NUMSUBSIDIARIES are Nullable Integer, so a binding can leave the count
        ''' empty by yielding Nothing. Zero is a separate, real value. A bound 0 writes 0, while a
        ''' bound Nothing clears the count.
        ''' </summary>
        Public Property NUMEMPLOYEES As InArgument(Of System.Nullable(Of Integer))
        Public Property NUMSUBSIDIARIES As InArgument(Of System.Nullable(Of Integer))
        ''' <summary>
        ''' The ADDRESS_ inputs map one to one onto the constituent's address fields on the row.
        ''' Nothing requires them to be bound as a set, so a workflow may bind any subset of them.
        ''' </summary>
        Public Property ADDRESS_ADDRESSTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))
        Public Property ADDRESS_COUNTRYID As InArgument(Of System.Nullable(Of System.Guid))
        Public Property ADDRESS_ADDRESSBLOCK As InArgument(Of String)
        Public Property ADDRESS_CITY As InArgument(Of String)
        Public Property ADDRESS_STATEID As InArgument(Of System.Nullable(Of System.Guid))
        Public Property ADDRESS_POSTCODE As InArgument(Of String)
        ''' <summary>
        ''' ADDRESS_DONOTMAIL and ADDRESS_OMITFROMVALIDATION are Nullable Boolean. Each flag can be
        ''' True, False or Nothing, and whatever the binding yields is stored as is.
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
        ''' <summary>
        ''' ADDRESS_LASTVALIDATIONATTEMPTDATE is a Nullable System.Date, so any time of day in the
        ''' bound value is carried into the row along with the date.
        ''' </summary>
        Public Property ADDRESS_LASTVALIDATIONATTEMPTDATE As InArgument(Of System.Nullable(Of Date))
        Public Property ADDRESS_VALIDATIONMESSAGE As InArgument(Of String)
        Public Property ADDRESS_CERTIFICATIONDATA As InArgument(Of System.Nullable(Of Integer))
        Public Property EMAILADDRESS_EMAILADDRESSTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))
        Public Property EMAILADDRESS_EMAILADDRESS As InArgument(Of String)
        Public Property CUSTOMIDENTIFIER As InArgument(Of String)
        ''' <summary>
        ''' SEQUENCE is Nullable Integer. A bound Nothing clears it, and any other bound value,
        ''' duplicates included, is stored as given.
        ''' </summary>
        Public Property SEQUENCE As InArgument(Of System.Nullable(Of Integer))
        Public Property ADDRESS_CART As InArgument(Of String)
        Public Property ADDRESS_DPC As InArgument(Of String)
        Public Property ADDRESS_LOT As InArgument(Of String)
        ''' <summary>
        ''' ADDRESS_STARTDATE and ADDRESS_ENDDATE are typed MonthDay. That is a third date-like type
        ''' beside FuzzyDate and System.Date, and bindings must match it.
        ''' </summary>
        Public Property ADDRESS_STARTDATE As InArgument(Of MonthDay)
        Public Property ADDRESS_ENDDATE As InArgument(Of MonthDay)
        ''' <summary>
        ''' The addressee and salutation each take a type code and a function ID as two separate
        ''' inputs. Binding one of a pair does not set or clear the other.
        ''' </summary>
        Public Property PRIMARYADDRESSEE_NAMEFORMATTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))
        Public Property PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID As InArgument(Of System.Nullable(Of System.Guid))
        Public Property PRIMARYSALUTATION_NAMEFORMATTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))
        Public Property PRIMARYSALUTATION_NAMEFORMATFUNCTIONID As InArgument(Of System.Nullable(Of System.Guid))
        Public Property ISDECEASED As InArgument(Of System.Nullable(Of Boolean))
        Public Property DECEASEDDATE As InArgument(Of FuzzyDate)
        Public Property EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID As InArgument(Of System.Nullable(Of System.Guid))
        Public Property EDUCATIONALHISTORY_ISPRIMARYRECORD As InArgument(Of System.Nullable(Of Boolean))
        ''' <summary>
        ''' EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE is a non-Nullable enum, like GENDERCODE. Once
        ''' it is bound it always writes some member of its enum and cannot clear the field.
        ''' </summary>
        Public Property EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE As InArgument(Of ConstituentBatchRowEditForm9Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES)
        Public Property EDUCATIONALHISTORY_CLASSOF As InArgument(Of System.Nullable(Of Integer))
        Public Property EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID As InArgument(Of System.Nullable(Of System.Guid))
        Public Property EDUCATIONALHISTORY_STARTDATE As InArgument(Of FuzzyDate)
        ''' <summary>
        ''' SPOUSEID is a Nullable Guid that sits beside the SPOUSE_ name inputs. Both can be
        ''' declared and bound on the same activity.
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
        ''' <summary>
        ''' SPOUSE_GENDERCODE has its own nested enum type, separate from GENDERCODE. A value of the
        ''' constituent's gender enum cannot be bound here without converting it first.
        ''' </summary>
        Public Property SPOUSE_GENDERCODE As InArgument(Of ConstituentBatchRowEditForm9Data.SPOUSE_GENDERCODEVALUES)
        Public Property SPOUSE_BIRTHDATE As InArgument(Of FuzzyDate)
        Public Property SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))
        Public Property SPOUSE_EMAILADDRESS_EMAILADDRESS As InArgument(Of String)
        ''' <summary>
        ''' The SPOUSE_COPY_ inputs are Nullable Boolean flags. An unbound flag keeps the row's
        ''' earlier value, while a bound Nothing leaves the flag unset.
        ''' </summary>
        Public Property SPOUSE_COPY_ADDRESS As InArgument(Of System.Nullable(Of Boolean))
        Public Property SPOUSE_COPY_PHONENUMBER As InArgument(Of System.Nullable(Of Boolean))
        Public Property SPOUSE_COPY_EMAILADDRESS As InArgument(Of System.Nullable(Of Boolean))
        ''' <summary>
        ''' PRIMARYBUSINESSID and the PRIMARYBUSINESS_ inputs after it form their own group. Its
        ''' address, phone and email inputs are separate from the constituent's ADDRESS_ and
        ''' EMAILADDRESS_ inputs.
        ''' </summary>
        Public Property PRIMARYBUSINESSID As InArgument(Of System.Nullable(Of System.Guid))
        Public Property PRIMARYBUSINESS_RELATIONSHIPTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))
        Public Property PRIMARYBUSINESS_RECIPROCALTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))
        Public Property PRIMARYBUSINESS_KEYNAME As InArgument(Of String)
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
        ''' <summary>
        ''' CONSTIT_SECURITY_ATTRIBUTEID is an ordinary Nullable Guid input. This activity applies
        ''' no special handling to it.
        ''' </summary>
        Public Property CONSTIT_SECURITY_ATTRIBUTEID As InArgument(Of System.Nullable(Of System.Guid))
        Public Property GROUPTYPEID As InArgument(Of System.Nullable(Of System.Guid))
        ''' <summary>
        ''' GROUPSTARTDATE is a Nullable System.Date, not a FuzzyDate. Any time of day in the bound
        ''' value reaches the row unchanged.
        ''' </summary>
        Public Property GROUPSTARTDATE As InArgument(Of System.Nullable(Of Date))
        Public Property GROUPDESCRIPTION As InArgument(Of String)
        ''' <summary>
        ''' The two do-not-mail reason inputs are declared well after their DONOTMAIL flags.
        ''' Declaration order has no effect here, because the assignment method names each input
        ''' explicitly.
        ''' </summary>
        Public Property ADDRESS_DONOTMAILREASONCODEID As InArgument(Of System.Nullable(Of System.Guid))
        Public Property PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID As InArgument(Of System.Nullable(Of System.Guid))
        ''' <summary>
        ''' These EDUCATIONALHISTORY_ inputs extend the education group declared further up. Each is
        ''' still copied by its own guarded line.
        ''' </summary>
        Public Property EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID As InArgument(Of System.Nullable(Of System.Guid))
        Public Property EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID As InArgument(Of System.Nullable(Of System.Guid))
        Public Property EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID As InArgument(Of System.Nullable(Of System.Guid))
        Public Property EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID As InArgument(Of System.Nullable(Of System.Guid))
        Public Property EDUCATIONALHISTORY_PREFERREDCLASSYEAR As InArgument(Of System.Nullable(Of Integer))
        Public Property EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID As InArgument(Of System.Nullable(Of System.Guid))
        Public Property EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE As InArgument(Of FuzzyDate)
        Public Property EDUCATIONALHISTORY_COMMENT As InArgument(Of String)
        Public Property EDUCATIONALHISTORY_DATEGRADUATED As InArgument(Of FuzzyDate)
        Public Property EDUCATIONALHISTORY_DATELEFT As InArgument(Of FuzzyDate)
        Public Property EDUCATIONALHISTORY_LEVELCODEID As InArgument(Of System.Nullable(Of System.Guid))
        Public Property EDUCATIONALHISTORY_REASONCODEID As InArgument(Of System.Nullable(Of System.Guid))
        ''' <summary>
        ''' PRIMARYBUSINESS_ISPRIMARYORGANIZATION and ISPRIMARYORGANIZATION are both Nullable
        ''' Boolean and are declared next to each other. Even so, they target different fields on
        ''' the row.
        ''' </summary>
        Public Property PRIMARYBUSINESS_ISPRIMARYORGANIZATION As InArgument(Of System.Nullable(Of Boolean))
        Public Property ISPRIMARYORGANIZATION As InArgument(Of System.Nullable(Of Boolean))
        ''' <summary>
        ''' CONSTITUENT_SITEID is a Nullable Guid. Its guarded assignment comes second to last, just
        ''' before ADDRESS_HISTORICALSTARTDATE.
        ''' </summary>
        Public Property CONSTITUENT_SITEID As InArgument(Of System.Nullable(Of System.Guid))
        ''' <summary>
        ''' A property declared here does nothing until a matching guarded line is added to
        ''' AssignValuesToFormData. Without that line the bound value is read by nobody and is
        ''' silently dropped.
        ''' </summary>
        Public Property ADDRESS_HISTORICALSTARTDATE As InArgument(Of System.Nullable(Of Date))
        ''' <summary>
        ''' This method takes the activity arguments and assigns them to the passed in FormData.
        ''' </summary>
        ''' <param name="fd"></param>
        ''' <remarks></remarks>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As ConstituentBatchRowEditForm9Data)
            ' An argument left unbound in the designer has no Expression. Its field on fd keeps
            ' whatever it already held, so one activity can fill just a few fields of an existing
            ' row. A bound argument always writes, even when its expression yields Nothing, and
            ' that clears the field. Leaving an input unbound and binding it to Nothing therefore
            ' behave differently.
            If Me.ISORGANIZATION.Expression IsNot Nothing Then fd.ISORGANIZATION = Me.ISORGANIZATION.Get(context)
            ' Strings are copied as given, with no trimming or length check. A bound empty string
            ' is written as empty, which is not the same as Nothing. The same holds for every
            ' String input below.
            If Me.KEYNAME.Expression IsNot Nothing Then fd.KEYNAME = Me.KEYNAME.Get(context)
            ' Example: FIRSTNAME is bound to "Ann" and MIDDLENAME is left unbound on a row that
            ' already holds "B". After this method runs, fd has FIRSTNAME "Ann" and MIDDLENAME
            ' still "B".
            If Me.FIRSTNAME.Expression IsNot Nothing Then fd.FIRSTNAME = Me.FIRSTNAME.Get(context)
            If Me.MIDDLENAME.Expression IsNot Nothing Then fd.MIDDLENAME = Me.MIDDLENAME.Get(context)
            If Me.MAIDENNAME.Expression IsNot Nothing Then fd.MAIDENNAME = Me.MAIDENNAME.Get(context)
            If Me.NICKNAME.Expression IsNot Nothing Then fd.NICKNAME = Me.NICKNAME.Get(context)
            ' Code IDs are copied without checking that the Guid exists in any code table. A bound
            ' expression that yields Nothing clears the code on the row.
            If Me.TITLECODEID.Expression IsNot Nothing Then fd.TITLECODEID = Me.TITLECODEID.Get(context)
            ' SUFFIXCODEID is guarded on its own, just as TITLECODEID is. A workflow can change
            ' the suffix while the title stays as it was.
            If Me.SUFFIXCODEID.Expression IsNot Nothing Then fd.SUFFIXCODEID = Me.SUFFIXCODEID.Get(context)
            ' FuzzyDate values pass through as the expression yields them. Nothing here compares
            ' this date with DECEASEDDATE or any other date field.
            If Me.BIRTHDATE.Expression IsNot Nothing Then fd.BIRTHDATE = Me.BIRTHDATE.Get(context)
            ' The enum type is not Nullable. Once GENDERCODE or ISORGANIZATION is bound it always
            ' writes one of the enum values, and this activity cannot clear it.
            If Me.GENDERCODE.Expression IsNot Nothing Then fd.GENDERCODE = Me.GENDERCODE.Get(context)
            ' WEBADDRESS is copied as a plain string. Nothing here checks its format.
            If Me.WEBADDRESS.Expression IsNot Nothing Then fd.WEBADDRESS = Me.WEBADDRESS.Get(context)
            If Me.INDUSTRYCODEID.Expression IsNot Nothing Then fd.INDUSTRYCODEID = Me.INDUSTRYCODEID.Get(context)
            ' PARENTCORPID is copied without any check against INDUSTRYCODEID or ISORGANIZATION.
            ' The row may end up holding values that contradict each other, and this method does
            ' not notice.
            If Me.PARENTCORPID.Expression IsNot Nothing Then fd.PARENTCORPID = Me.PARENTCORPID.Get(context)
            ' Counts are copied without any range check. For example, a bound value of -5 is
            ' written as -5, and Nothing clears the count.
            If Me.NUMEMPLOYEES.Expression IsNot Nothing Then fd.NUMEMPLOYEES = Me.NUMEMPLOYEES.Get(context)
            If Me.NUMSUBSIDIARIES.Expression IsNot Nothing Then fd.NUMSUBSIDIARIES = Me.NUMSUBSIDIARIES.Get(context)
            ' Each address field has its own guard. Example: only ADDRESS_CITY is bound, to
            ' "Springfield", on a row whose country and state are already set. The city changes,
            ' and the country, state and post code keep their earlier values.
            If Me.ADDRESS_ADDRESSTYPECODEID.Expression IsNot Nothing Then fd.ADDRESS_ADDRESSTYPECODEID = Me.ADDRESS_ADDRESSTYPECODEID.Get(context)
            If Me.ADDRESS_COUNTRYID.Expression IsNot Nothing Then fd.ADDRESS_COUNTRYID = Me.ADDRESS_COUNTRYID.Get(context)
            If Me.ADDRESS_ADDRESSBLOCK.Expression IsNot Nothing Then fd.ADDRESS_ADDRESSBLOCK = Me.ADDRESS_ADDRESSBLOCK.Get(context)
            If Me.ADDRESS_CITY.Expression IsNot Nothing Then fd.ADDRESS_CITY = Me.ADDRESS_CITY.Get(context)
            ' ADDRESS_STATEID is not checked against ADDRESS_COUNTRYID. A state and a country that
            ' do not go together are both written as bound.
            If Me.ADDRESS_STATEID.Expression IsNot Nothing Then fd.ADDRESS_STATEID = Me.ADDRESS_STATEID.Get(context)
            If Me.ADDRESS_POSTCODE.Expression IsNot Nothing Then fd.ADDRESS_POSTCODE = Me.ADDRESS_POSTCODE.Get(context)
            ' Nullable Boolean has three states. A bound expression yielding Nothing writes
            ' Nothing rather than False, so the flag becomes unset instead of off.
            If Me.ADDRESS_DONOTMAIL.Expression IsNot Nothing Then fd.ADDRESS_DONOTMAIL = Me.ADDRESS_DONOTMAIL.Get(context)
            If Me.ADDRESS_COUNTYCODEID.Expression IsNot Nothing Then fd.ADDRESS_COUNTYCODEID = Me.ADDRESS_COUNTYCODEID.Get(context)
            ' ADDRESS_OMITFROMVALIDATION is only stored here. This method performs no address
            ' validation, whatever value the flag takes.
            If Me.ADDRESS_OMITFROMVALIDATION.Expression IsNot Nothing Then fd.ADDRESS_OMITFROMVALIDATION = Me.ADDRESS_OMITFROMVALIDATION.Get(context)
            If Me.ADDRESS_CONGRESSIONALDISTRICTCODEID.Expression IsNot Nothing Then fd.ADDRESS_CONGRESSIONALDISTRICTCODEID = Me.ADDRESS_CONGRESSIONALDISTRICTCODEID.Get(context)
            If Me.ADDRESS_STATEHOUSEDISTRICTCODEID.Expression IsNot Nothing Then fd.ADDRESS_STATEHOUSEDISTRICTCODEID = Me.ADDRESS_STATEHOUSEDISTRICTCODEID.Get(context)
            If Me.ADDRESS_STATESENATEDISTRICTCODEID.Expression IsNot Nothing Then fd.ADDRESS_STATESENATEDISTRICTCODEID = Me.ADDRESS_STATESENATEDISTRICTCODEID.Get(context)
            If Me.ADDRESS_LOCALPRECINCTCODEID.Expression IsNot Nothing Then fd.ADDRESS_LOCALPRECINCTCODEID = Me.ADDRESS_LOCALPRECINCTCODEID.Get(context)
            If Me.ADDRESS_INFOSOURCECODEID.Expression IsNot Nothing Then fd.ADDRESS_INFOSOURCECODEID = Me.ADDRESS_INFOSOURCECODEID.Get(context)
            If Me.ADDRESS_REGIONCODEID.Expression IsNot Nothing Then fd.ADDRESS_REGIONCODEID = Me.ADDRESS_REGIONCODEID.Get(context)
            ' The last validation attempt date is copied as a System.Date value, including any
            ' time part. A bound Nothing clears it.
            If Me.ADDRESS_LASTVALIDATIONATTEMPTDATE.Expression IsNot Nothing Then fd.ADDRESS_LASTVALIDATIONATTEMPTDATE = Me.ADDRESS_LASTVALIDATIONATTEMPTDATE.Get(context)
            If Me.ADDRESS_VALIDATIONMESSAGE.Expression IsNot Nothing Then fd.ADDRESS_VALIDATIONMESSAGE = Me.ADDRESS_VALIDATIONMESSAGE.Get(context)
            ' ADDRESS_CERTIFICATIONDATA is copied as a Nullable Integer with no range check.
            If Me.ADDRESS_CERTIFICATIONDATA.Expression IsNot Nothing Then fd.ADDRESS_CERTIFICATIONDATA = Me.ADDRESS_CERTIFICATIONDATA.Get(context)
            If Me.EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression IsNot Nothing Then fd.EMAILADDRESS_EMAILADDRESSTYPECODEID = Me.EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
            ' The email type code and the address are guarded separately. Binding a new address
            ' leaves the earlier type code in place, and the address text is not checked for
            ' format.
            If Me.EMAILADDRESS_EMAILADDRESS.Expression IsNot Nothing Then fd.EMAILADDRESS_EMAILADDRESS = Me.EMAILADDRESS_EMAILADDRESS.Get(context)
            If Me.CUSTOMIDENTIFIER.Expression IsNot Nothing Then fd.CUSTOMIDENTIFIER = Me.CUSTOMIDENTIFIER.Get(context)
            ' SEQUENCE is copied like any other field. This step does not renumber rows or check
            ' SEQUENCE against other rows in the batch.
            If Me.SEQUENCE.Expression IsNot Nothing Then fd.SEQUENCE = Me.SEQUENCE.Get(context)
            If Me.ADDRESS_CART.Expression IsNot Nothing Then fd.ADDRESS_CART = Me.ADDRESS_CART.Get(context)
            If Me.ADDRESS_DPC.Expression IsNot Nothing Then fd.ADDRESS_DPC = Me.ADDRESS_DPC.Get(context)
            If Me.ADDRESS_LOT.Expression IsNot Nothing Then fd.ADDRESS_LOT = Me.ADDRESS_LOT.Get(context)
            ' ADDRESS_STARTDATE and ADDRESS_ENDDATE are written independently. Nothing here checks
            ' that the start comes before the end.
            If Me.ADDRESS_STARTDATE.Expression IsNot Nothing Then fd.ADDRESS_STARTDATE = Me.ADDRESS_STARTDATE.Get(context)
            If Me.ADDRESS_ENDDATE.Expression IsNot Nothing Then fd.ADDRESS_ENDDATE = Me.ADDRESS_ENDDATE.Get(context)
            ' The four name-format lines write each type code and function ID on its own. A row
            ' can end up with a type from one binding and a function left over from earlier data.
            If Me.PRIMARYADDRESSEE_NAMEFORMATTYPECODEID.Expression IsNot Nothing Then fd.PRIMARYADDRESSEE_NAMEFORMATTYPECODEID = Me.PRIMARYADDRESSEE_NAMEFORMATTYPECODEID.Get(context)
            If Me.PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID.Expression IsNot Nothing Then fd.PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID = Me.PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID.Get(context)
            If Me.PRIMARYSALUTATION_NAMEFORMATTYPECODEID.Expression IsNot Nothing Then fd.PRIMARYSALUTATION_NAMEFORMATTYPECODEID = Me.PRIMARYSALUTATION_NAMEFORMATTYPECODEID.Get(context)
            If Me.PRIMARYSALUTATION_NAMEFORMATFUNCTIONID.Expression IsNot Nothing Then fd.PRIMARYSALUTATION_NAMEFORMATFUNCTIONID = Me.PRIMARYSALUTATION_NAMEFORMATFUNCTIONID.Get(context)
            ' ISDECEASED and DECEASEDDATE are written independently. Binding only one of them
            ' leaves the other at its earlier value on fd.
            If Me.ISDECEASED.Expression IsNot Nothing Then fd.ISDECEASED = Me.ISDECEASED.Get(context)
            If Me.DECEASEDDATE.Expression IsNot Nothing Then fd.DECEASEDDATE = Me.DECEASEDDATE.Get(context)
            ' The education group starts here. Each education field is guarded alone, so binding
            ' just the institution ID leaves degree, dates and status as they were on fd.
            If Me.EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID = Me.EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID.Get(context)
            If Me.EDUCATIONALHISTORY_ISPRIMARYRECORD.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_ISPRIMARYRECORD = Me.EDUCATIONALHISTORY_ISPRIMARYRECORD.Get(context)
            ' This enum field cannot be cleared once it is bound. A Visual Basic Nothing yields
            ' the enum's zero value, which is then written to the row.
            If Me.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE = Me.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE.Get(context)
            ' EDUCATIONALHISTORY_CLASSOF is copied without a range check. It is also not compared
            ' with EDUCATIONALHISTORY_PREFERREDCLASSYEAR, which is assigned further down.
            If Me.EDUCATIONALHISTORY_CLASSOF.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_CLASSOF = Me.EDUCATIONALHISTORY_CLASSOF.Get(context)
            If Me.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID = Me.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID.Get(context)
            If Me.EDUCATIONALHISTORY_STARTDATE.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_STARTDATE = Me.EDUCATIONALHISTORY_STARTDATE.Get(context)
            ' SPOUSEID and the SPOUSE_ name fields can both be bound. Both are written, and
            ' nothing here picks one over the other.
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
            ' SPOUSE_GENDERCODE is a non-Nullable enum, so binding it always writes a member of
            ' that enum. It is independent of GENDERCODE.
            If Me.SPOUSE_GENDERCODE.Expression IsNot Nothing Then fd.SPOUSE_GENDERCODE = Me.SPOUSE_GENDERCODE.Get(context)
            ' SPOUSE_BIRTHDATE passes through as a FuzzyDate. It is not compared with BIRTHDATE or
            ' any other date on the row.
            If Me.SPOUSE_BIRTHDATE.Expression IsNot Nothing Then fd.SPOUSE_BIRTHDATE = Me.SPOUSE_BIRTHDATE.Get(context)
            If Me.SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression IsNot Nothing Then fd.SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID = Me.SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
            If Me.SPOUSE_EMAILADDRESS_EMAILADDRESS.Expression IsNot Nothing Then fd.SPOUSE_EMAILADDRESS_EMAILADDRESS = Me.SPOUSE_EMAILADDRESS_EMAILADDRESS.Get(context)
            ' The three SPOUSE_COPY flags are only stored on the row here. No address, phone or
            ' email is copied by this method.
            If Me.SPOUSE_COPY_ADDRESS.Expression IsNot Nothing Then fd.SPOUSE_COPY_ADDRESS = Me.SPOUSE_COPY_ADDRESS.Get(context)
            If Me.SPOUSE_COPY_PHONENUMBER.Expression IsNot Nothing Then fd.SPOUSE_COPY_PHONENUMBER = Me.SPOUSE_COPY_PHONENUMBER.Get(context)
            If Me.SPOUSE_COPY_EMAILADDRESS.Expression IsNot Nothing Then fd.SPOUSE_COPY_EMAILADDRESS = Me.SPOUSE_COPY_EMAILADDRESS.Get(context)
            ' PRIMARYBUSINESSID and the PRIMARYBUSINESS_ detail fields are written independently,
            ' like the spouse group. Binding both sets both.
            If Me.PRIMARYBUSINESSID.Expression IsNot Nothing Then fd.PRIMARYBUSINESSID = Me.PRIMARYBUSINESSID.Get(context)
            If Me.PRIMARYBUSINESS_RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_RELATIONSHIPTYPECODEID = Me.PRIMARYBUSINESS_RELATIONSHIPTYPECODEID.Get(context)
            If Me.PRIMARYBUSINESS_RECIPROCALTYPECODEID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_RECIPROCALTYPECODEID = Me.PRIMARYBUSINESS_RECIPROCALTYPECODEID.Get(context)
            If Me.PRIMARYBUSINESS_KEYNAME.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_KEYNAME = Me.PRIMARYBUSINESS_KEYNAME.Get(context)
            ' The business phone type and number are guarded separately. A new number bound
            ' without a type keeps the earlier type code.
            If Me.PRIMARYBUSINESS_PHONE_PHONETYPECODEID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_PHONE_PHONETYPECODEID = Me.PRIMARYBUSINESS_PHONE_PHONETYPECODEID.Get(context)
            If Me.PRIMARYBUSINESS_PHONE_NUMBER.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_PHONE_NUMBER = Me.PRIMARYBUSINESS_PHONE_NUMBER.Get(context)
            If Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID = Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
            If Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS = Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS.Get(context)
            ' The business address group mirrors the ADDRESS_ fields of the constituent, but each
            ' side is bound separately. Setting one never fills the other.
            If Me.PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID = Me.PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID.Get(context)
            If Me.PRIMARYBUSINESS_ADDRESS_COUNTRYID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ADDRESS_COUNTRYID = Me.PRIMARYBUSINESS_ADDRESS_COUNTRYID.Get(context)
            If Me.PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK = Me.PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK.Get(context)
            If Me.PRIMARYBUSINESS_ADDRESS_CITY.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ADDRESS_CITY = Me.PRIMARYBUSINESS_ADDRESS_CITY.Get(context)
            If Me.PRIMARYBUSINESS_ADDRESS_STATEID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ADDRESS_STATEID = Me.PRIMARYBUSINESS_ADDRESS_STATEID.Get(context)
            If Me.PRIMARYBUSINESS_ADDRESS_POSTCODE.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ADDRESS_POSTCODE = Me.PRIMARYBUSINESS_ADDRESS_POSTCODE.Get(context)
            If Me.PRIMARYBUSINESS_ADDRESS_CART.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ADDRESS_CART = Me.PRIMARYBUSINESS_ADDRESS_CART.Get(context)
            If Me.PRIMARYBUSINESS_ADDRESS_DPC.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ADDRESS_DPC = Me.PRIMARYBUSINESS_ADDRESS_DPC.Get(context)
            If Me.PRIMARYBUSINESS_ADDRESS_LOT.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ADDRESS_LOT = Me.PRIMARYBUSINESS_ADDRESS_LOT.Get(context)
            ' The business address DONOTMAIL flag is separate from ADDRESS_DONOTMAIL. Setting one
            ' never changes the other.
            If Me.PRIMARYBUSINESS_ADDRESS_DONOTMAIL.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ADDRESS_DONOTMAIL = Me.PRIMARYBUSINESS_ADDRESS_DONOTMAIL.Get(context)
            If Me.PRIMARYBUSINESS_INDUSTRYCODEID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_INDUSTRYCODEID = Me.PRIMARYBUSINESS_INDUSTRYCODEID.Get(context)
            If Me.PRIMARYBUSINESS_NUMEMPLOYEES.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_NUMEMPLOYEES = Me.PRIMARYBUSINESS_NUMEMPLOYEES.Get(context)
            If Me.PRIMARYBUSINESS_NUMSUBSIDIARIES.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_NUMSUBSIDIARIES = Me.PRIMARYBUSINESS_NUMSUBSIDIARIES.Get(context)
            If Me.PRIMARYBUSINESS_WEBADDRESS.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_WEBADDRESS = Me.PRIMARYBUSINESS_WEBADDRESS.Get(context)
            If Me.PRIMARYBUSINESS_PARENTCORPID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_PARENTCORPID = Me.PRIMARYBUSINESS_PARENTCORPID.Get(context)
            ' The security attribute ID is copied like any other Guid field. No permission check
            ' takes place in this method.
            If Me.CONSTIT_SECURITY_ATTRIBUTEID.Expression IsNot Nothing Then fd.CONSTIT_SECURITY_ATTRIBUTEID = Me.CONSTIT_SECURITY_ATTRIBUTEID.Get(context)
            ' GROUPTYPEID, GROUPSTARTDATE and GROUPDESCRIPTION are independent writes. A workflow
            ' can set the group type and leave the description untouched.
            If Me.GROUPTYPEID.Expression IsNot Nothing Then fd.GROUPTYPEID = Me.GROUPTYPEID.Get(context)
            If Me.GROUPSTARTDATE.Expression IsNot Nothing Then fd.GROUPSTARTDATE = Me.GROUPSTARTDATE.Get(context)
            If Me.GROUPDESCRIPTION.Expression IsNot Nothing Then fd.GROUPDESCRIPTION = Me.GROUPDESCRIPTION.Get(context)
            ' The do-not-mail reason is written apart from ADDRESS_DONOTMAIL. Binding the reason
            ' alone does not change the flag, and the reverse is also true.
            If Me.ADDRESS_DONOTMAILREASONCODEID.Expression IsNot Nothing Then fd.ADDRESS_DONOTMAILREASONCODEID = Me.ADDRESS_DONOTMAILREASONCODEID.Get(context)
            ' The business address's do-not-mail reason is written apart from
            ' PRIMARYBUSINESS_ADDRESS_DONOTMAIL, in the same way as the constituent's own reason
            ' and flag.
            If Me.PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID = Me.PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID.Get(context)
            ' The academic catalog program and the educational program code are separate fields.
            ' Both can be bound, and neither is chosen over the other.
            If Me.EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID = Me.EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID.Get(context)
            If Me.EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID = Me.EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID.Get(context)
            If Me.EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID = Me.EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID.Get(context)
            If Me.EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID = Me.EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID.Get(context)
            ' EDUCATIONALHISTORY_PREFERREDCLASSYEAR is copied with no range check. Example: a
            ' bound 1850 is written as 1850.
            If Me.EDUCATIONALHISTORY_PREFERREDCLASSYEAR.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_PREFERREDCLASSYEAR = Me.EDUCATIONALHISTORY_PREFERREDCLASSYEAR.Get(context)
            If Me.EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID = Me.EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID.Get(context)
            If Me.EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE = Me.EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE.Get(context)
            If Me.EDUCATIONALHISTORY_COMMENT.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_COMMENT = Me.EDUCATIONALHISTORY_COMMENT.Get(context)
            ' EDUCATIONALHISTORY_DATEGRADUATED and EDUCATIONALHISTORY_DATELEFT are written
            ' independently. Nothing here checks that both are set or compares them with each
            ' other.
            If Me.EDUCATIONALHISTORY_DATEGRADUATED.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_DATEGRADUATED = Me.EDUCATIONALHISTORY_DATEGRADUATED.Get(context)
            If Me.EDUCATIONALHISTORY_DATELEFT.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_DATELEFT = Me.EDUCATIONALHISTORY_DATELEFT.Get(context)
            If Me.EDUCATIONALHISTORY_LEVELCODEID.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_LEVELCODEID = Me.EDUCATIONALHISTORY_LEVELCODEID.Get(context)
            If Me.EDUCATIONALHISTORY_REASONCODEID.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_REASONCODEID = Me.EDUCATIONALHISTORY_REASONCODEID.Get(context)
            ' PRIMARYBUSINESS_ISPRIMARYORGANIZATION and ISPRIMARYORGANIZATION are separate fields
            ' and are copied separately.
            If Me.PRIMARYBUSINESS_ISPRIMARYORGANIZATION.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ISPRIMARYORGANIZATION = Me.PRIMARYBUSINESS_ISPRIMARYORGANIZATION.Get(context)
            If Me.ISPRIMARYORGANIZATION.Expression IsNot Nothing Then fd.ISPRIMARYORGANIZATION = Me.ISPRIMARYORGANIZATION.Get(context)
            ' CONSTITUENT_SITEID is copied as given. A bound Nothing clears the site on the row,
            ' while leaving it unbound keeps the existing site.
            If Me.CONSTITUENT_SITEID.Expression IsNot Nothing Then fd.CONSTITUENT_SITEID = Me.CONSTITUENT_SITEID.Get(context)
            ' Each argument is evaluated with Get in the order of these lines, and there is no Try
            ' block. If an expression throws partway through, the fields above it on fd are
            ' already updated and the ones below are not. No line reads fd, so no assignment
            ' depends on the result of another.
            If Me.ADDRESS_HISTORICALSTARTDATE.Expression IsNot Nothing Then fd.ADDRESS_HISTORICALSTARTDATE = Me.ADDRESS_HISTORICALSTARTDATE.Get(context)
        End Sub
    End Class
End Namespace

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentBatchRow
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.ConstituentBatchRow

    ''' <summary>
    ''' Workflow activity that edits one constituent batch row through the web service client. Each
    ''' public InArgument property is an input the workflow author may bind, and each maps one to
    ''' one onto a field of ConstituentBatchRowEditForm5Data. The class is NotInheritable, so a new
    ''' input needs a property here plus a matching block in AssignValuesToFormData. A property
    ''' without its block can still be bound, but its value never reaches the form data. The toolbox
    ''' attribute names its icon by a string, so the compiler does not check that name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
    <System.ComponentModel.Designer(GetType(EditFormDesigner)), _
     Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentBatchRowEditForm5")> _
    Public NotInheritable Class ConstituentBatchRowEditForm5
        Inherits EditForm(Of ConstituentBatchRowEditForm5Data)

        ''' <summary>
        ''' Non-nullable enum argument. When bound, it always writes some member of
        ''' ISORGANIZATIONVALUES, so this activity cannot set the field to Nothing. Leave it unbound
        ''' to keep the existing value. The same holds for GENDERCODE, SPOUSE_GENDERCODE and
        ''' EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE.
        ''' </summary>
        Public Property ISORGANIZATION As System.Activities.InArgument(Of ConstituentBatchRowEditForm5Data.ISORGANIZATIONVALUES)
        ''' <summary>
        ''' String arguments are copied exactly as the expression returns them, and Nothing stays
        ''' Nothing. No trimming, length check or format check happens in this activity.
        ''' </summary>
        Public Property KEYNAME As System.Activities.InArgument(Of System.String)
        ''' <summary>
        ''' FIRSTNAME through NICKNAME are independent string inputs, like KEYNAME. Binding one
        ''' never touches the others, so a caller replacing a whole name must bind every part it
        ''' means to change. Unbound parts keep the value fd already holds.
        ''' </summary>
        Public Property FIRSTNAME As System.Activities.InArgument(Of System.String)
        ''' <summary>
        ''' A bound empty string is written as an empty string, which is not the same as a bound
        ''' Nothing. Both differ from leaving MIDDLENAME unbound, where fd keeps its current value.
        ''' </summary>
        Public Property MIDDLENAME As System.Activities.InArgument(Of System.String)
        ''' <summary>
        ''' The spouse has its own counterpart, SPOUSE_MAIDENNAME, copied by a separate block.
        ''' Neither value is derived from the other in this activity.
        ''' </summary>
        Public Property MAIDENNAME As System.Activities.InArgument(Of System.String)
        ''' <summary>
        ''' Written as the expression returns it. A nickname equal to FIRSTNAME is neither rejected
        ''' nor collapsed here.
        ''' </summary>
        Public Property NICKNAME As System.Activities.InArgument(Of System.String)
        ''' <summary>
        ''' Code and record IDs are Nullable(Of Guid). A bound expression returning Nothing clears
        ''' the reference in fd. That differs from leaving the argument unbound, where the field
        ''' keeps its value.
        ''' </summary>
        Public Property TITLECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
        ''' <summary>
        ''' Paired with TITLECODEID but copied separately. Binding a new title leaves
        ''' fd.SUFFIXCODEID as it was unless this argument is bound too.
        ''' </summary>
        Public Property SUFFIXCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
        ''' <summary>
        ''' FuzzyDate and MonthDay values pass through unchanged. This activity does not check
        ''' whether a date is complete or within any range.
        ''' </summary>
        Public Property BIRTHDATE As System.Activities.InArgument(Of Eltelix.DorveTec.FuzzyDate)
        ''' <summary>
        ''' Typed as the data class's nested GENDERCODEVALUES enum. The spouse field uses its own
        ''' enum type, SPOUSE_GENDERCODEVALUES, so an expression has to produce the type that
        ''' matches the argument it is bound to.
        ''' </summary>
        Public Property GENDERCODE As System.Activities.InArgument(Of ConstituentBatchRowEditForm5Data.GENDERCODEVALUES)
        ''' <summary>
        ''' Applies to the row itself. PRIMARYBUSINESS_WEBADDRESS is a separate input with its own
        ''' block, and binding one leaves the other as fd holds it.
        ''' </summary>
        Public Property WEBADDRESS As System.Activities.InArgument(Of System.String)
        ''' <summary>
        ''' The activity only passes the Guid along and never looks the code up. A Guid that names
        ''' no existing code still reaches fd, and any rejection would come from whatever later
        ''' consumes the form data.
        ''' </summary>
        Public Property INDUSTRYCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
        ''' <summary>
        ''' A record reference carried as a Guid. Nothing here confirms the referenced record
        ''' exists, and it is independent of PRIMARYBUSINESS_PARENTCORPID.
        ''' </summary>
        Public Property PARENTCORPID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
        ''' <summary>
        ''' Counts are Nullable(Of Int32). Nothing here rejects a negative value or Nothing.
        ''' </summary>
        Public Property NUMEMPLOYEES As System.Activities.InArgument(Of System.Nullable(Of System.Int32))
        ''' <summary>
        ''' Independent of NUMEMPLOYEES. Nothing ties the two counts together, so a bound 3
        ''' subsidiaries with a bound 0 employees is written exactly as 3 and 0.
        ''' </summary>
        Public Property NUMSUBSIDIARIES As System.Activities.InArgument(Of System.Nullable(Of System.Int32))
        ''' <summary>
        ''' The ADDRESS_ arguments fill the row's own address fields. The PRIMARYBUSINESS_ADDRESS_
        ''' arguments further down are a separate set, and neither set is copied from the other
        ''' here.
        ''' </summary>
        Public Property ADDRESS_ADDRESSTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
        ''' <summary>
        ''' Country and state are separate Guids. This activity does not check that ADDRESS_STATEID
        ''' belongs to ADDRESS_COUNTRYID, so a change of country should bind both if the state must
        ''' change with it.
        ''' </summary>
        Public Property ADDRESS_COUNTRYID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
        ''' <summary>
        ''' The whole street block travels as one string. Any line breaks inside it are kept exactly
        ''' as the expression returns them.
        ''' </summary>
        Public Property ADDRESS_ADDRESSBLOCK As System.Activities.InArgument(Of System.String)
        ''' <summary>
        ''' Copied on its own. The city is not matched against ADDRESS_STATEID or ADDRESS_POSTCODE
        ''' here.
        ''' </summary>
        Public Property ADDRESS_CITY As System.Activities.InArgument(Of System.String)
        ''' <summary>
        ''' Binding only ADDRESS_COUNTRYID leaves this state ID as fd holds it, even if it no longer
        ''' fits the new country.
        ''' </summary>
        Public Property ADDRESS_STATEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
        ''' <summary>
        ''' Held as a string rather than a number, so leading zeros survive. For example, a bound
        ''' "01234" reaches fd as "01234", not 1234.
        ''' </summary>
        Public Property ADDRESS_POSTCODE As System.Activities.InArgument(Of System.String)
        ''' <summary>
        ''' Nullable Boolean flags have three states. A bound Nothing is written as Nothing, not as
        ''' False, so a caller that means False must supply False.
        ''' </summary>
        Public Property ADDRESS_DONOTMAIL As System.Activities.InArgument(Of System.Nullable(Of System.Boolean))
        ''' <summary>
        ''' The county code is not tied to ADDRESS_STATEID here, and either can be bound without the
        ''' other.
        ''' </summary>
        Public Property ADDRESS_COUNTYCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
        ''' <summary>
        ''' Copied independently of ADDRESS_LASTVALIDATIONATTEMPTDATE and ADDRESS_VALIDATIONMESSAGE.
        ''' Setting this flag does not clear or fill those fields.
        ''' </summary>
        Public Property ADDRESS_OMITFROMVALIDATION As System.Activities.InArgument(Of System.Nullable(Of System.Boolean))
        ''' <summary>
        ''' The congressional, state house, state senate and local precinct code IDs are four
        ''' separate inputs. Binding one leaves the other three as fd holds them.
        ''' </summary>
        Public Property ADDRESS_CONGRESSIONALDISTRICTCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
        Public Property ADDRESS_STATEHOUSEDISTRICTCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
        Public Property ADDRESS_STATESENATEDISTRICTCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
        Public Property ADDRESS_LOCALPRECINCTCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
        ''' <summary>
        ''' Information source for the row's address, copied like the other address code IDs with no
        ''' lookup.
        ''' </summary>
        Public Property ADDRESS_INFOSOURCECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
        ''' <summary>
        ''' Region code, independent of country and state in this activity.
        ''' </summary>
        Public Property ADDRESS_REGIONCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
        ''' <summary>
        ''' A full Nullable DateTime, not a FuzzyDate, so a bound value carries date and time of
        ''' day. The value is assigned as is, so its Kind is kept and no time zone conversion
        ''' happens here.
        ''' </summary>
        Public Property ADDRESS_LASTVALIDATIONATTEMPTDATE As System.Activities.InArgument(Of System.Nullable(Of System.DateTime))
        ''' <summary>
        ''' Free text copied unchanged. It is not produced by any validation step in this activity.
        ''' </summary>
        Public Property ADDRESS_VALIDATIONMESSAGE As System.Activities.InArgument(Of System.String)
        ''' <summary>
        ''' An integer, unlike the neighbouring address fields. The activity does not interpret it,
        ''' so any Int32 or Nothing is written as bound.
        ''' </summary>
        Public Property ADDRESS_CERTIFICATIONDATA As System.Activities.InArgument(Of System.Nullable(Of System.Int32))
        ''' <summary>
        ''' The row's email type and email address are two inputs. Binding the address alone leaves
        ''' the type ID as fd holds it.
        ''' </summary>
        Public Property EMAILADDRESS_EMAILADDRESSTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
        ''' <summary>
        ''' No syntax check on the address. The spouse and primary business emails are separate
        ''' inputs that this one does not feed.
        ''' </summary>
        Public Property EMAILADDRESS_EMAILADDRESS As System.Activities.InArgument(Of System.String)
        ''' <summary>
        ''' Copied like any string input. No uniqueness check against other rows is made here.
        ''' </summary>
        Public Property CUSTOMIDENTIFIER As System.Activities.InArgument(Of System.String)
        ''' <summary>
        ''' SEQUENCE is copied like any other field. No ordering, range or uniqueness rule is
        ''' applied to it here.
        ''' </summary>
        Public Property SEQUENCE As System.Activities.InArgument(Of System.Nullable(Of System.Int32))
        ''' <summary>
        ''' ADDRESS_CART, ADDRESS_DPC and ADDRESS_LOT are declared after SEQUENCE, so their copy
        ''' blocks also run after it. Each is still an independent string copy.
        ''' </summary>
        Public Property ADDRESS_CART As System.Activities.InArgument(Of System.String)
        Public Property ADDRESS_DPC As System.Activities.InArgument(Of System.String)
        Public Property ADDRESS_LOT As System.Activities.InArgument(Of System.String)
        ''' <summary>
        ''' MonthDay, not FuzzyDate. It is a month and day without a year, passed through unchanged.
        ''' </summary>
        Public Property ADDRESS_STARTDATE As System.Activities.InArgument(Of Eltelix.DorveTec.MonthDay)
        ''' <summary>
        ''' No check that ADDRESS_STARTDATE comes before ADDRESS_ENDDATE is made here. For example,
        ''' a start of December 1 and an end of January 31 are both written as bound.
        ''' </summary>
        Public Property ADDRESS_ENDDATE As System.Activities.InArgument(Of Eltelix.DorveTec.MonthDay)
        ''' <summary>
        ''' Addressee and salutation each take a name format type code ID and a function ID. All
        ''' four are independent, so this activity neither requires nor forbids setting both members
        ''' of a pair.
        ''' </summary>
        Public Property PRIMARYADDRESSEE_NAMEFORMATTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
        ''' <summary>
        ''' Copied without regard to PRIMARYADDRESSEE_NAMEFORMATTYPECODEID. Binding this one leaves
        ''' the type code as fd holds it.
        ''' </summary>
        Public Property PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
        ''' <summary>
        ''' The salutation pair is handled exactly like the addressee pair, with separate blocks.
        ''' </summary>
        Public Property PRIMARYSALUTATION_NAMEFORMATTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
        Public Property PRIMARYSALUTATION_NAMEFORMATFUNCTIONID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
        ''' <summary>
        ''' ISDECEASED and DECEASEDDATE are copied independently. Setting one does not set or clear
        ''' the other in this activity.
        ''' </summary>
        Public Property ISDECEASED As System.Activities.InArgument(Of System.Nullable(Of System.Boolean))
        ''' <summary>
        ''' A FuzzyDate. A bound date is written even if ISDECEASED is left unbound or is False.
        ''' </summary>
        Public Property DECEASEDDATE As System.Activities.InArgument(Of Eltelix.DorveTec.FuzzyDate)
        ''' <summary>
        ''' Opens the educational history group. More of its fields are declared further down, after
        ''' GROUPDESCRIPTION, and each is copied on its own.
        ''' </summary>
        Public Property EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
        ''' <summary>
        ''' Three-state flag. A bound Nothing here is kept as Nothing rather than being read as not
        ''' primary.
        ''' </summary>
        Public Property EDUCATIONALHISTORY_ISPRIMARYRECORD As System.Activities.InArgument(Of System.Nullable(Of System.Boolean))
        ''' <summary>
        ''' Uses the nested EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES enum, a separate type
        ''' from the gender enums.
        ''' </summary>
        Public Property EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE As System.Activities.InArgument(Of ConstituentBatchRowEditForm5Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES)
        ''' <summary>
        ''' Nullable Int32 with no range check. A bound 1998, 0 or a negative number is written
        ''' unchanged. EDUCATIONALHISTORY_PREFERREDCLASSYEAR is a separate input and is not derived
        ''' from this one.
        ''' </summary>
        Public Property EDUCATIONALHISTORY_CLASSOF As System.Activities.InArgument(Of System.Nullable(Of System.Int32))
        ''' <summary>
        ''' Degree code ID. It is independent of EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID,
        ''' declared further down, and neither is derived from the other.
        ''' </summary>
        Public Property EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
        ''' <summary>
        ''' FuzzyDate passed through. It is not compared with EDUCATIONALHISTORY_DATEGRADUATED or
        ''' EDUCATIONALHISTORY_DATELEFT.
        ''' </summary>
        Public Property EDUCATIONALHISTORY_STARTDATE As System.Activities.InArgument(Of Eltelix.DorveTec.FuzzyDate)
        ''' <summary>
        ''' SPOUSEID and the SPOUSE_ fields are separate inputs. Binding SPOUSEID does not fill or
        ''' clear the spouse name fields here, and binding the names does not set SPOUSEID.
        ''' </summary>
        Public Property SPOUSEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
        ''' <summary>
        ''' Relationship type and reciprocal type are separate Guids. This activity does not derive
        ''' one from the other.
        ''' </summary>
        Public Property SPOUSE_RELATIONSHIPTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
        Public Property SPOUSE_RECIPROCALTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
        ''' <summary>
        ''' The spouse name inputs mirror the row's own name inputs but write only to the SPOUSE_
        ''' fields. Binding FIRSTNAME never changes SPOUSE_FIRSTNAME.
        ''' </summary>
        Public Property SPOUSE_KEYNAME As System.Activities.InArgument(Of System.String)
        Public Property SPOUSE_FIRSTNAME As System.Activities.InArgument(Of System.String)
        Public Property SPOUSE_MIDDLENAME As System.Activities.InArgument(Of System.String)
        Public Property SPOUSE_MAIDENNAME As System.Activities.InArgument(Of System.String)
        Public Property SPOUSE_NICKNAME As System.Activities.InArgument(Of System.String)
        ''' <summary>
        ''' Spouse title and suffix are independent of the row's TITLECODEID and SUFFIXCODEID.
        ''' </summary>
        Public Property SPOUSE_TITLECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
        Public Property SPOUSE_SUFFIXCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
        ''' <summary>
        ''' Bound to SPOUSE_GENDERCODEVALUES. Like the other non-nullable enum inputs, it cannot
        ''' write Nothing.
        ''' </summary>
        Public Property SPOUSE_GENDERCODE As System.Activities.InArgument(Of ConstituentBatchRowEditForm5Data.SPOUSE_GENDERCODEVALUES)
        ''' <summary>
        ''' FuzzyDate copied unchanged and not compared with BIRTHDATE.
        ''' </summary>
        Public Property SPOUSE_BIRTHDATE As System.Activities.InArgument(Of Eltelix.DorveTec.FuzzyDate)
        ''' <summary>
        ''' The spouse's email type and address are separate inputs, distinct from the row's
        ''' EMAILADDRESS_ pair.
        ''' </summary>
        Public Property SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
        Public Property SPOUSE_EMAILADDRESS_EMAILADDRESS As System.Activities.InArgument(Of System.String)
        ''' <summary>
        ''' The three SPOUSE_COPY_ flags are only copied into fd. This activity does not copy any
        ''' address, phone number or email address itself.
        ''' </summary>
        Public Property SPOUSE_COPY_ADDRESS As System.Activities.InArgument(Of System.Nullable(Of System.Boolean))
        ''' <summary>
        ''' Three-state like the other Boolean flags. A bound Nothing is written as Nothing.
        ''' </summary>
        Public Property SPOUSE_COPY_PHONENUMBER As System.Activities.InArgument(Of System.Nullable(Of System.Boolean))
        Public Property SPOUSE_COPY_EMAILADDRESS As System.Activities.InArgument(Of System.Nullable(Of System.Boolean))
        ''' <summary>
        ''' PRIMARYBUSINESSID and the PRIMARYBUSINESS_ fields are likewise independent inputs, and
        ''' no consistency between them is checked here.
        ''' </summary>
        Public Property PRIMARYBUSINESSID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
        ''' <summary>
        ''' The business relationship and reciprocal types are copied separately, like the spouse
        ''' pair.
        ''' </summary>
        Public Property PRIMARYBUSINESS_RELATIONSHIPTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
        Public Property PRIMARYBUSINESS_RECIPROCALTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
        ''' <summary>
        ''' The business has a single name input, with no first, middle or maiden parts.
        ''' </summary>
        Public Property PRIMARYBUSINESS_KEYNAME As System.Activities.InArgument(Of System.String)
        ''' <summary>
        ''' The phone type and number are two inputs. Binding the number alone leaves the type ID as
        ''' fd holds it.
        ''' </summary>
        Public Property PRIMARYBUSINESS_PHONE_PHONETYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
        ''' <summary>
        ''' A string, so spaces, dashes or a leading plus sign are kept exactly as bound.
        ''' </summary>
        Public Property PRIMARYBUSINESS_PHONE_NUMBER As System.Activities.InArgument(Of System.String)
        Public Property PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
        Public Property PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS As System.Activities.InArgument(Of System.String)
        ''' <summary>
        ''' The business address inputs mirror the row's ADDRESS_ inputs field by field, but write
        ''' only to PRIMARYBUSINESS_ADDRESS_ fields.
        ''' </summary>
        Public Property PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
        Public Property PRIMARYBUSINESS_ADDRESS_COUNTRYID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
        Public Property PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK As System.Activities.InArgument(Of System.String)
        Public Property PRIMARYBUSINESS_ADDRESS_CITY As System.Activities.InArgument(Of System.String)
        Public Property PRIMARYBUSINESS_ADDRESS_STATEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
        ''' <summary>
        ''' Held as a string, so leading zeros are kept, as with ADDRESS_POSTCODE.
        ''' </summary>
        Public Property PRIMARYBUSINESS_ADDRESS_POSTCODE As System.Activities.InArgument(Of System.String)
        Public Property PRIMARYBUSINESS_ADDRESS_CART As System.Activities.InArgument(Of System.String)
        Public Property PRIMARYBUSINESS_ADDRESS_DPC As System.Activities.InArgument(Of System.String)
        Public Property PRIMARYBUSINESS_ADDRESS_LOT As System.Activities.InArgument(Of System.String)
        ''' <summary>
        ''' Its reason code, PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID, is declared near the
        ''' end, so its block runs much later but stays independent.
        ''' </summary>
        Public Property PRIMARYBUSINESS_ADDRESS_DONOTMAIL As System.Activities.InArgument(Of System.Nullable(Of System.Boolean))
        ''' <summary>
        ''' The business-level industry, employee count, subsidiary count, web address and parent
        ''' inputs parallel the row-level ones, with no copying between the two sets.
        ''' </summary>
        Public Property PRIMARYBUSINESS_INDUSTRYCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
        Public Property PRIMARYBUSINESS_NUMEMPLOYEES As System.Activities.InArgument(Of System.Nullable(Of System.Int32))
        Public Property PRIMARYBUSINESS_NUMSUBSIDIARIES As System.Activities.InArgument(Of System.Nullable(Of System.Int32))
        Public Property PRIMARYBUSINESS_WEBADDRESS As System.Activities.InArgument(Of System.String)
        Public Property PRIMARYBUSINESS_PARENTCORPID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
        ''' <summary>
        ''' Copied as a Guid like any other input. This activity performs no permission check with
        ''' it.
        ''' </summary>
        Public Property CONSTIT_SECURITY_ATTRIBUTEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
        ''' <summary>
        ''' GROUPTYPEID, GROUPSTARTDATE and GROUPDESCRIPTION are three independent inputs.
        ''' </summary>
        Public Property GROUPTYPEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
        ''' <summary>
        ''' A full Nullable DateTime rather than a FuzzyDate, so a bound value includes a time of
        ''' day and is written unchanged.
        ''' </summary>
        Public Property GROUPSTARTDATE As System.Activities.InArgument(Of System.Nullable(Of System.DateTime))
        Public Property GROUPDESCRIPTION As System.Activities.InArgument(Of System.String)
        ''' <summary>
        ''' These arguments belong to the address, business address and educational history groups
        ''' above, despite their place in the list. Their position also fixes their place in
        ''' AssignValuesToFormData, which follows declaration order.
        ''' </summary>
        Public Property ADDRESS_DONOTMAILREASONCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
        ''' <summary>
        ''' Pairs in name with PRIMARYBUSINESS_ADDRESS_DONOTMAIL, but binding a reason here does not
        ''' set that flag.
        ''' </summary>
        Public Property PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
        ''' <summary>
        ''' The academic catalog program and educational program code are two separate ways to name
        ''' a program. Both can be bound, and neither clears the other here.
        ''' </summary>
        Public Property EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
        Public Property EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
        Public Property EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
        Public Property EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
        ''' <summary>
        ''' Independent of EDUCATIONALHISTORY_CLASSOF. For example, binding 2001 here leaves a
        ''' previously held class of 2000 as it was.
        ''' </summary>
        Public Property EDUCATIONALHISTORY_PREFERREDCLASSYEAR As System.Activities.InArgument(Of System.Nullable(Of System.Int32))
        Public Property EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
        ''' <summary>
        ''' FuzzyDate source date, copied without any check against
        ''' EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID.
        ''' </summary>
        Public Property EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE As System.Activities.InArgument(Of Eltelix.DorveTec.FuzzyDate)
        Public Property EDUCATIONALHISTORY_COMMENT As System.Activities.InArgument(Of System.String)
        ''' <summary>
        ''' The graduation and leaving dates are not compared with each other or with
        ''' EDUCATIONALHISTORY_STARTDATE.
        ''' </summary>
        Public Property EDUCATIONALHISTORY_DATEGRADUATED As System.Activities.InArgument(Of Eltelix.DorveTec.FuzzyDate)
        Public Property EDUCATIONALHISTORY_DATELEFT As System.Activities.InArgument(Of Eltelix.DorveTec.FuzzyDate)
        ''' <summary>
        ''' Level and reason code IDs end the list. Their blocks are the last to run in
        ''' AssignValuesToFormData.
        ''' </summary>
        Public Property EDUCATIONALHISTORY_LEVELCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
        Public Property EDUCATIONALHISTORY_REASONCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

        ''' <summary>
        ''' Copies each bound argument into the field of the same name on fd, one If block per
        ''' property, in declaration order. Each block reads only its own argument and writes only
        ''' its own field. A field whose argument is unbound keeps whatever fd holds when this runs.
        ''' Values are read through context, which is valid only for the current execution, so
        ''' nothing is stored on the activity itself. In Workflow Foundation one activity instance
        ''' can serve many running workflows at once.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As ConstituentBatchRowEditForm5Data)

            ' Only arguments bound to an expression are copied. An InArgument with no expression
            ' reads back as the default of its type. Without this test, every unbound field of fd
            ' would be overwritten with Nothing, a zero enum member or a null. A bound expression
            ' that yields Nothing is still copied, so binding Nothing is how a caller clears a
            ' field on purpose.
            If Me.ISORGANIZATION.Expression IsNot Nothing Then
                ' Get evaluates the bound expression against this run's environment. The same
                ' activity instance can therefore write different values in different workflow
                ' runs.
                fd.ISORGANIZATION = Me.ISORGANIZATION.Get(context)
            End If
            ' Worked case: KEYNAME bound to an expression returning "Smith" and FIRSTNAME unbound.
            ' This block sets fd.KEYNAME to "Smith", and the next block is skipped, so
            ' fd.FIRSTNAME keeps its earlier value.
            If Me.KEYNAME.Expression IsNot Nothing Then
                fd.KEYNAME = Me.KEYNAME.Get(context)
            End If
            ' Each block tests and reads the same property. When adding or editing a block, keep
            ' both names identical, because a mismatch still compiles.
            If Me.FIRSTNAME.Expression IsNot Nothing Then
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
            ' For Nullable(Of Guid) arguments, a bound Nothing passes this test and writes
            ' Nothing. This is the only way the activity clears a code reference.
            If Me.TITLECODEID.Expression IsNot Nothing Then
                fd.TITLECODEID = Me.TITLECODEID.Get(context)
            End If
            If Me.SUFFIXCODEID.Expression IsNot Nothing Then
                fd.SUFFIXCODEID = Me.SUFFIXCODEID.Get(context)
            End If
            ' Passes the FuzzyDate object or value straight through with no normalisation.
            If Me.BIRTHDATE.Expression IsNot Nothing Then
                fd.BIRTHDATE = Me.BIRTHDATE.Get(context)
            End If
            ' For a non-nullable enum, a bound argument always writes one enum value. There is no
            ' bound state that leaves the field empty.
            If Me.GENDERCODE.Expression IsNot Nothing Then
                fd.GENDERCODE = Me.GENDERCODE.Get(context)
            End If
            If Me.WEBADDRESS.Expression IsNot Nothing Then
                fd.WEBADDRESS = Me.WEBADDRESS.Get(context)
            End If
            If Me.INDUSTRYCODEID.Expression IsNot Nothing Then
                fd.INDUSTRYCODEID = Me.INDUSTRYCODEID.Get(context)
            End If
            If Me.PARENTCORPID.Expression IsNot Nothing Then
                fd.PARENTCORPID = Me.PARENTCORPID.Get(context)
            End If
            ' No clamping: a bound -5 is written as -5, and a bound Nothing is written as Nothing.
            If Me.NUMEMPLOYEES.Expression IsNot Nothing Then
                fd.NUMEMPLOYEES = Me.NUMEMPLOYEES.Get(context)
            End If
            If Me.NUMSUBSIDIARIES.Expression IsNot Nothing Then
                fd.NUMSUBSIDIARIES = Me.NUMSUBSIDIARIES.Get(context)
            End If
            ' The address blocks run in declaration order, but since each writes one distinct
            ' field, their relative order does not change the resulting fd.
            If Me.ADDRESS_ADDRESSTYPECODEID.Expression IsNot Nothing Then
                fd.ADDRESS_ADDRESSTYPECODEID = Me.ADDRESS_ADDRESSTYPECODEID.Get(context)
            End If
            If Me.ADDRESS_COUNTRYID.Expression IsNot Nothing Then
                fd.ADDRESS_COUNTRYID = Me.ADDRESS_COUNTRYID.Get(context)
            End If
            If Me.ADDRESS_ADDRESSBLOCK.Expression IsNot Nothing Then
                fd.ADDRESS_ADDRESSBLOCK = Me.ADDRESS_ADDRESSBLOCK.Get(context)
            End If
            If Me.ADDRESS_CITY.Expression IsNot Nothing Then
                fd.ADDRESS_CITY = Me.ADDRESS_CITY.Get(context)
            End If
            If Me.ADDRESS_STATEID.Expression IsNot Nothing Then
                fd.ADDRESS_STATEID = Me.ADDRESS_STATEID.Get(context)
            End If
            If Me.ADDRESS_POSTCODE.Expression IsNot Nothing Then
                fd.ADDRESS_POSTCODE = Me.ADDRESS_POSTCODE.Get(context)
            End If
            ' A bound Nothing writes Nothing here rather than False, so a workflow that means
            ' "mail allowed" must bind False explicitly.
            If Me.ADDRESS_DONOTMAIL.Expression IsNot Nothing Then
                fd.ADDRESS_DONOTMAIL = Me.ADDRESS_DONOTMAIL.Get(context)
            End If
            If Me.ADDRESS_COUNTYCODEID.Expression IsNot Nothing Then
                fd.ADDRESS_COUNTYCODEID = Me.ADDRESS_COUNTYCODEID.Get(context)
            End If
            If Me.ADDRESS_OMITFROMVALIDATION.Expression IsNot Nothing Then
                fd.ADDRESS_OMITFROMVALIDATION = Me.ADDRESS_OMITFROMVALIDATION.Get(context)
            End If
            If Me.ADDRESS_CONGRESSIONALDISTRICTCODEID.Expression IsNot Nothing Then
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
            ' The DateTime value is assigned as received, keeping its Kind.
            If Me.ADDRESS_LASTVALIDATIONATTEMPTDATE.Expression IsNot Nothing Then
                fd.ADDRESS_LASTVALIDATIONATTEMPTDATE = Me.ADDRESS_LASTVALIDATIONATTEMPTDATE.Get(context)
            End If
            If Me.ADDRESS_VALIDATIONMESSAGE.Expression IsNot Nothing Then
                fd.ADDRESS_VALIDATIONMESSAGE = Me.ADDRESS_VALIDATIONMESSAGE.Get(context)
            End If
            If Me.ADDRESS_CERTIFICATIONDATA.Expression IsNot Nothing Then
                fd.ADDRESS_CERTIFICATIONDATA = Me.ADDRESS_CERTIFICATIONDATA.Get(context)
            End If
            If Me.EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression IsNot Nothing Then
                fd.EMAILADDRESS_EMAILADDRESSTYPECODEID = Me.EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
            End If
            If Me.EMAILADDRESS_EMAILADDRESS.Expression IsNot Nothing Then
                fd.EMAILADDRESS_EMAILADDRESS = Me.EMAILADDRESS_EMAILADDRESS.Get(context)
            End If
            If Me.CUSTOMIDENTIFIER.Expression IsNot Nothing Then
                fd.CUSTOMIDENTIFIER = Me.CUSTOMIDENTIFIER.Get(context)
            End If
            ' SEQUENCE is written only when bound. A workflow that never binds it leaves whatever
            ' sequence fd already holds.
            If Me.SEQUENCE.Expression IsNot Nothing Then
                fd.SEQUENCE = Me.SEQUENCE.Get(context)
            End If
            If Me.ADDRESS_CART.Expression IsNot Nothing Then
                fd.ADDRESS_CART = Me.ADDRESS_CART.Get(context)
            End If
            If Me.ADDRESS_DPC.Expression IsNot Nothing Then
                fd.ADDRESS_DPC = Me.ADDRESS_DPC.Get(context)
            End If
            If Me.ADDRESS_LOT.Expression IsNot Nothing Then
                fd.ADDRESS_LOT = Me.ADDRESS_LOT.Get(context)
            End If
            ' MonthDay values are assigned directly, so start and end are written even if they
            ' describe an inverted range.
            If Me.ADDRESS_STARTDATE.Expression IsNot Nothing Then
                fd.ADDRESS_STARTDATE = Me.ADDRESS_STARTDATE.Get(context)
            End If
            If Me.ADDRESS_ENDDATE.Expression IsNot Nothing Then
                fd.ADDRESS_ENDDATE = Me.ADDRESS_ENDDATE.Get(context)
            End If
            If Me.PRIMARYADDRESSEE_NAMEFORMATTYPECODEID.Expression IsNot Nothing Then
                fd.PRIMARYADDRESSEE_NAMEFORMATTYPECODEID = Me.PRIMARYADDRESSEE_NAMEFORMATTYPECODEID.Get(context)
            End If
            If Me.PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID.Expression IsNot Nothing Then
                fd.PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID = Me.PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID.Get(context)
            End If
            If Me.PRIMARYSALUTATION_NAMEFORMATTYPECODEID.Expression IsNot Nothing Then
                fd.PRIMARYSALUTATION_NAMEFORMATTYPECODEID = Me.PRIMARYSALUTATION_NAMEFORMATTYPECODEID.Get(context)
            End If
            If Me.PRIMARYSALUTATION_NAMEFORMATFUNCTIONID.Expression IsNot Nothing Then
                fd.PRIMARYSALUTATION_NAMEFORMATFUNCTIONID = Me.PRIMARYSALUTATION_NAMEFORMATFUNCTIONID.Get(context)
            End If
            ' The deceased flag and date are set by two separate blocks. Binding only DECEASEDDATE
            ' leaves fd.ISDECEASED untouched.
            If Me.ISDECEASED.Expression IsNot Nothing Then
                fd.ISDECEASED = Me.ISDECEASED.Get(context)
            End If
            If Me.DECEASEDDATE.Expression IsNot Nothing Then
                fd.DECEASEDDATE = Me.DECEASEDDATE.Get(context)
            End If
            If Me.EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID.Expression IsNot Nothing Then
                fd.EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID = Me.EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID.Get(context)
            End If
            If Me.EDUCATIONALHISTORY_ISPRIMARYRECORD.Expression IsNot Nothing Then
                fd.EDUCATIONALHISTORY_ISPRIMARYRECORD = Me.EDUCATIONALHISTORY_ISPRIMARYRECORD.Get(context)
            End If
            If Me.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE.Expression IsNot Nothing Then
                fd.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE = Me.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE.Get(context)
            End If
            If Me.EDUCATIONALHISTORY_CLASSOF.Expression IsNot Nothing Then
                fd.EDUCATIONALHISTORY_CLASSOF = Me.EDUCATIONALHISTORY_CLASSOF.Get(context)
            End If
            If Me.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID.Expression IsNot Nothing Then
                fd.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID = Me.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID.Get(context)
            End If
            If Me.EDUCATIONALHISTORY_STARTDATE.Expression IsNot Nothing Then
                fd.EDUCATIONALHISTORY_STARTDATE = Me.EDUCATIONALHISTORY_STARTDATE.Get(context)
            End If
            ' Writing SPOUSEID does not touch any SPOUSE_ field. Each spouse field below changes
            ' only when its own argument is bound.
            If Me.SPOUSEID.Expression IsNot Nothing Then
                fd.SPOUSEID = Me.SPOUSEID.Get(context)
            End If
            If Me.SPOUSE_RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then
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
                fd.SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID = Me.SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
            End If
            If Me.SPOUSE_EMAILADDRESS_EMAILADDRESS.Expression IsNot Nothing Then
                fd.SPOUSE_EMAILADDRESS_EMAILADDRESS = Me.SPOUSE_EMAILADDRESS_EMAILADDRESS.Get(context)
            End If
            ' Only the flag value is stored. No address, phone or email is copied by this
            ' activity, whatever the flag says.
            If Me.SPOUSE_COPY_ADDRESS.Expression IsNot Nothing Then
                fd.SPOUSE_COPY_ADDRESS = Me.SPOUSE_COPY_ADDRESS.Get(context)
            End If
            If Me.SPOUSE_COPY_PHONENUMBER.Expression IsNot Nothing Then
                fd.SPOUSE_COPY_PHONENUMBER = Me.SPOUSE_COPY_PHONENUMBER.Get(context)
            End If
            If Me.SPOUSE_COPY_EMAILADDRESS.Expression IsNot Nothing Then
                fd.SPOUSE_COPY_EMAILADDRESS = Me.SPOUSE_COPY_EMAILADDRESS.Get(context)
            End If
            ' As with the spouse, the business ID and the business detail fields below are written
            ' by separate blocks.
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
                fd.PRIMARYBUSINESS_KEYNAME = Me.PRIMARYBUSINESS_KEYNAME.Get(context)
            End If
            If Me.PRIMARYBUSINESS_PHONE_PHONETYPECODEID.Expression IsNot Nothing Then
                fd.PRIMARYBUSINESS_PHONE_PHONETYPECODEID = Me.PRIMARYBUSINESS_PHONE_PHONETYPECODEID.Get(context)
            End If
            If Me.PRIMARYBUSINESS_PHONE_NUMBER.Expression IsNot Nothing Then
                fd.PRIMARYBUSINESS_PHONE_NUMBER = Me.PRIMARYBUSINESS_PHONE_NUMBER.Get(context)
            End If
            If Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression IsNot Nothing Then
                fd.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID = Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
            End If
            If Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS.Expression IsNot Nothing Then
                fd.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS = Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS.Get(context)
            End If
            ' The business address blocks write only PRIMARYBUSINESS_ADDRESS_ fields, so fd's
            ' ADDRESS_ fields are unaffected here.
            If Me.PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID.Expression IsNot Nothing Then
                fd.PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID = Me.PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID.Get(context)
            End If
            If Me.PRIMARYBUSINESS_ADDRESS_COUNTRYID.Expression IsNot Nothing Then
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
            If Me.PRIMARYBUSINESS_ADDRESS_DONOTMAIL.Expression IsNot Nothing Then
                fd.PRIMARYBUSINESS_ADDRESS_DONOTMAIL = Me.PRIMARYBUSINESS_ADDRESS_DONOTMAIL.Get(context)
            End If
            If Me.PRIMARYBUSINESS_INDUSTRYCODEID.Expression IsNot Nothing Then
                fd.PRIMARYBUSINESS_INDUSTRYCODEID = Me.PRIMARYBUSINESS_INDUSTRYCODEID.Get(context)
            End If
            If Me.PRIMARYBUSINESS_NUMEMPLOYEES.Expression IsNot Nothing Then
                fd.PRIMARYBUSINESS_NUMEMPLOYEES = Me.PRIMARYBUSINESS_NUMEMPLOYEES.Get(context)
            End If
            If Me.PRIMARYBUSINESS_NUMSUBSIDIARIES.Expression IsNot Nothing Then
                fd.PRIMARYBUSINESS_NUMSUBSIDIARIES = Me.PRIMARYBUSINESS_NUMSUBSIDIARIES.Get(context)
            End If
            If Me.PRIMARYBUSINESS_WEBADDRESS.Expression IsNot Nothing Then
                fd.PRIMARYBUSINESS_WEBADDRESS = Me.PRIMARYBUSINESS_WEBADDRESS.Get(context)
            End If
            If Me.PRIMARYBUSINESS_PARENTCORPID.Expression IsNot Nothing Then
                fd.PRIMARYBUSINESS_PARENTCORPID = Me.PRIMARYBUSINESS_PARENTCORPID.Get(context)
            End If
            ' Copied like any Guid. No access decision is made in this method.
            If Me.CONSTIT_SECURITY_ATTRIBUTEID.Expression IsNot Nothing Then
                fd.CONSTIT_SECURITY_ATTRIBUTEID = Me.CONSTIT_SECURITY_ATTRIBUTEID.Get(context)
            End If
            ' The three group blocks are independent. Binding only GROUPDESCRIPTION leaves the
            ' group type and start date as fd holds them.
            If Me.GROUPTYPEID.Expression IsNot Nothing Then
                fd.GROUPTYPEID = Me.GROUPTYPEID.Get(context)
            End If
            If Me.GROUPSTARTDATE.Expression IsNot Nothing Then
                fd.GROUPSTARTDATE = Me.GROUPSTARTDATE.Get(context)
            End If
            If Me.GROUPDESCRIPTION.Expression IsNot Nothing Then
                fd.GROUPDESCRIPTION = Me.GROUPDESCRIPTION.Get(context)
            End If
            ' Runs well after the ADDRESS_DONOTMAIL block, but the two only ever write their own
            ' fields.
            If Me.ADDRESS_DONOTMAILREASONCODEID.Expression IsNot Nothing Then
                fd.ADDRESS_DONOTMAILREASONCODEID = Me.ADDRESS_DONOTMAILREASONCODEID.Get(context)
            End If
            If Me.PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID.Expression IsNot Nothing Then
                fd.PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID = Me.PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID.Get(context)
            End If
            ' The remaining educational history blocks run after the group blocks purely because
            ' of declaration order.
            If Me.EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID.Expression IsNot Nothing Then
                fd.EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID = Me.EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID.Get(context)
            End If
            If Me.EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID.Expression IsNot Nothing Then
                fd.EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID = Me.EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID.Get(context)
            End If
            If Me.EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID.Expression IsNot Nothing Then
                fd.EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID = Me.EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID.Get(context)
            End If
            If Me.EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID.Expression IsNot Nothing Then
                fd.EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID = Me.EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID.Get(context)
            End If
            ' Written independently of EDUCATIONALHISTORY_CLASSOF, so the two years may differ in
            ' fd after this method.
            If Me.EDUCATIONALHISTORY_PREFERREDCLASSYEAR.Expression IsNot Nothing Then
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
            ' The graduation and leaving dates are assigned with no ordering check between them.
            If Me.EDUCATIONALHISTORY_DATEGRADUATED.Expression IsNot Nothing Then
                fd.EDUCATIONALHISTORY_DATEGRADUATED = Me.EDUCATIONALHISTORY_DATEGRADUATED.Get(context)
            End If
            If Me.EDUCATIONALHISTORY_DATELEFT.Expression IsNot Nothing Then
                fd.EDUCATIONALHISTORY_DATELEFT = Me.EDUCATIONALHISTORY_DATELEFT.Get(context)
            End If
            If Me.EDUCATIONALHISTORY_LEVELCODEID.Expression IsNot Nothing Then
                fd.EDUCATIONALHISTORY_LEVELCODEID = Me.EDUCATIONALHISTORY_LEVELCODEID.Get(context)
            End If
            ' The last block. After it, fd holds the values it had on entry, overwritten by each
            ' bound argument.
            If Me.EDUCATIONALHISTORY_REASONCODEID.Expression IsNot Nothing Then
                fd.EDUCATIONALHISTORY_REASONCODEID = Me.EDUCATIONALHISTORY_REASONCODEID.Get(context)
            End If
        End Sub

        ''' <summary>
        ''' Returns the row's current data, fetched by recordId through the supplied provider. Each
        ''' call goes to the service, since this activity keeps no cache and makes no retry.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As System.String) As ConstituentBatchRowEditForm5Data
            ' The path starts at Global and names the WebApiClient class in full because this
            ' activity has the same name, ConstituentBatchRowEditForm5. A short name would resolve
            ' to this class, which has no LoadData. Nothing here catches errors from the call, so
            ' a failed load propagates out of the activity. recordId is passed on as the unparsed
            ' string received.
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentBatchRow.ConstituentBatchRowEditForm5.LoadData(provider, recordId)
        End Function

        ''' <summary>
        ''' These three overrides return constant strings to the EditForm base, and every call
        ''' returns the same value.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                ' Returned unchanged on every call. Any code that compares this text exactly will
                ' see a change if it is edited.
                Return "Constituent Batch Row Edit Form 5"
            End Get
        End Property

        ''' <summary>
        ''' Returns a fixed description string, with no lookup or formatting.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                ' A plain literal, returned as is.
                Return "Edit Dataform for Constituent batch records."
            End Get
        End Property

        ''' <summary>
        ''' Returns a fixed record type name, independent of recordId or the loaded data.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                ' A plain literal, the same for every instance and every call.
                Return "Constituent Batch Row"
            End Get
        End Property
    End Class
End Namespace

Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace AddForms.ConstituentBatchRow

    ''' <summary>
    ''' Client-side values of the constituent batch row add form. SetValues loads them from a
    ''' DataFormItem, and BuildDataFormItemForSave writes them back, keyed by property name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class ConstituentBatchRowAddForm2Data 
        Inherits Eltelix.DorveTec.WebAPI.AddFormData

        ''' <summary>
        ''' These numbers are the byte codes read in SetValues and written back in
        ''' BuildDataFormItemForSave. Renumbering or reordering the members changes which value the
        ''' server sees.
        ''' </summary>
        Public Enum ISORGANIZATIONVALUES
            ''' <summary>
            ''' SetValues turns the stored byte into a member with a plain CType, so a byte of 2
            ''' becomes Household and a byte of 3 becomes Constituent_Group. On save the field is
            ''' boxed as the member itself and handed to SetValueIfNotNull, so the member chosen
            ''' here is what BuildDataFormItemForSave passes on. A new object that never loads or
            ''' sets ISORGANIZATION therefore sends the member whose number is 0.
            ''' </summary>
            Individual = 0
            Organization = 1
            Household = 2
            Constituent_Group = 3
        End Enum
        ''' <summary>
        ''' GENDERCODEVALUES and SPOUSE_GENDERCODEVALUES are separate types that carry the same
        ''' three numbers. A byte read for either field maps to the same name: 1 is Male and 2 is
        ''' Female in both. The two stay separate types, so code that moves a gender between the
        ''' person and the spouse works with two enums, not one shared one.
        ''' </summary>
        Public Enum GENDERCODEVALUES
            Unknown = 0
            Male = 1
            Female = 2
        End Enum
        ''' <summary>
        ''' SPOUSE_GENDERCODE is read and written through this type in the same way as GENDERCODE,
        ''' as a byte cast to the enum on load and a boxed member on save. Every constructor starts
        ''' the spouse field at Unknown, the 0 member, so a row that never mentions a spouse still
        ''' sends a spouse gender value on save.
        ''' </summary>
        Public Enum SPOUSE_GENDERCODEVALUES
            Unknown = 0
            Male = 1
            Female = 2
        End Enum
        ''' <summary>
        ''' A byte of 3 read for EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE becomes Graduated, and a
        ''' byte of 1 becomes Currently_Attending. Every constructor starts the field at Unknown,
        ''' the 0 member. Because the field is a plain enum rather than a nullable one, a blank row
        ''' and a row that stored Unknown cannot be told apart once they are loaded.
        ''' </summary>
        Public Enum EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES
            Unknown = 0
            Currently_Attending = 1
            Incomplete = 2
            Graduated = 3
        End Enum

        ''' <summary>
        ''' No constructor sets this field, so it starts at 0, which is Individual. That value is
        ''' sent on save unless a caller or SetValues changes it.
        ''' </summary>
        Private _ISORGANIZATION As ISORGANIZATIONVALUES
        ''' <summary>
        ''' Every String field starts as Nothing, because no constructor assigns one. SetValues
        ''' replaces a string only when TryGetValueForPropertyAssignment reports success for its
        ''' key, and BuildDataFormItemForSave hands the current value, Nothing included, to
        ''' SetValueIfNotNull. A name that was never set or loaded therefore goes to the save call
        ''' as Nothing rather than as an empty string.
        ''' </summary>
        Private _KEYNAME As String
        Private _FIRSTNAME As String
        Private _MIDDLENAME As String
        Private _MAIDENNAME As String
        Private _NICKNAME As String
        ''' <summary>
        ''' Code ID fields are nullable Guids with no constructor default, so they stay Nothing
        ''' until a caller sets them or a successful read in SetValues stores a Guid. On save each
        ''' one is boxed as a Nullable Guid, so an unset ID reaches SetValueIfNotNull as Nothing and
        ''' a set one as a Guid value.
        ''' </summary>
        Private _TITLECODEID As Nullable(Of System.Guid)
        Private _SUFFIXCODEID As Nullable(Of System.Guid)
        ''' <summary>
        ''' This is the first of seven FuzzyDate fields. Each constructor gives all seven the same
        ''' starting string through CType, and BuildDataFormItemForSave converts each one with
        ''' ToStorageString rather than boxing the structure. SetValues parses a string form with
        ''' DataListStringValueToFuzzyDate, so the seven dates share one load path and one save
        ''' path.
        ''' </summary>
        Private _BIRTHDATE As FuzzyDate
        ''' <summary>
        ''' Being a plain enum, this field has no unset state. A loaded row whose item lacks
        ''' GENDERCODE and a row that stored Unknown read back the same, because the constructors
        ''' start the field at Unknown and a failed read leaves it there. Only a successful byte
        ''' read, or a caller using the setter, changes it.
        ''' </summary>
        Private _GENDERCODE As GENDERCODEVALUES
        Private _WEBADDRESS As String
        Private _INDUSTRYCODEID As Nullable(Of System.Guid)
        Private _PARENTCORPID As Nullable(Of System.Guid)
        ''' <summary>
        ''' The two organization counts are nullable, yet every constructor gives them 0. SetValues
        ''' skips null and DBNull values before converting anything, so a load can replace the 0
        ''' only with a converted value. Nothing is reached only when a caller assigns it through
        ''' the setter.
        ''' </summary>
        Private _NUMEMPLOYEES As Nullable(Of Integer)
        Private _NUMSUBSIDIARIES As Nullable(Of Integer)
        ''' <summary>
        ''' The ADDRESS_ prefix groups the fields of the row's address. They are plain members of
        ''' this class, each read and written under its own flat key such as ADDRESS_CITY or
        ''' ADDRESS_POSTCODE, not a nested child item. Renaming one field means renaming its key in
        ''' SetValues and in BuildDataFormItemForSave as well.
        ''' </summary>
        Private _ADDRESS_ADDRESSTYPECODEID As Nullable(Of System.Guid)
        Private _ADDRESS_COUNTRYID As Nullable(Of System.Guid)
        Private _ADDRESS_ADDRESSBLOCK As String
        Private _ADDRESS_CITY As String
        Private _ADDRESS_STATEID As Nullable(Of System.Guid)
        Private _ADDRESS_POSTCODE As String
        ''' <summary>
        ''' Unlike the address code IDs, this flag and ADDRESS_OMITFROMVALIDATION get False in every
        ''' constructor. A blank row therefore hands False for both to SetValueIfNotNull, not
        ''' Nothing. A load can replace the default with True or False, but never with Nothing,
        ''' because SetValues reads both through a plain Boolean local.
        ''' </summary>
        Private _ADDRESS_DONOTMAIL As Nullable(Of Boolean)
        Private _ADDRESS_COUNTYCODEID As Nullable(Of System.Guid)
        Private _ADDRESS_OMITFROMVALIDATION As Nullable(Of Boolean)
        Private _ADDRESS_CONGRESSIONALDISTRICTCODEID As Nullable(Of System.Guid)
        Private _ADDRESS_STATEHOUSEDISTRICTCODEID As Nullable(Of System.Guid)
        Private _ADDRESS_STATESENATEDISTRICTCODEID As Nullable(Of System.Guid)
        Private _ADDRESS_LOCALPRECINCTCODEID As Nullable(Of System.Guid)
        Private _ADDRESS_INFOSOURCECODEID As Nullable(Of System.Guid)
        Private _ADDRESS_REGIONCODEID As Nullable(Of System.Guid)
        Private _ADDRESS_VALIDATIONMESSAGE As String
        ''' <summary>
        ''' Nullable DateTime fields such as this one, GROUPSTARTDATE and
        ''' ADDRESS_HISTORICALSTARTDATE have no constructor default. They are read with
        ''' TryGetValueForPropertyAssignment into a Nullable DateTime local, not through the
        ''' string-or-value branches used for FuzzyDate and MonthDay. On save they are boxed as they
        ''' are, without any storage-string conversion.
        ''' </summary>
        Private _ADDRESS_LASTVALIDATIONATTEMPTDATE As Nullable(Of System.DateTime)
        Private _ADDRESS_CERTIFICATIONDATA As Nullable(Of Integer)
        Private _EMAILADDRESS_EMAILADDRESSTYPECODEID As Nullable(Of System.Guid)
        Private _EMAILADDRESS_EMAILADDRESS As String
        Private _CUSTOMIDENTIFIER As String
        ''' <summary>
        ''' _SEQUENCE gets no constructor default, so, unlike the employee counts, it stays Nothing
        ''' on a blank row. It is still read through the TryGetValue path that accepts either a
        ''' string or a boxed number, so a stored string is converted with DataListStringValueToInt
        ''' and a boxed number with CType.
        ''' </summary>
        Private _SEQUENCE As Nullable(Of Integer)
        Private _ADDRESS_CART As String
        Private _ADDRESS_DPC As String
        Private _ADDRESS_LOT As String
        ''' <summary>
        ''' MonthDay, like FuzzyDate, is a structure, as the MonthDay? locals show. The two address
        ''' dates are the only MonthDay members of this class. Both go through
        ''' DataListStringValueToMonthDay on load when the value is a string, and both are converted
        ''' with ToStorageString on every save.
        ''' </summary>
        Private _ADDRESS_STARTDATE As MonthDay
        Private _ADDRESS_ENDDATE As MonthDay
        Private _PRIMARYADDRESSEE_NAMEFORMATTYPECODEID As Nullable(Of System.Guid)
        Private _PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID As Nullable(Of System.Guid)
        Private _PRIMARYSALUTATION_NAMEFORMATTYPECODEID As Nullable(Of System.Guid)
        Private _PRIMARYSALUTATION_NAMEFORMATFUNCTIONID As Nullable(Of System.Guid)
        ''' <summary>
        ''' _ISDECEASED starts False, and _DECEASEDDATE starts from the shared FuzzyDate string.
        ''' Nothing in this class ties the date to the flag. Each is read under its own key and
        ''' written under its own key, so a row can carry a deceased date with the flag False, or
        ''' the flag True with the starting date.
        ''' </summary>
        Private _ISDECEASED As Nullable(Of Boolean)
        Private _DECEASEDDATE As FuzzyDate
        Private _EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID As Nullable(Of System.Guid)
        Private _EDUCATIONALHISTORY_ISPRIMARYRECORD As Nullable(Of Boolean)
        Private _EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE As EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES
        ''' <summary>
        ''' _EDUCATIONALHISTORY_CLASSOF and _EDUCATIONALHISTORY_PREFERREDCLASSYEAR are the two
        ''' Integer fields whose default is written as a String and then converted to Integer. Both
        ''' end up holding 0. Both are loaded through the string-or-number path, so a stored value
        ''' of either kind replaces the 0, while a null or DBNull value does not.
        ''' </summary>
        Private _EDUCATIONALHISTORY_CLASSOF As Nullable(Of Integer)
        Private _EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID As Nullable(Of System.Guid)
        Private _EDUCATIONALHISTORY_STARTDATE As FuzzyDate
        ''' <summary>
        ''' The SPOUSE_ fields describe a second person entered on the same row. Only the spouse
        ''' gender, the spouse birth date and the three copy flags get constructor defaults. The
        ''' spouse ID, the relationship codes, the names and the email fields start as Nothing and
        ''' are handed to SetValueIfNotNull in that state on a blank row.
        ''' </summary>
        Private _SPOUSEID As Nullable(Of System.Guid)
        Private _SPOUSE_RELATIONSHIPTYPECODEID As Nullable(Of System.Guid)
        Private _SPOUSE_RECIPROCALTYPECODEID As Nullable(Of System.Guid)
        Private _SPOUSE_KEYNAME As String
        Private _SPOUSE_FIRSTNAME As String
        Private _SPOUSE_MIDDLENAME As String
        Private _SPOUSE_MAIDENNAME As String
        Private _SPOUSE_NICKNAME As String
        Private _SPOUSE_TITLECODEID As Nullable(Of System.Guid)
        Private _SPOUSE_SUFFIXCODEID As Nullable(Of System.Guid)
        Private _SPOUSE_GENDERCODE As SPOUSE_GENDERCODEVALUES
        Private _SPOUSE_BIRTHDATE As FuzzyDate
        Private _SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID As Nullable(Of System.Guid)
        Private _SPOUSE_EMAILADDRESS_EMAILADDRESS As String
        ''' <summary>
        ''' The three SPOUSE_COPY_ flags are read into a plain Boolean local. After a successful
        ''' load each one holds True or False, never Nothing. The only way one of them becomes
        ''' Nothing is through its setter, since the constructors give all three True.
        ''' </summary>
        Private _SPOUSE_COPY_ADDRESS As Nullable(Of Boolean)
        Private _SPOUSE_COPY_PHONENUMBER As Nullable(Of Boolean)
        Private _SPOUSE_COPY_EMAILADDRESS As Nullable(Of Boolean)
        ''' <summary>
        ''' The PRIMARYBUSINESS_ fields repeat the organization and address shape of the top-level
        ''' fields under their own prefixed keys. Only the business do-not-mail flag and the two
        ''' business counts get constructor defaults. The business ID, names, phone, email, address
        ''' strings and code IDs start as Nothing.
        ''' </summary>
        Private _PRIMARYBUSINESSID As Nullable(Of System.Guid)
        Private _PRIMARYBUSINESS_RELATIONSHIPTYPECODEID As Nullable(Of System.Guid)
        Private _PRIMARYBUSINESS_RECIPROCALTYPECODEID As Nullable(Of System.Guid)
        Private _PRIMARYBUSINESS_KEYNAME As String
        Private _PRIMARYBUSINESS_PHONE_PHONETYPECODEID As Nullable(Of System.Guid)
        Private _PRIMARYBUSINESS_PHONE_NUMBER As String
        Private _PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID As Nullable(Of System.Guid)
        Private _PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS As String
        Private _PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID As Nullable(Of System.Guid)
        Private _PRIMARYBUSINESS_ADDRESS_COUNTRYID As Nullable(Of System.Guid)
        Private _PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK As String
        Private _PRIMARYBUSINESS_ADDRESS_CITY As String
        Private _PRIMARYBUSINESS_ADDRESS_STATEID As Nullable(Of System.Guid)
        Private _PRIMARYBUSINESS_ADDRESS_POSTCODE As String
        Private _PRIMARYBUSINESS_ADDRESS_CART As String
        Private _PRIMARYBUSINESS_ADDRESS_DPC As String
        Private _PRIMARYBUSINESS_ADDRESS_LOT As String
        Private _PRIMARYBUSINESS_ADDRESS_DONOTMAIL As Nullable(Of Boolean)
        Private _PRIMARYBUSINESS_INDUSTRYCODEID As Nullable(Of System.Guid)
        Private _PRIMARYBUSINESS_NUMEMPLOYEES As Nullable(Of Integer)
        Private _PRIMARYBUSINESS_NUMSUBSIDIARIES As Nullable(Of Integer)
        Private _PRIMARYBUSINESS_WEBADDRESS As String
        Private _PRIMARYBUSINESS_PARENTCORPID As Nullable(Of System.Guid)
        Private _CONSTIT_SECURITY_ATTRIBUTEID As Nullable(Of System.Guid)
        ''' <summary>
        ''' The GROUP scalar fields are read and saved like any other field. GROUPMEMBERS, their
        ''' child rows, is a separate public array field filled from its own child items. This class
        ''' does not check that the group fields and the member rows are set together or that either
        ''' agrees with ISORGANIZATION.
        ''' </summary>
        Private _GROUPTYPEID As Nullable(Of System.Guid)
        Private _GROUPSTARTDATE As Nullable(Of System.DateTime)
        Private _GROUPDESCRIPTION As String
        ''' <summary>
        ''' These EDUCATIONALHISTORY_ fields sit after the group fields in declaration order, but
        ''' declaration order has no effect on loading or saving. SetValues and
        ''' BuildDataFormItemForSave each name every key explicitly, so a field could be moved here
        ''' without changing the item the object produces.
        ''' </summary>
        Private _EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID As Nullable(Of System.Guid)
        Private _EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID As Nullable(Of System.Guid)
        Private _EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID As Nullable(Of System.Guid)
        Private _EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID As Nullable(Of System.Guid)
        Private _EDUCATIONALHISTORY_PREFERREDCLASSYEAR As Nullable(Of Integer)
        Private _EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID As Nullable(Of System.Guid)
        Private _EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE As FuzzyDate
        Private _EDUCATIONALHISTORY_COMMENT As String
        Private _EDUCATIONALHISTORY_DATEGRADUATED As FuzzyDate
        Private _EDUCATIONALHISTORY_DATELEFT As FuzzyDate
        Private _EDUCATIONALHISTORY_LEVELCODEID As Nullable(Of System.Guid)
        Private _EDUCATIONALHISTORY_REASONCODEID As Nullable(Of System.Guid)
        ''' <summary>
        ''' Both do-not-mail reason codes are Guid IDs with no default, so they stay Nothing even
        ''' though the matching do-not-mail flags start False. Nothing in this class requires a
        ''' reason when a flag is True, or clears the reason when a flag is False.
        ''' </summary>
        Private _ADDRESS_DONOTMAILREASONCODEID As Nullable(Of System.Guid)
        Private _PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID As Nullable(Of System.Guid)
        ''' <summary>
        ''' _PRIMARYBUSINESS_ISPRIMARYORGANIZATION and _ISPRIMARYORGANIZATION have no constructor
        ''' default, unlike most of the Boolean fields. A blank row therefore hands Nothing for both
        ''' to SetValueIfNotNull, while the address, deceased and educational flags go out as False.
        ''' </summary>
        Private _PRIMARYBUSINESS_ISPRIMARYORGANIZATION As Nullable(Of Boolean)
        Private _ISPRIMARYORGANIZATION As Nullable(Of Boolean)
        Private _CONSTITUENT_SITEID As Nullable(Of System.Guid)
        ''' <summary>
        ''' _ADDRESS_HISTORICALSTARTDATE is the last value SetValues reads and the last value
        ''' BuildDataFormItemForSave writes, even though it belongs with the address fields. It is a
        ''' plain nullable DateTime with no constructor default.
        ''' </summary>
        Private _ADDRESS_HISTORICALSTARTDATE As Nullable(Of System.DateTime)

        ''' <summary>
        ''' Defaults for a blank row. The same block appears in all four constructors and must stay
        ''' identical in each. SetValues only overwrites fields that the incoming item carries, so
        ''' every other field keeps the value set here.
        ''' </summary>
        Public Sub New()
            ' MyBase.New runs first, so whatever the AddFormData constructor sets up already
            ' exists before the defaults below are written. The same order holds in all four
            ' constructors, and every default is assigned before any loading step.
            MyBase.New()
            ' FuzzyDate is a structure, as the FuzzyDate? locals in SetValues show, so these date
            ' fields cannot hold Nothing. Each one starts from the string set here and is always
            ' saved through ToStorageString.
            _BIRTHDATE = CType("00000000", FuzzyDate)
            ' Unknown is the 0 member, so this assignment leaves the value the field already
            ' holds. Removing the line would not change behaviour. Changing it to another member
            ' would change what every blank row saves, and it would have to be changed the same
            ' way in the other three constructors.
            _GENDERCODE = GENDERCODEVALUES.Unknown
            ' Counts start at 0 rather than Nothing, so a row that never sets them still carries 0
            ' for these fields when it is saved.
            _NUMEMPLOYEES = CType(0, Nullable(Of Integer))
            _NUMSUBSIDIARIES = CType(0, Nullable(Of Integer))
            ' False here means a blank row passes a False do-not-mail flag to SetValueIfNotNull
            ' rather than Nothing. SetValues can replace it only with True or False from a
            ' successful read.
            _ADDRESS_DONOTMAIL = CType(False, Nullable(Of Boolean))
            _ADDRESS_OMITFROMVALIDATION = CType(False, Nullable(Of Boolean))
            ' _ADDRESS_CERTIFICATIONDATA also starts at 0. SetValues reads it through the
            ' string-or-number path, so a stored value replaces this 0 while an absent, null or
            ' DBNull one leaves it. On save the value is boxed as an Integer.
            _ADDRESS_CERTIFICATIONDATA = CType(0, Nullable(Of Integer))
            ' MonthDay is also a structure, so both address dates start from this string and
            ' always have a value to save.
            _ADDRESS_STARTDATE = CType("0000", MonthDay)
            _ADDRESS_ENDDATE = CType("0000", MonthDay)
            ' ISDECEASED starts False, in line with the other Boolean defaults except the three
            ' spouse copy flags, which start True. It is set separately from DECEASEDDATE, which
            ' starts from the shared FuzzyDate string.
            _ISDECEASED = CType(False, Nullable(Of Boolean))
            _DECEASEDDATE = CType("00000000", FuzzyDate)
            _EDUCATIONALHISTORY_ISPRIMARYRECORD = CType(False, Nullable(Of Boolean))
            ' As with the two gender codes, Unknown is the 0 member here, so this assignment
            ' restates the field's zero value. A row that never loads a status code sends Unknown.
            _EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE = EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Unknown
            ' The string "0" is converted to the Integer 0, so the class year starts at 0, not
            ' Nothing.
            _EDUCATIONALHISTORY_CLASSOF = CType(CType("0", String), Nullable(Of Integer))
            ' _EDUCATIONALHISTORY_STARTDATE, and further down the educational source date, the
            ' graduation date and the date left, all start from the same FuzzyDate string as the
            ' two birth dates and the deceased date.
            _EDUCATIONALHISTORY_STARTDATE = CType("00000000", FuzzyDate)
            _SPOUSE_GENDERCODE = SPOUSE_GENDERCODEVALUES.Unknown
            _SPOUSE_BIRTHDATE = CType("00000000", FuzzyDate)
            ' The three spouse copy flags start True. Every other Boolean default in this block is
            ' False.
            _SPOUSE_COPY_ADDRESS = CType(True, Nullable(Of Boolean))
            _SPOUSE_COPY_PHONENUMBER = CType(True, Nullable(Of Boolean))
            _SPOUSE_COPY_EMAILADDRESS = CType(True, Nullable(Of Boolean))
            ' The primary business counterparts get the same False flag and 0 counts as the
            ' top-level address and organization fields. Their keys are prefixed, so a top-level
            ' value never fills a business one or the other way round.
            _PRIMARYBUSINESS_ADDRESS_DONOTMAIL = CType(False, Nullable(Of Boolean))
            _PRIMARYBUSINESS_NUMEMPLOYEES = CType(0, Nullable(Of Integer))
            _PRIMARYBUSINESS_NUMSUBSIDIARIES = CType(0, Nullable(Of Integer))
            ' _EDUCATIONALHISTORY_PREFERREDCLASSYEAR uses the same String-to-Integer conversion as
            ' the class year and also ends up at 0.
            _EDUCATIONALHISTORY_PREFERREDCLASSYEAR = CType(CType("0", String), Nullable(Of Integer))
            _EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE = CType("00000000", FuzzyDate)
            _EDUCATIONALHISTORY_DATEGRADUATED = CType("00000000", FuzzyDate)
            ' _EDUCATIONALHISTORY_DATELEFT is the last default. Fields not named in this block,
            ' such as every String, every code ID, every nullable DateTime and every collection,
            ' keep their type's zero value, which for those types is Nothing.
            _EDUCATIONALHISTORY_DATELEFT = CType("00000000", FuzzyDate)
        End Sub

        ''' <summary>
        ''' This is the load-reply constructor. A null reply, or a reply without a DataFormItem,
        ''' leaves only the defaults and raises no error.
        ''' </summary>
        Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, Byval request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
            ' Friend limits this constructor to code in the same assembly, unlike the three Public
            ' ones. It takes the reply of a load request and builds a data object from the item
            ' the reply carries.
            MyBase.New()
            _BIRTHDATE = CType("00000000", FuzzyDate)
            _GENDERCODE = GENDERCODEVALUES.Unknown
            _NUMEMPLOYEES = CType(0, Nullable(Of Integer))
            _NUMSUBSIDIARIES = CType(0, Nullable(Of Integer))
            _ADDRESS_DONOTMAIL = CType(False, Nullable(Of Boolean))
            _ADDRESS_OMITFROMVALIDATION = CType(False, Nullable(Of Boolean))
            _ADDRESS_CERTIFICATIONDATA = CType(0, Nullable(Of Integer))
            _ADDRESS_STARTDATE = CType("0000", MonthDay)
            _ADDRESS_ENDDATE = CType("0000", MonthDay)
            _ISDECEASED = CType(False, Nullable(Of Boolean))
            _DECEASEDDATE = CType("00000000", FuzzyDate)
            _EDUCATIONALHISTORY_ISPRIMARYRECORD = CType(False, Nullable(Of Boolean))
            _EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE = EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Unknown
            _EDUCATIONALHISTORY_CLASSOF = CType(CType("0", String), Nullable(Of Integer))
            _EDUCATIONALHISTORY_STARTDATE = CType("00000000", FuzzyDate)
            _SPOUSE_GENDERCODE = SPOUSE_GENDERCODEVALUES.Unknown
            _SPOUSE_BIRTHDATE = CType("00000000", FuzzyDate)
            _SPOUSE_COPY_ADDRESS = CType(True, Nullable(Of Boolean))
            _SPOUSE_COPY_PHONENUMBER = CType(True, Nullable(Of Boolean))
            _SPOUSE_COPY_EMAILADDRESS = CType(True, Nullable(Of Boolean))
            _PRIMARYBUSINESS_ADDRESS_DONOTMAIL = CType(False, Nullable(Of Boolean))
            _PRIMARYBUSINESS_NUMEMPLOYEES = CType(0, Nullable(Of Integer))
            _PRIMARYBUSINESS_NUMSUBSIDIARIES = CType(0, Nullable(Of Integer))
            _EDUCATIONALHISTORY_PREFERREDCLASSYEAR = CType(CType("0", String), Nullable(Of Integer))
            _EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE = CType("00000000", FuzzyDate)
            _EDUCATIONALHISTORY_DATEGRADUATED = CType("00000000", FuzzyDate)
            _EDUCATIONALHISTORY_DATELEFT = CType("00000000", FuzzyDate)
            ' AndAlso stops before reply.DataFormItem is read, so a null reply is never
            ' dereferenced.
            If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
                ' Loading happens here, after the defaults. The same SetValues serves the
                ' DataFormItem constructor and the SetValuesFromDataFormItem override, so all
                ' three item-based load paths convert values in exactly the same way.
                SetValues(reply.DataFormItem) 
            End If
        End Sub

        ''' <summary>
        ''' Nothing may be passed here. SetValues returns at once and the defaults stand.
        ''' </summary>
        Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            ' This public constructor builds the data object from an item the caller already
            ' holds. It can be fed the result of ToDataFormItem from another instance, since
            ' BuildDataFormItemForSave writes the same keys SetValues reads.
            MyBase.New()
            _BIRTHDATE = CType("00000000", FuzzyDate)
            _GENDERCODE = GENDERCODEVALUES.Unknown
            _NUMEMPLOYEES = CType(0, Nullable(Of Integer))
            _NUMSUBSIDIARIES = CType(0, Nullable(Of Integer))
            _ADDRESS_DONOTMAIL = CType(False, Nullable(Of Boolean))
            _ADDRESS_OMITFROMVALIDATION = CType(False, Nullable(Of Boolean))
            _ADDRESS_CERTIFICATIONDATA = CType(0, Nullable(Of Integer))
            _ADDRESS_STARTDATE = CType("0000", MonthDay)
            _ADDRESS_ENDDATE = CType("0000", MonthDay)
            _ISDECEASED = CType(False, Nullable(Of Boolean))
            _DECEASEDDATE = CType("00000000", FuzzyDate)
            _EDUCATIONALHISTORY_ISPRIMARYRECORD = CType(False, Nullable(Of Boolean))
            _EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE = EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Unknown
            _EDUCATIONALHISTORY_CLASSOF = CType(CType("0", String), Nullable(Of Integer))
            _EDUCATIONALHISTORY_STARTDATE = CType("00000000", FuzzyDate)
            _SPOUSE_GENDERCODE = SPOUSE_GENDERCODEVALUES.Unknown
            _SPOUSE_BIRTHDATE = CType("00000000", FuzzyDate)
            _SPOUSE_COPY_ADDRESS = CType(True, Nullable(Of Boolean))
            _SPOUSE_COPY_PHONENUMBER = CType(True, Nullable(Of Boolean))
            _SPOUSE_COPY_EMAILADDRESS = CType(True, Nullable(Of Boolean))
            _PRIMARYBUSINESS_ADDRESS_DONOTMAIL = CType(False, Nullable(Of Boolean))
            _PRIMARYBUSINESS_NUMEMPLOYEES = CType(0, Nullable(Of Integer))
            _PRIMARYBUSINESS_NUMSUBSIDIARIES = CType(0, Nullable(Of Integer))
            _EDUCATIONALHISTORY_PREFERREDCLASSYEAR = CType(CType("0", String), Nullable(Of Integer))
            _EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE = CType("00000000", FuzzyDate)
            _EDUCATIONALHISTORY_DATEGRADUATED = CType("00000000", FuzzyDate)
            _EDUCATIONALHISTORY_DATELEFT = CType("00000000", FuzzyDate)
            ' Unlike the reply constructor, this one has no guard of its own. It relies on the
            ' null check at the top of SetValues, so passing Nothing leaves a blank row with only
            ' the defaults.
            Me.SetValues(dfi)
        End Sub

        ''' <summary>
        ''' Defaults are assigned before the base call so that call works on top of them. If they
        ''' were moved after it, they would overwrite whatever it loaded.
        ''' </summary>
        Public Sub New(ByVal dataFormItemXml As String)
            ' This overload takes XML text rather than an item and hands it to the base class, so
            ' parsing is done by AddFormData, not by this class.
            MyBase.New()
            _BIRTHDATE = CType("00000000", FuzzyDate)
            _GENDERCODE = GENDERCODEVALUES.Unknown
            _NUMEMPLOYEES = CType(0, Nullable(Of Integer))
            _NUMSUBSIDIARIES = CType(0, Nullable(Of Integer))
            _ADDRESS_DONOTMAIL = CType(False, Nullable(Of Boolean))
            _ADDRESS_OMITFROMVALIDATION = CType(False, Nullable(Of Boolean))
            _ADDRESS_CERTIFICATIONDATA = CType(0, Nullable(Of Integer))
            _ADDRESS_STARTDATE = CType("0000", MonthDay)
            _ADDRESS_ENDDATE = CType("0000", MonthDay)
            _ISDECEASED = CType(False, Nullable(Of Boolean))
            _DECEASEDDATE = CType("00000000", FuzzyDate)
            _EDUCATIONALHISTORY_ISPRIMARYRECORD = CType(False, Nullable(Of Boolean))
            _EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE = EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Unknown
            _EDUCATIONALHISTORY_CLASSOF = CType(CType("0", String), Nullable(Of Integer))
            _EDUCATIONALHISTORY_STARTDATE = CType("00000000", FuzzyDate)
            _SPOUSE_GENDERCODE = SPOUSE_GENDERCODEVALUES.Unknown
            _SPOUSE_BIRTHDATE = CType("00000000", FuzzyDate)
            _SPOUSE_COPY_ADDRESS = CType(True, Nullable(Of Boolean))
            _SPOUSE_COPY_PHONENUMBER = CType(True, Nullable(Of Boolean))
            _SPOUSE_COPY_EMAILADDRESS = CType(True, Nullable(Of Boolean))
            _PRIMARYBUSINESS_ADDRESS_DONOTMAIL = CType(False, Nullable(Of Boolean))
            _PRIMARYBUSINESS_NUMEMPLOYEES = CType(0, Nullable(Of Integer))
            _PRIMARYBUSINESS_NUMSUBSIDIARIES = CType(0, Nullable(Of Integer))
            _EDUCATIONALHISTORY_PREFERREDCLASSYEAR = CType(CType("0", String), Nullable(Of Integer))
            _EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE = CType("00000000", FuzzyDate)
            _EDUCATIONALHISTORY_DATEGRADUATED = CType("00000000", FuzzyDate)
            _EDUCATIONALHISTORY_DATELEFT = CType("00000000", FuzzyDate)
            ' SetValuesFromDataFormItem here is the base overload that takes a String. The
            ' override in this class takes a DataFormItem, so the two are different members with
            ' the same name.
            MyBase.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

#Region "Primitive Properties"

        ''' <summary>
        ''' The setter stores any value of the enum type, including numbers with no named member,
        ''' and BuildDataFormItemForSave passes it on as it is. No check ties the other fields to
        ''' this value, so person fields and organization fields can both be filled on one row.
        ''' </summary>
        Public Property ISORGANIZATION() As ISORGANIZATIONVALUES
            Get
                Return Me._ISORGANIZATION
            End Get
            Set(value As ISORGANIZATIONVALUES)
                Me._ISORGANIZATION = value
            End Set
        End Property
        Public Property KEYNAME() As String
            Get
                Return Me._KEYNAME
            End Get
            Set(value As String)
                Me._KEYNAME = value
            End Set
        End Property
        Public Property FIRSTNAME() As String
            Get
                Return Me._FIRSTNAME
            End Get
            Set(value As String)
                Me._FIRSTNAME = value
            End Set
        End Property
        Public Property MIDDLENAME() As String
            Get
                Return Me._MIDDLENAME
            End Get
            Set(value As String)
                Me._MIDDLENAME = value
            End Set
        End Property
        Public Property MAIDENNAME() As String
            Get
                Return Me._MAIDENNAME
            End Get
            Set(value As String)
                Me._MAIDENNAME = value
            End Set
        End Property
        Public Property NICKNAME() As String
            Get
                Return Me._NICKNAME
            End Get
            Set(value As String)
                Me._NICKNAME = value
            End Set
        End Property
        Public Property TITLECODEID() As Nullable(Of System.Guid)
            Get
                Return Me._TITLECODEID
            End Get
            Set(value As Nullable(Of System.Guid))
                Me._TITLECODEID = value
            End Set
        End Property
        Public Property SUFFIXCODEID() As Nullable(Of System.Guid)
            Get
                Return Me._SUFFIXCODEID
            End Get
            Set(value As Nullable(Of System.Guid))
                Me._SUFFIXCODEID = value
            End Set
        End Property
        ''' <summary>
        ''' FuzzyDate is a structure, so the getter returns a copy of _BIRTHDATE. A different date
        ''' has to be assigned whole through the setter. On save the current value goes through
        ''' ToStorageString.
        ''' </summary>
        Public Property BIRTHDATE() As FuzzyDate
            Get
                Return Me._BIRTHDATE
            End Get
            Set(value As FuzzyDate)
                Me._BIRTHDATE = value
            End Set
        End Property
        ''' <summary>
        ''' The getter never returns Nothing. A row whose gender was never set reads as Unknown, the
        ''' constructor default.
        ''' </summary>
        Public Property GENDERCODE() As GENDERCODEVALUES
            Get
                Return Me._GENDERCODE
            End Get
            Set(value As GENDERCODEVALUES)
                Me._GENDERCODE = value
            End Set
        End Property
        Public Property WEBADDRESS() As String
            Get
                Return Me._WEBADDRESS
            End Get
            Set(value As String)
                Me._WEBADDRESS = value
            End Set
        End Property
        Public Property INDUSTRYCODEID() As Nullable(Of System.Guid)
            Get
                Return Me._INDUSTRYCODEID
            End Get
            Set(value As Nullable(Of System.Guid))
                Me._INDUSTRYCODEID = value
            End Set
        End Property
        Public Property PARENTCORPID() As Nullable(Of System.Guid)
            Get
                Return Me._PARENTCORPID
            End Get
            Set(value As Nullable(Of System.Guid))
                Me._PARENTCORPID = value
            End Set
        End Property
        ''' <summary>
        ''' Assigning Nothing here replaces the 0 default, and that Nothing is what
        ''' BuildDataFormItemForSave then hands to SetValueIfNotNull for NUMEMPLOYEES. A load never
        ''' produces Nothing for this field.
        ''' </summary>
        Public Property NUMEMPLOYEES() As Nullable(Of Integer)
            Get
                Return Me._NUMEMPLOYEES
            End Get
            Set(value As Nullable(Of Integer))
                Me._NUMEMPLOYEES = value
            End Set
        End Property
        Public Property NUMSUBSIDIARIES() As Nullable(Of Integer)
            Get
                Return Me._NUMSUBSIDIARIES
            End Get
            Set(value As Nullable(Of Integer))
                Me._NUMSUBSIDIARIES = value
            End Set
        End Property
        Public Property ADDRESS_ADDRESSTYPECODEID() As Nullable(Of System.Guid)
            Get
                Return Me._ADDRESS_ADDRESSTYPECODEID
            End Get
            Set(value As Nullable(Of System.Guid))
                Me._ADDRESS_ADDRESSTYPECODEID = value
            End Set
        End Property
        Public Property ADDRESS_COUNTRYID() As Nullable(Of System.Guid)
            Get
                Return Me._ADDRESS_COUNTRYID
            End Get
            Set(value As Nullable(Of System.Guid))
                Me._ADDRESS_COUNTRYID = value
            End Set
        End Property
        Public Property ADDRESS_ADDRESSBLOCK() As String
            Get
                Return Me._ADDRESS_ADDRESSBLOCK
            End Get
            Set(value As String)
                Me._ADDRESS_ADDRESSBLOCK = value
            End Set
        End Property
        Public Property ADDRESS_CITY() As String
            Get
                Return Me._ADDRESS_CITY
            End Get
            Set(value As String)
                Me._ADDRESS_CITY = value
            End Set
        End Property
        Public Property ADDRESS_STATEID() As Nullable(Of System.Guid)
            Get
                Return Me._ADDRESS_STATEID
            End Get
            Set(value As Nullable(Of System.Guid))
                Me._ADDRESS_STATEID = value
            End Set
        End Property
        Public Property ADDRESS_POSTCODE() As String
            Get
                Return Me._ADDRESS_POSTCODE
            End Get
            Set(value As String)
                Me._ADDRESS_POSTCODE = value
            End Set
        End Property
        ''' <summary>
        ''' A caller can set Nothing, True or False here. A load can only set True or False, because
        ''' SetValues reads through a plain Boolean local.
        ''' </summary>
        Public Property ADDRESS_DONOTMAIL() As Nullable(Of Boolean)
            Get
                Return Me._ADDRESS_DONOTMAIL
            End Get
            Set(value As Nullable(Of Boolean))
                Me._ADDRESS_DONOTMAIL = value
            End Set
        End Property
        Public Property ADDRESS_COUNTYCODEID() As Nullable(Of System.Guid)
            Get
                Return Me._ADDRESS_COUNTYCODEID
            End Get
            Set(value As Nullable(Of System.Guid))
                Me._ADDRESS_COUNTYCODEID = value
            End Set
        End Property
        Public Property ADDRESS_OMITFROMVALIDATION() As Nullable(Of Boolean)
            Get
                Return Me._ADDRESS_OMITFROMVALIDATION
            End Get
            Set(value As Nullable(Of Boolean))
                Me._ADDRESS_OMITFROMVALIDATION = value
            End Set
        End Property
        Public Property ADDRESS_CONGRESSIONALDISTRICTCODEID() As Nullable(Of System.Guid)
            Get
                Return Me._ADDRESS_CONGRESSIONALDISTRICTCODEID
            End Get
            Set(value As Nullable(Of System.Guid))
                Me._ADDRESS_CONGRESSIONALDISTRICTCODEID = value
            End Set
        End Property
        Public Property ADDRESS_STATEHOUSEDISTRICTCODEID() As Nullable(Of System.Guid)
            Get
                Return Me._ADDRESS_STATEHOUSEDISTRICTCODEID
            End Get
            Set(value As Nullable(Of System.Guid))
                Me._ADDRESS_STATEHOUSEDISTRICTCODEID = value
            End Set
        End Property
        Public Property ADDRESS_STATESENATEDISTRICTCODEID() As Nullable(Of System.Guid)
            Get
                Return Me._ADDRESS_STATESENATEDISTRICTCODEID
            End Get
            Set(value As Nullable(Of System.Guid))
                Me._ADDRESS_STATESENATEDISTRICTCODEID = value
            End Set
        End Property
        Public Property ADDRESS_LOCALPRECINCTCODEID() As Nullable(Of System.Guid)
            Get
                Return Me._ADDRESS_LOCALPRECINCTCODEID
            End Get
            Set(value As Nullable(Of System.Guid))
                Me._ADDRESS_LOCALPRECINCTCODEID = value
            End Set
        End Property
        Public Property ADDRESS_INFOSOURCECODEID() As Nullable(Of System.Guid)
            Get
                Return Me._ADDRESS_INFOSOURCECODEID
            End Get
            Set(value As Nullable(Of System.Guid))
                Me._ADDRESS_INFOSOURCECODEID = value
            End Set
        End Property
        Public Property ADDRESS_REGIONCODEID() As Nullable(Of System.Guid)
            Get
                Return Me._ADDRESS_REGIONCODEID
            End Get
            Set(value As Nullable(Of System.Guid))
                Me._ADDRESS_REGIONCODEID = value
            End Set
        End Property
        Public Property ADDRESS_VALIDATIONMESSAGE() As String
            Get
                Return Me._ADDRESS_VALIDATIONMESSAGE
            End Get
            Set(value As String)
                Me._ADDRESS_VALIDATIONMESSAGE = value
            End Set
        End Property
        ''' <summary>
        ''' This DateTime is stored and sent as it is. The storage-string conversion used for
        ''' FuzzyDate and MonthDay does not apply to plain DateTime fields.
        ''' </summary>
        Public Property ADDRESS_LASTVALIDATIONATTEMPTDATE() As Nullable(Of System.DateTime)
            Get
                Return Me._ADDRESS_LASTVALIDATIONATTEMPTDATE
            End Get
            Set(value As Nullable(Of System.DateTime))
                Me._ADDRESS_LASTVALIDATIONATTEMPTDATE = value
            End Set
        End Property
        Public Property ADDRESS_CERTIFICATIONDATA() As Nullable(Of Integer)
            Get
                Return Me._ADDRESS_CERTIFICATIONDATA
            End Get
            Set(value As Nullable(Of Integer))
                Me._ADDRESS_CERTIFICATIONDATA = value
            End Set
        End Property
        Public Property EMAILADDRESS_EMAILADDRESSTYPECODEID() As Nullable(Of System.Guid)
            Get
                Return Me._EMAILADDRESS_EMAILADDRESSTYPECODEID
            End Get
            Set(value As Nullable(Of System.Guid))
                Me._EMAILADDRESS_EMAILADDRESSTYPECODEID = value
            End Set
        End Property
        Public Property EMAILADDRESS_EMAILADDRESS() As String
            Get
                Return Me._EMAILADDRESS_EMAILADDRESS
            End Get
            Set(value As String)
                Me._EMAILADDRESS_EMAILADDRESS = value
            End Set
        End Property
        Public Property CUSTOMIDENTIFIER() As String
            Get
                Return Me._CUSTOMIDENTIFIER
            End Get
            Set(value As String)
                Me._CUSTOMIDENTIFIER = value
            End Set
        End Property
        ''' <summary>
        ''' SEQUENCE is Nothing until it is set. The value is sent as a boxed Integer, not as a
        ''' string, even when it was loaded from a string through DataListStringValueToInt.
        ''' </summary>
        Public Property SEQUENCE() As Nullable(Of Integer)
            Get
                Return Me._SEQUENCE
            End Get
            Set(value As Nullable(Of Integer))
                Me._SEQUENCE = value
            End Set
        End Property
        Public Property ADDRESS_CART() As String
            Get
                Return Me._ADDRESS_CART
            End Get
            Set(value As String)
                Me._ADDRESS_CART = value
            End Set
        End Property
        Public Property ADDRESS_DPC() As String
            Get
                Return Me._ADDRESS_DPC
            End Get
            Set(value As String)
                Me._ADDRESS_DPC = value
            End Set
        End Property
        Public Property ADDRESS_LOT() As String
            Get
                Return Me._ADDRESS_LOT
            End Get
            Set(value As String)
                Me._ADDRESS_LOT = value
            End Set
        End Property
        ''' <summary>
        ''' The MonthDay getter also returns a copy of the structure. Both address dates are
        ''' converted with ToStorageString every time the row is saved, whether or not they were
        ''' changed.
        ''' </summary>
        Public Property ADDRESS_STARTDATE() As MonthDay
            Get
                Return Me._ADDRESS_STARTDATE
            End Get
            Set(value As MonthDay)
                Me._ADDRESS_STARTDATE = value
            End Set
        End Property
        Public Property ADDRESS_ENDDATE() As MonthDay
            Get
                Return Me._ADDRESS_ENDDATE
            End Get
            Set(value As MonthDay)
                Me._ADDRESS_ENDDATE = value
            End Set
        End Property
        Public Property PRIMARYADDRESSEE_NAMEFORMATTYPECODEID() As Nullable(Of System.Guid)
            Get
                Return Me._PRIMARYADDRESSEE_NAMEFORMATTYPECODEID
            End Get
            Set(value As Nullable(Of System.Guid))
                Me._PRIMARYADDRESSEE_NAMEFORMATTYPECODEID = value
            End Set
        End Property
        Public Property PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID() As Nullable(Of System.Guid)
            Get
                Return Me._PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID
            End Get
            Set(value As Nullable(Of System.Guid))
                Me._PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID = value
            End Set
        End Property
        Public Property PRIMARYSALUTATION_NAMEFORMATTYPECODEID() As Nullable(Of System.Guid)
            Get
                Return Me._PRIMARYSALUTATION_NAMEFORMATTYPECODEID
            End Get
            Set(value As Nullable(Of System.Guid))
                Me._PRIMARYSALUTATION_NAMEFORMATTYPECODEID = value
            End Set
        End Property
        Public Property PRIMARYSALUTATION_NAMEFORMATFUNCTIONID() As Nullable(Of System.Guid)
            Get
                Return Me._PRIMARYSALUTATION_NAMEFORMATFUNCTIONID
            End Get
            Set(value As Nullable(Of System.Guid))
                Me._PRIMARYSALUTATION_NAMEFORMATFUNCTIONID = value
            End Set
        End Property
        Public Property ISDECEASED() As Nullable(Of Boolean)
            Get
                Return Me._ISDECEASED
            End Get
            Set(value As Nullable(Of Boolean))
                Me._ISDECEASED = value
            End Set
        End Property
        ''' <summary>
        ''' DECEASEDDATE is independent of ISDECEASED. Setting one through its property does not
        ''' touch the other.
        ''' </summary>
        Public Property DECEASEDDATE() As FuzzyDate
            Get
                Return Me._DECEASEDDATE
            End Get
            Set(value As FuzzyDate)
                Me._DECEASEDDATE = value
            End Set
        End Property
        Public Property EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID() As Nullable(Of System.Guid)
            Get
                Return Me._EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID
            End Get
            Set(value As Nullable(Of System.Guid))
                Me._EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID = value
            End Set
        End Property
        Public Property EDUCATIONALHISTORY_ISPRIMARYRECORD() As Nullable(Of Boolean)
            Get
                Return Me._EDUCATIONALHISTORY_ISPRIMARYRECORD
            End Get
            Set(value As Nullable(Of Boolean))
                Me._EDUCATIONALHISTORY_ISPRIMARYRECORD = value
            End Set
        End Property
        Public Property EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE() As EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES
            Get
                Return Me._EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE
            End Get
            Set(value As EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES)
                Me._EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE = value
            End Set
        End Property
        ''' <summary>
        ''' The class year starts at 0, so reading it back from a blank row gives 0, not Nothing.
        ''' </summary>
        Public Property EDUCATIONALHISTORY_CLASSOF() As Nullable(Of Integer)
            Get
                Return Me._EDUCATIONALHISTORY_CLASSOF
            End Get
            Set(value As Nullable(Of Integer))
                Me._EDUCATIONALHISTORY_CLASSOF = value
            End Set
        End Property
        Public Property EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID() As Nullable(Of System.Guid)
            Get
                Return Me._EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID
            End Get
            Set(value As Nullable(Of System.Guid))
                Me._EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID = value
            End Set
        End Property
        Public Property EDUCATIONALHISTORY_STARTDATE() As FuzzyDate
            Get
                Return Me._EDUCATIONALHISTORY_STARTDATE
            End Get
            Set(value As FuzzyDate)
                Me._EDUCATIONALHISTORY_STARTDATE = value
            End Set
        End Property
        ''' <summary>
        ''' SPOUSEID is a plain Guid ID with no link to the SPOUSE_ name fields in this class. The
        ''' ID and the names are each handed to SetValueIfNotNull on every save.
        ''' </summary>
        Public Property SPOUSEID() As Nullable(Of System.Guid)
            Get
                Return Me._SPOUSEID
            End Get
            Set(value As Nullable(Of System.Guid))
                Me._SPOUSEID = value
            End Set
        End Property
        Public Property SPOUSE_RELATIONSHIPTYPECODEID() As Nullable(Of System.Guid)
            Get
                Return Me._SPOUSE_RELATIONSHIPTYPECODEID
            End Get
            Set(value As Nullable(Of System.Guid))
                Me._SPOUSE_RELATIONSHIPTYPECODEID = value
            End Set
        End Property
        Public Property SPOUSE_RECIPROCALTYPECODEID() As Nullable(Of System.Guid)
            Get
                Return Me._SPOUSE_RECIPROCALTYPECODEID
            End Get
            Set(value As Nullable(Of System.Guid))
                Me._SPOUSE_RECIPROCALTYPECODEID = value
            End Set
        End Property
        Public Property SPOUSE_KEYNAME() As String
            Get
                Return Me._SPOUSE_KEYNAME
            End Get
            Set(value As String)
                Me._SPOUSE_KEYNAME = value
            End Set
        End Property
        Public Property SPOUSE_FIRSTNAME() As String
            Get
                Return Me._SPOUSE_FIRSTNAME
            End Get
            Set(value As String)
                Me._SPOUSE_FIRSTNAME = value
            End Set
        End Property
        Public Property SPOUSE_MIDDLENAME() As String
            Get
                Return Me._SPOUSE_MIDDLENAME
            End Get
            Set(value As String)
                Me._SPOUSE_MIDDLENAME = value
            End Set
        End Property
        Public Property SPOUSE_MAIDENNAME() As String
            Get
                Return Me._SPOUSE_MAIDENNAME
            End Get
            Set(value As String)
                Me._SPOUSE_MAIDENNAME = value
            End Set
        End Property
        Public Property SPOUSE_NICKNAME() As String
            Get
                Return Me._SPOUSE_NICKNAME
            End Get
            Set(value As String)
                Me._SPOUSE_NICKNAME = value
            End Set
        End Property
        Public Property SPOUSE_TITLECODEID() As Nullable(Of System.Guid)
            Get
                Return Me._SPOUSE_TITLECODEID
            End Get
            Set(value As Nullable(Of System.Guid))
                Me._SPOUSE_TITLECODEID = value
            End Set
        End Property
        Public Property SPOUSE_SUFFIXCODEID() As Nullable(Of System.Guid)
            Get
                Return Me._SPOUSE_SUFFIXCODEID
            End Get
            Set(value As Nullable(Of System.Guid))
                Me._SPOUSE_SUFFIXCODEID = value
            End Set
        End Property
        Public Property SPOUSE_GENDERCODE() As SPOUSE_GENDERCODEVALUES
            Get
                Return Me._SPOUSE_GENDERCODE
            End Get
            Set(value As SPOUSE_GENDERCODEVALUES)
                Me._SPOUSE_GENDERCODE = value
            End Set
        End Property
        Public Property SPOUSE_BIRTHDATE() As FuzzyDate
            Get
                Return Me._SPOUSE_BIRTHDATE
            End Get
            Set(value As FuzzyDate)
                Me._SPOUSE_BIRTHDATE = value
            End Set
        End Property
        Public Property SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID() As Nullable(Of System.Guid)
            Get
                Return Me._SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID
            End Get
            Set(value As Nullable(Of System.Guid))
                Me._SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID = value
            End Set
        End Property
        Public Property SPOUSE_EMAILADDRESS_EMAILADDRESS() As String
            Get
                Return Me._SPOUSE_EMAILADDRESS_EMAILADDRESS
            End Get
            Set(value As String)
                Me._SPOUSE_EMAILADDRESS_EMAILADDRESS = value
            End Set
        End Property
        ''' <summary>
        ''' Reading this on a new row gives True. On a loaded row it gives what the item held, or
        ''' True when the read for SPOUSE_COPY_ADDRESS did not succeed.
        ''' </summary>
        Public Property SPOUSE_COPY_ADDRESS() As Nullable(Of Boolean)
            Get
                Return Me._SPOUSE_COPY_ADDRESS
            End Get
            Set(value As Nullable(Of Boolean))
                Me._SPOUSE_COPY_ADDRESS = value
            End Set
        End Property
        Public Property SPOUSE_COPY_PHONENUMBER() As Nullable(Of Boolean)
            Get
                Return Me._SPOUSE_COPY_PHONENUMBER
            End Get
            Set(value As Nullable(Of Boolean))
                Me._SPOUSE_COPY_PHONENUMBER = value
            End Set
        End Property
        Public Property SPOUSE_COPY_EMAILADDRESS() As Nullable(Of Boolean)
            Get
                Return Me._SPOUSE_COPY_EMAILADDRESS
            End Get
            Set(value As Nullable(Of Boolean))
                Me._SPOUSE_COPY_EMAILADDRESS = value
            End Set
        End Property
        ''' <summary>
        ''' PRIMARYBUSINESSID and the PRIMARYBUSINESS_ detail fields are separate values. This class
        ''' does not clear one when the other is set, so a row can carry both an ID and business
        ''' details.
        ''' </summary>
        Public Property PRIMARYBUSINESSID() As Nullable(Of System.Guid)
            Get
                Return Me._PRIMARYBUSINESSID
            End Get
            Set(value As Nullable(Of System.Guid))
                Me._PRIMARYBUSINESSID = value
            End Set
        End Property
        Public Property PRIMARYBUSINESS_RELATIONSHIPTYPECODEID() As Nullable(Of System.Guid)
            Get
                Return Me._PRIMARYBUSINESS_RELATIONSHIPTYPECODEID
            End Get
            Set(value As Nullable(Of System.Guid))
                Me._PRIMARYBUSINESS_RELATIONSHIPTYPECODEID = value
            End Set
        End Property
        Public Property PRIMARYBUSINESS_RECIPROCALTYPECODEID() As Nullable(Of System.Guid)
            Get
                Return Me._PRIMARYBUSINESS_RECIPROCALTYPECODEID
            End Get
            Set(value As Nullable(Of System.Guid))
                Me._PRIMARYBUSINESS_RECIPROCALTYPECODEID = value
            End Set
        End Property
        Public Property PRIMARYBUSINESS_KEYNAME() As String
            Get
                Return Me._PRIMARYBUSINESS_KEYNAME
            End Get
            Set(value As String)
                Me._PRIMARYBUSINESS_KEYNAME = value
            End Set
        End Property
        Public Property PRIMARYBUSINESS_PHONE_PHONETYPECODEID() As Nullable(Of System.Guid)
            Get
                Return Me._PRIMARYBUSINESS_PHONE_PHONETYPECODEID
            End Get
            Set(value As Nullable(Of System.Guid))
                Me._PRIMARYBUSINESS_PHONE_PHONETYPECODEID = value
            End Set
        End Property
        Public Property PRIMARYBUSINESS_PHONE_NUMBER() As String
            Get
                Return Me._PRIMARYBUSINESS_PHONE_NUMBER
            End Get
            Set(value As String)
                Me._PRIMARYBUSINESS_PHONE_NUMBER = value
            End Set
        End Property
        Public Property PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID() As Nullable(Of System.Guid)
            Get
                Return Me._PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID
            End Get
            Set(value As Nullable(Of System.Guid))
                Me._PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID = value
            End Set
        End Property
        Public Property PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS() As String
            Get
                Return Me._PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS
            End Get
            Set(value As String)
                Me._PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS = value
            End Set
        End Property
        Public Property PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID() As Nullable(Of System.Guid)
            Get
                Return Me._PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID
            End Get
            Set(value As Nullable(Of System.Guid))
                Me._PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID = value
            End Set
        End Property
        Public Property PRIMARYBUSINESS_ADDRESS_COUNTRYID() As Nullable(Of System.Guid)
            Get
                Return Me._PRIMARYBUSINESS_ADDRESS_COUNTRYID
            End Get
            Set(value As Nullable(Of System.Guid))
                Me._PRIMARYBUSINESS_ADDRESS_COUNTRYID = value
            End Set
        End Property
        Public Property PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK() As String
            Get
                Return Me._PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK
            End Get
            Set(value As String)
                Me._PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK = value
            End Set
        End Property
        Public Property PRIMARYBUSINESS_ADDRESS_CITY() As String
            Get
                Return Me._PRIMARYBUSINESS_ADDRESS_CITY
            End Get
            Set(value As String)
                Me._PRIMARYBUSINESS_ADDRESS_CITY = value
            End Set
        End Property
        Public Property PRIMARYBUSINESS_ADDRESS_STATEID() As Nullable(Of System.Guid)
            Get
                Return Me._PRIMARYBUSINESS_ADDRESS_STATEID
            End Get
            Set(value As Nullable(Of System.Guid))
                Me._PRIMARYBUSINESS_ADDRESS_STATEID = value
            End Set
        End Property
        Public Property PRIMARYBUSINESS_ADDRESS_POSTCODE() As String
            Get
                Return Me._PRIMARYBUSINESS_ADDRESS_POSTCODE
            End Get
            Set(value As String)
                Me._PRIMARYBUSINESS_ADDRESS_POSTCODE = value
            End Set
        End Property
        Public Property PRIMARYBUSINESS_ADDRESS_CART() As String
            Get
                Return Me._PRIMARYBUSINESS_ADDRESS_CART
            End Get
            Set(value As String)
                Me._PRIMARYBUSINESS_ADDRESS_CART = value
            End Set
        End Property
        Public Property PRIMARYBUSINESS_ADDRESS_DPC() As String
            Get
                Return Me._PRIMARYBUSINESS_ADDRESS_DPC
            End Get
            Set(value As String)
                Me._PRIMARYBUSINESS_ADDRESS_DPC = value
            End Set
        End Property
        Public Property PRIMARYBUSINESS_ADDRESS_LOT() As String
            Get
                Return Me._PRIMARYBUSINESS_ADDRESS_LOT
            End Get
            Set(value As String)
                Me._PRIMARYBUSINESS_ADDRESS_LOT = value
            End Set
        End Property
        Public Property PRIMARYBUSINESS_ADDRESS_DONOTMAIL() As Nullable(Of Boolean)
            Get
                Return Me._PRIMARYBUSINESS_ADDRESS_DONOTMAIL
            End Get
            Set(value As Nullable(Of Boolean))
                Me._PRIMARYBUSINESS_ADDRESS_DONOTMAIL = value
            End Set
        End Property
        Public Property PRIMARYBUSINESS_INDUSTRYCODEID() As Nullable(Of System.Guid)
            Get
                Return Me._PRIMARYBUSINESS_INDUSTRYCODEID
            End Get
            Set(value As Nullable(Of System.Guid))
                Me._PRIMARYBUSINESS_INDUSTRYCODEID = value
            End Set
        End Property
        Public Property PRIMARYBUSINESS_NUMEMPLOYEES() As Nullable(Of Integer)
            Get
                Return Me._PRIMARYBUSINESS_NUMEMPLOYEES
            End Get
            Set(value As Nullable(Of Integer))
                Me._PRIMARYBUSINESS_NUMEMPLOYEES = value
            End Set
        End Property
        Public Property PRIMARYBUSINESS_NUMSUBSIDIARIES() As Nullable(Of Integer)
            Get
                Return Me._PRIMARYBUSINESS_NUMSUBSIDIARIES
            End Get
            Set(value As Nullable(Of Integer))
                Me._PRIMARYBUSINESS_NUMSUBSIDIARIES = value
            End Set
        End Property
        Public Property PRIMARYBUSINESS_WEBADDRESS() As String
            Get
                Return Me._PRIMARYBUSINESS_WEBADDRESS
            End Get
            Set(value As String)
                Me._PRIMARYBUSINESS_WEBADDRESS = value
            End Set
        End Property
        Public Property PRIMARYBUSINESS_PARENTCORPID() As Nullable(Of System.Guid)
            Get
                Return Me._PRIMARYBUSINESS_PARENTCORPID
            End Get
            Set(value As Nullable(Of System.Guid))
                Me._PRIMARYBUSINESS_PARENTCORPID = value
            End Set
        End Property
        Public Property CONSTIT_SECURITY_ATTRIBUTEID() As Nullable(Of System.Guid)
            Get
                Return Me._CONSTIT_SECURITY_ATTRIBUTEID
            End Get
            Set(value As Nullable(Of System.Guid))
                Me._CONSTIT_SECURITY_ATTRIBUTEID = value
            End Set
        End Property
        Public Property GROUPTYPEID() As Nullable(Of System.Guid)
            Get
                Return Me._GROUPTYPEID
            End Get
            Set(value As Nullable(Of System.Guid))
                Me._GROUPTYPEID = value
            End Set
        End Property
        ''' <summary>
        ''' GROUPSTARTDATE is a plain nullable DateTime, sent without conversion, unlike the
        ''' FuzzyDate fields.
        ''' </summary>
        Public Property GROUPSTARTDATE() As Nullable(Of System.DateTime)
            Get
                Return Me._GROUPSTARTDATE
            End Get
            Set(value As Nullable(Of System.DateTime))
                Me._GROUPSTARTDATE = value
            End Set
        End Property
        Public Property GROUPDESCRIPTION() As String
            Get
                Return Me._GROUPDESCRIPTION
            End Get
            Set(value As String)
                Me._GROUPDESCRIPTION = value
            End Set
        End Property
        Public Property EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID() As Nullable(Of System.Guid)
            Get
                Return Me._EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID
            End Get
            Set(value As Nullable(Of System.Guid))
                Me._EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID = value
            End Set
        End Property
        Public Property EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID() As Nullable(Of System.Guid)
            Get
                Return Me._EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID
            End Get
            Set(value As Nullable(Of System.Guid))
                Me._EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID = value
            End Set
        End Property
        Public Property EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID() As Nullable(Of System.Guid)
            Get
                Return Me._EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID
            End Get
            Set(value As Nullable(Of System.Guid))
                Me._EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID = value
            End Set
        End Property
        Public Property EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID() As Nullable(Of System.Guid)
            Get
                Return Me._EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID
            End Get
            Set(value As Nullable(Of System.Guid))
                Me._EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID = value
            End Set
        End Property
        ''' <summary>
        ''' Like EDUCATIONALHISTORY_CLASSOF, this starts at 0 and accepts either a string or a
        ''' number on load.
        ''' </summary>
        Public Property EDUCATIONALHISTORY_PREFERREDCLASSYEAR() As Nullable(Of Integer)
            Get
                Return Me._EDUCATIONALHISTORY_PREFERREDCLASSYEAR
            End Get
            Set(value As Nullable(Of Integer))
                Me._EDUCATIONALHISTORY_PREFERREDCLASSYEAR = value
            End Set
        End Property
        Public Property EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID() As Nullable(Of System.Guid)
            Get
                Return Me._EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID
            End Get
            Set(value As Nullable(Of System.Guid))
                Me._EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID = value
            End Set
        End Property
        Public Property EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE() As FuzzyDate
            Get
                Return Me._EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE
            End Get
            Set(value As FuzzyDate)
                Me._EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE = value
            End Set
        End Property
        Public Property EDUCATIONALHISTORY_COMMENT() As String
            Get
                Return Me._EDUCATIONALHISTORY_COMMENT
            End Get
            Set(value As String)
                Me._EDUCATIONALHISTORY_COMMENT = value
            End Set
        End Property
        Public Property EDUCATIONALHISTORY_DATEGRADUATED() As FuzzyDate
            Get
                Return Me._EDUCATIONALHISTORY_DATEGRADUATED
            End Get
            Set(value As FuzzyDate)
                Me._EDUCATIONALHISTORY_DATEGRADUATED = value
            End Set
        End Property
        Public Property EDUCATIONALHISTORY_DATELEFT() As FuzzyDate
            Get
                Return Me._EDUCATIONALHISTORY_DATELEFT
            End Get
            Set(value As FuzzyDate)
                Me._EDUCATIONALHISTORY_DATELEFT = value
            End Set
        End Property
        Public Property EDUCATIONALHISTORY_LEVELCODEID() As Nullable(Of System.Guid)
            Get
                Return Me._EDUCATIONALHISTORY_LEVELCODEID
            End Get
            Set(value As Nullable(Of System.Guid))
                Me._EDUCATIONALHISTORY_LEVELCODEID = value
            End Set
        End Property
        Public Property EDUCATIONALHISTORY_REASONCODEID() As Nullable(Of System.Guid)
            Get
                Return Me._EDUCATIONALHISTORY_REASONCODEID
            End Get
            Set(value As Nullable(Of System.Guid))
                Me._EDUCATIONALHISTORY_REASONCODEID = value
            End Set
        End Property
        Public Property ADDRESS_DONOTMAILREASONCODEID() As Nullable(Of System.Guid)
            Get
                Return Me._ADDRESS_DONOTMAILREASONCODEID
            End Get
            Set(value As Nullable(Of System.Guid))
                Me._ADDRESS_DONOTMAILREASONCODEID = value
            End Set
        End Property
        Public Property PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID() As Nullable(Of System.Guid)
            Get
                Return Me._PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID
            End Get
            Set(value As Nullable(Of System.Guid))
                Me._PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID = value
            End Set
        End Property
        ''' <summary>
        ''' This property and ISPRIMARYORGANIZATION start as Nothing, not False.
        ''' </summary>
        Public Property PRIMARYBUSINESS_ISPRIMARYORGANIZATION() As Nullable(Of Boolean)
            Get
                Return Me._PRIMARYBUSINESS_ISPRIMARYORGANIZATION
            End Get
            Set(value As Nullable(Of Boolean))
                Me._PRIMARYBUSINESS_ISPRIMARYORGANIZATION = value
            End Set
        End Property
        Public Property ISPRIMARYORGANIZATION() As Nullable(Of Boolean)
            Get
                Return Me._ISPRIMARYORGANIZATION
            End Get
            Set(value As Nullable(Of Boolean))
                Me._ISPRIMARYORGANIZATION = value
            End Set
        End Property
        Public Property CONSTITUENT_SITEID() As Nullable(Of System.Guid)
            Get
                Return Me._CONSTITUENT_SITEID
            End Get
            Set(value As Nullable(Of System.Guid))
                Me._CONSTITUENT_SITEID = value
            End Set
        End Property
        Public Property ADDRESS_HISTORICALSTARTDATE() As Nullable(Of System.DateTime)
            Get
                Return Me._ADDRESS_HISTORICALSTARTDATE
            End Get
            Set(value As Nullable(Of System.DateTime))
                Me._ADDRESS_HISTORICALSTARTDATE = value
            End Set
        End Property

#End Region

#Region "Collections"

        ''' <summary>
        ''' The collections are public fields, not properties, and stay Nothing until a caller or
        ''' SetValues sets them. Only a set collection is expanded into child items on save.
        ''' </summary>
        Public PHONES As ConstituentBatchRowAddForm2Data.PHONES_DATAITEM()
        ''' <summary>
        ''' Because these fields hold arrays, a caller that keeps a reference to one of them and
        ''' changes its elements changes what the next save sends. SetValues always assigns a new
        ''' array, so a reference kept from before a load still points at the earlier rows.
        ''' </summary>
        Public CONSTITUENCY As ConstituentBatchRowAddForm2Data.CONSTITUENCY_DATAITEM()
        Public INTEREST As ConstituentBatchRowAddForm2Data.INTEREST_DATAITEM()
        Public GROUPMEMBERS As ConstituentBatchRowAddForm2Data.GROUPMEMBERS_DATAITEM()
        Public AFFILIATEDADDITIONALINFORMATION As ConstituentBatchRowAddForm2Data.AFFILIATEDADDITIONALINFORMATION_DATAITEM()
        Public UNAFFILIATEDADDITIONALINFORMATION As ConstituentBatchRowAddForm2Data.UNAFFILIATEDADDITIONALINFORMATION_DATAITEM()
        Public EDUCATIONALINVOLVEMENT As ConstituentBatchRowAddForm2Data.EDUCATIONALINVOLVEMENT_DATAITEM()
        Public ALTERNATELOOKUPIDS As ConstituentBatchRowAddForm2Data.ALTERNATELOOKUPIDS_DATAITEM()
        ''' <summary>
        ''' TAXDECLARATIONS is the last collection both read and written, just before
        ''' ADDRESS_HISTORICALSTARTDATE.
        ''' </summary>
        Public TAXDECLARATIONS As ConstituentBatchRowAddForm2Data.TAXDECLARATIONS_DATAITEM()

        ''' <summary>
        ''' One phone row. No field has a default, so every property stays Nothing until the
        ''' incoming item supplies it.
        ''' </summary>
        Public NotInheritable Class PHONES_DATAITEM
            Public Sub New()
                MyBase.New()
            End Sub
         
            ''' <summary>
            ''' ID is read and written like any other Guid field. Nothing in this class generates
            ''' one, so a row built in code keeps Nothing until a caller sets it.
            ''' </summary>
            Public Property ID() As Nullable(Of System.Guid)
                Get
                    Return Me._ID
                End Get
                Set(value As Nullable(Of System.Guid))
                    Me._ID = value
                End Set
            End Property
            Public Property PHONETYPECODEID() As Nullable(Of System.Guid)
                Get
                    Return Me._PHONETYPECODEID
                End Get
                Set(value As Nullable(Of System.Guid))
                    Me._PHONETYPECODEID = value
                End Set
            End Property
            Public Property NUMBER() As String
                Get
                    Return Me._NUMBER
                End Get
                Set(value As String)
                    Me._NUMBER = value
                End Set
            End Property
            ''' <summary>
            ''' ISPRIMARY is a nullable Boolean. This class does not check that only one phone in
            ''' PHONES has it set to True.
            ''' </summary>
            Public Property ISPRIMARY() As Nullable(Of Boolean)
                Get
                    Return Me._ISPRIMARY
                End Get
                Set(value As Nullable(Of Boolean))
                    Me._ISPRIMARY = value
                End Set
            End Property
            Public Property SEQUENCE() As Nullable(Of Integer)
                Get
                    Return Me._SEQUENCE
                End Get
                Set(value As Nullable(Of Integer))
                    Me._SEQUENCE = value
                End Set
            End Property


            ''' <summary>
            ''' The backing fields are declared after the properties. Their order has no effect on
            ''' the keys, which SetValues and BuildDataFormItemForSave name explicitly.
            ''' </summary>
            Private _ID As Nullable(Of System.Guid)
            Private _PHONETYPECODEID As Nullable(Of System.Guid)
            Private _NUMBER As String
            Private _ISPRIMARY As Nullable(Of Boolean)
            Private _SEQUENCE As Nullable(Of Integer)

            ''' <summary>
            ''' This method has no null check, so dfi must not be Nothing. The callers in this file
            ''' pass elements from an Items list that the loop has already cast to DataFormItem.
            ''' </summary>
            Friend Sub SetValues(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                Dim piValue As Object = Nothing
                Dim piField As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
                Dim piStringValue As String = Nothing                
                Dim piGuidValue As System.Guid = Guid.Empty
                Dim piBooleanValue As Boolean = False
                Dim piByteValue As Byte = CType(0,Byte)
                Dim piDateTimeValue As Nullable(Of DateTime) = Nothing
                Dim piFuzzyDateValue As Eltelix.DorveTec.FuzzyDate? = Nothing
                Dim piMonthDayValue As Eltelix.DorveTec.MonthDay? = Nothing
                Dim piTimeValue As Eltelix.DorveTec.HourMinute? = Nothing
                Dim piIntegerValue As Nullable(Of Integer) = Nothing

                ' Each Guid read starts from Guid.Empty. When the read succeeds, the property gets
                ' the Guid from the local, so a loaded ID is a Guid value, never Nothing.
                piGuidValue = Guid.Empty
                If (dfi.TryGetValueForPropertyAssignment("ID", piGuidValue)) Then
                    Me.ID = piGuidValue
                End If

                piGuidValue = Guid.Empty
                If (dfi.TryGetValueForPropertyAssignment("PHONETYPECODEID", piGuidValue)) Then
                    Me.PHONETYPECODEID = piGuidValue
                End If

                piStringValue = Nothing
                ' NUMBER is stored exactly as the string read, without trimming or format checks.
                If (dfi.TryGetValueForPropertyAssignment("NUMBER", piStringValue)) Then
                    Me.NUMBER = piStringValue
                End If

                piBooleanValue = False
                ' ISPRIMARY, like the outer Boolean fields, can only be loaded as True or False.
                If (dfi.TryGetValueForPropertyAssignment("ISPRIMARY", piBooleanValue)) Then
                    Me.ISPRIMARY = piBooleanValue
                End If

                piValue = Nothing
                piField = Nothing
                
                ' SEQUENCE follows the same string-or-number path as the top-level Integer fields.
                ' A null or DBNull value leaves it Nothing.
                If (dfi.TryGetValue("SEQUENCE", piField)) Then
                    ' piField is checked separately from the TryGetValue result, so a call that
                    ' succeeds but yields Nothing still leaves SEQUENCE unchanged.
                    If (piField IsNot Nothing) Then
                        piValue = piField.Value
                        If (piValue IsNot Nothing AndAlso piValue IsNot DBNull.Value) Then
                            If (TypeOf (piValue) Is String) Then
                                Me.SEQUENCE = Eltelix.DorveTec.DataListUtility.DataListStringValueToInt(CType(piValue,String))
                            Else
                                Me.SEQUENCE = CType(piValue, Nullable(Of Integer))
                            End If
                        End If
                    End If
                End If

            End Sub

            ''' <summary>
            ''' This uses the same keys that SetValues reads for a phone row, so one row survives a
            ''' load and save unchanged.
            ''' </summary>
            Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                ' Each call builds a new DataFormItem, so two saves of the same phone row give two
                ' separate items.
                Dim returnItem As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim bValue As Object = Nothing
                bValue = Me.ID
                returnItem.SetValueIfNotNull("ID", bValue)
            
                bValue = Me.PHONETYPECODEID
                returnItem.SetValueIfNotNull("PHONETYPECODEID", bValue)
            
                bValue = Me.NUMBER
                returnItem.SetValueIfNotNull("NUMBER", bValue)
            
                bValue = Me.ISPRIMARY
                returnItem.SetValueIfNotNull("ISPRIMARY", bValue)
            
                ' A phone row with no SEQUENCE hands Nothing to SetValueIfNotNull for that key.
                ' The same holds for each other unset property of the row.
                bValue = Me.SEQUENCE
                returnItem.SetValueIfNotNull("SEQUENCE", bValue)
            
                Return returnItem
            End Function

        End Class

        ''' <summary>
        ''' One constituency row. The DATEFROM and DATETO dates are plain nullable DateTime values,
        ''' not FuzzyDate, so they are sent as they are without a storage-string conversion.
        ''' </summary>
        Public NotInheritable Class CONSTITUENCY_DATAITEM
            Public Sub New()
                MyBase.New()
            End Sub
         
            Public Property ID() As Nullable(Of System.Guid)
                Get
                    Return Me._ID
                End Get
                Set(value As Nullable(Of System.Guid))
                    Me._ID = value
                End Set
            End Property
            Public Property CONSTITUENCYCODEID() As Nullable(Of System.Guid)
                Get
                    Return Me._CONSTITUENCYCODEID
                End Get
                Set(value As Nullable(Of System.Guid))
                    Me._CONSTITUENCYCODEID = value
                End Set
            End Property
            Public Property DATEFROM() As Nullable(Of System.DateTime)
                Get
                    Return Me._DATEFROM
                End Get
                Set(value As Nullable(Of System.DateTime))
                    Me._DATEFROM = value
                End Set
            End Property
            Public Property DATETO() As Nullable(Of System.DateTime)
                Get
                    Return Me._DATETO
                End Get
                Set(value As Nullable(Of System.DateTime))
                    Me._DATETO = value
                End Set
            End Property
            Public Property SEQUENCE() As Nullable(Of Integer)
                Get
                    Return Me._SEQUENCE
                End Get
                Set(value As Nullable(Of Integer))
                    Me._SEQUENCE = value
                End Set
            End Property


            Private _ID As Nullable(Of System.Guid)
            Private _CONSTITUENCYCODEID As Nullable(Of System.Guid)
            Private _DATEFROM As Nullable(Of System.DateTime)
            Private _DATETO As Nullable(Of System.DateTime)
            Private _SEQUENCE As Nullable(Of Integer)

            ''' <summary>
            ''' There is no null check, so dfi must be an item. The outer SetValues calls this only
            ''' with elements it has cast from an Items list.
            ''' </summary>
            Friend Sub SetValues(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                Dim piValue As Object = Nothing
                Dim piField As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
                Dim piStringValue As String = Nothing                
                Dim piGuidValue As System.Guid = Guid.Empty
                Dim piBooleanValue As Boolean = False
                Dim piByteValue As Byte = CType(0,Byte)
                Dim piDateTimeValue As Nullable(Of DateTime) = Nothing
                Dim piFuzzyDateValue As Eltelix.DorveTec.FuzzyDate? = Nothing
                Dim piMonthDayValue As Eltelix.DorveTec.MonthDay? = Nothing
                Dim piTimeValue As Eltelix.DorveTec.HourMinute? = Nothing
                Dim piIntegerValue As Nullable(Of Integer) = Nothing

                piGuidValue = Guid.Empty
                If (dfi.TryGetValueForPropertyAssignment("ID", piGuidValue)) Then
                    Me.ID = piGuidValue
                End If

                piGuidValue = Guid.Empty
                If (dfi.TryGetValueForPropertyAssignment("CONSTITUENCYCODEID", piGuidValue)) Then
                    Me.CONSTITUENCYCODEID = piGuidValue
                End If

                piDateTimeValue = Nothing
                ' DATEFROM and DATETO are read through TryGetValueForPropertyAssignment into a
                ' Nullable DateTime. They do not go through the string parsers that the FuzzyDate
                ' fields use.
                If (dfi.TryGetValueForPropertyAssignment("DATEFROM", piDateTimeValue)) Then
                    Me.DATEFROM = piDateTimeValue
                End If

                piDateTimeValue = Nothing
                If (dfi.TryGetValueForPropertyAssignment("DATETO", piDateTimeValue)) Then
                    Me.DATETO = piDateTimeValue
                End If

                piValue = Nothing
                piField = Nothing
                
                ' SEQUENCE here follows the same string-or-number path as in the phone row.
                If (dfi.TryGetValue("SEQUENCE", piField)) Then
                    If (piField IsNot Nothing) Then
                        piValue = piField.Value
                        If (piValue IsNot Nothing AndAlso piValue IsNot DBNull.Value) Then
                            If (TypeOf (piValue) Is String) Then
                                Me.SEQUENCE = Eltelix.DorveTec.DataListUtility.DataListStringValueToInt(CType(piValue,String))
                            Else
                                Me.SEQUENCE = CType(piValue, Nullable(Of Integer))
                            End If
                        End If
                    End If
                End If

            End Sub

            ''' <summary>
            ''' The keys written match the five that SetValues reads, in the same order.
            ''' </summary>
            Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim returnItem As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim bValue As Object = Nothing
                bValue = Me.ID
                returnItem.SetValueIfNotNull("ID", bValue)
            
                bValue = Me.CONSTITUENCYCODEID
                returnItem.SetValueIfNotNull("CONSTITUENCYCODEID", bValue)
            
                ' DATEFROM is boxed as a Nullable DateTime. When it holds a date, the item
                ' receives a DateTime; otherwise it receives Nothing.
                bValue = Me.DATEFROM
                returnItem.SetValueIfNotNull("DATEFROM", bValue)
            
                bValue = Me.DATETO
                returnItem.SetValueIfNotNull("DATETO", bValue)
            
                bValue = Me.SEQUENCE
                returnItem.SetValueIfNotNull("SEQUENCE", bValue)
            
                Return returnItem
            End Function

        End Class

        ''' <summary>
        ''' One interest row, holding an ID, an interest code and a free-text note.
        ''' </summary>
        Public NotInheritable Class INTEREST_DATAITEM
            Public Sub New()
                MyBase.New()
            End Sub
         
            Public Property ID() As Nullable(Of System.Guid)
                Get
                    Return Me._ID
                End Get
                Set(value As Nullable(Of System.Guid))
                    Me._ID = value
                End Set
            End Property
            Public Property CONSTITUENTINTERESTCODEID() As Nullable(Of System.Guid)
                Get
                    Return Me._CONSTITUENTINTERESTCODEID
                End Get
                Set(value As Nullable(Of System.Guid))
                    Me._CONSTITUENTINTERESTCODEID = value
                End Set
            End Property
            Public Property NOTE() As String
                Get
                    Return Me._NOTE
                End Get
                Set(value As String)
                    Me._NOTE = value
                End Set
            End Property


            Private _ID As Nullable(Of System.Guid)
            Private _CONSTITUENTINTERESTCODEID As Nullable(Of System.Guid)
            Private _NOTE As String

            ''' <summary>
            ''' There are three reads here, two Guids and a string, and each is assigned only when
            ''' its read succeeds.
            ''' </summary>
            Friend Sub SetValues(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                Dim piValue As Object = Nothing
                Dim piField As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
                Dim piStringValue As String = Nothing                
                Dim piGuidValue As System.Guid = Guid.Empty
                Dim piBooleanValue As Boolean = False
                Dim piByteValue As Byte = CType(0,Byte)
                Dim piDateTimeValue As Nullable(Of DateTime) = Nothing
                Dim piFuzzyDateValue As Eltelix.DorveTec.FuzzyDate? = Nothing
                Dim piMonthDayValue As Eltelix.DorveTec.MonthDay? = Nothing
                Dim piTimeValue As Eltelix.DorveTec.HourMinute? = Nothing
                Dim piIntegerValue As Nullable(Of Integer) = Nothing

                piGuidValue = Guid.Empty
                If (dfi.TryGetValueForPropertyAssignment("ID", piGuidValue)) Then
                    Me.ID = piGuidValue
                End If

                piGuidValue = Guid.Empty
                If (dfi.TryGetValueForPropertyAssignment("CONSTITUENTINTERESTCODEID", piGuidValue)) Then
                    Me.CONSTITUENTINTERESTCODEID = piGuidValue
                End If

                piStringValue = Nothing
                ' The local is reset to Nothing before the call, so whatever string the call
                ' leaves there is what NOTE receives.
                If (dfi.TryGetValueForPropertyAssignment("NOTE", piStringValue)) Then
                    Me.NOTE = piStringValue
                End If


            End Sub

            ''' <summary>
            ''' The three keys written match those read, so an interest row round-trips through
            ''' SetValues.
            ''' </summary>
            Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim returnItem As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim bValue As Object = Nothing
                bValue = Me.ID
                returnItem.SetValueIfNotNull("ID", bValue)
            
                bValue = Me.CONSTITUENTINTERESTCODEID
                returnItem.SetValueIfNotNull("CONSTITUENTINTERESTCODEID", bValue)
            
                bValue = Me.NOTE
                returnItem.SetValueIfNotNull("NOTE", bValue)
            
                Return returnItem
            End Function

        End Class

        ''' <summary>
        ''' One group member row. Unlike the other row classes it has no ID key, only the member's
        ''' constituent ID and the primary flag.
        ''' </summary>
        Public NotInheritable Class GROUPMEMBERS_DATAITEM
            Public Sub New()
                MyBase.New()
            End Sub
         
            Public Property CONSTITUENTID() As Nullable(Of System.Guid)
                Get
                    Return Me._CONSTITUENTID
                End Get
                Set(value As Nullable(Of System.Guid))
                    Me._CONSTITUENTID = value
                End Set
            End Property
            Public Property ISPRIMARY() As Nullable(Of Boolean)
                Get
                    Return Me._ISPRIMARY
                End Get
                Set(value As Nullable(Of Boolean))
                    Me._ISPRIMARY = value
                End Set
            End Property


            Private _CONSTITUENTID As Nullable(Of System.Guid)
            Private _ISPRIMARY As Nullable(Of Boolean)

            ''' <summary>
            ''' CONSTITUENTID and ISPRIMARY are the only keys read. Any other key in the item is
            ''' ignored.
            ''' </summary>
            Friend Sub SetValues(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                Dim piValue As Object = Nothing
                Dim piField As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
                Dim piStringValue As String = Nothing                
                Dim piGuidValue As System.Guid = Guid.Empty
                Dim piBooleanValue As Boolean = False
                Dim piByteValue As Byte = CType(0,Byte)
                Dim piDateTimeValue As Nullable(Of DateTime) = Nothing
                Dim piFuzzyDateValue As Eltelix.DorveTec.FuzzyDate? = Nothing
                Dim piMonthDayValue As Eltelix.DorveTec.MonthDay? = Nothing
                Dim piTimeValue As Eltelix.DorveTec.HourMinute? = Nothing
                Dim piIntegerValue As Nullable(Of Integer) = Nothing

                piGuidValue = Guid.Empty
                If (dfi.TryGetValueForPropertyAssignment("CONSTITUENTID", piGuidValue)) Then
                    Me.CONSTITUENTID = piGuidValue
                End If

                piBooleanValue = False
                If (dfi.TryGetValueForPropertyAssignment("ISPRIMARY", piBooleanValue)) Then
                    Me.ISPRIMARY = piBooleanValue
                End If


            End Sub

            ''' <summary>
            ''' With no ID key, two member rows with the same CONSTITUENTID produce two items with
            ''' the same values. Nothing here removes duplicates.
            ''' </summary>
            Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim returnItem As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim bValue As Object = Nothing
                bValue = Me.CONSTITUENTID
                returnItem.SetValueIfNotNull("CONSTITUENTID", bValue)
            
                bValue = Me.ISPRIMARY
                returnItem.SetValueIfNotNull("ISPRIMARY", bValue)
            
                Return returnItem
            End Function

        End Class

        ''' <summary>
        ''' One row of affiliated academic catalog IDs. All four values are Guid-based, and each
        ''' stays Nothing unless the item supplies it.
        ''' </summary>
        Public NotInheritable Class AFFILIATEDADDITIONALINFORMATION_DATAITEM
            Public Sub New()
                MyBase.New()
            End Sub
         
            Public Property ID() As Nullable(Of System.Guid)
                Get
                    Return Me._ID
                End Get
                Set(value As Nullable(Of System.Guid))
                    Me._ID = value
                End Set
            End Property
            Public Property ACADEMICCATALOGCOLLEGEID() As Nullable(Of System.Guid)
                Get
                    Return Me._ACADEMICCATALOGCOLLEGEID
                End Get
                Set(value As Nullable(Of System.Guid))
                    Me._ACADEMICCATALOGCOLLEGEID = value
                End Set
            End Property
            Public Property ACADEMICCATALOGDEPARTMENTID() As Nullable(Of System.Guid)
                Get
                    Return Me._ACADEMICCATALOGDEPARTMENTID
                End Get
                Set(value As Nullable(Of System.Guid))
                    Me._ACADEMICCATALOGDEPARTMENTID = value
                End Set
            End Property
            Public Property ACADEMICCATALOGDEGREETYPEID() As Nullable(Of System.Guid)
                Get
                    Return Me._ACADEMICCATALOGDEGREETYPEID
                End Get
                Set(value As Nullable(Of System.Guid))
                    Me._ACADEMICCATALOGDEGREETYPEID = value
                End Set
            End Property


            Private _ID As Nullable(Of System.Guid)
            Private _ACADEMICCATALOGCOLLEGEID As Nullable(Of System.Guid)
            Private _ACADEMICCATALOGDEPARTMENTID As Nullable(Of System.Guid)
            Private _ACADEMICCATALOGDEGREETYPEID As Nullable(Of System.Guid)

            ''' <summary>
            ''' These are four Guid reads, each starting from Guid.Empty and each assigned only when
            ''' it succeeds.
            ''' </summary>
            Friend Sub SetValues(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                Dim piValue As Object = Nothing
                Dim piField As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
                Dim piStringValue As String = Nothing                
                Dim piGuidValue As System.Guid = Guid.Empty
                Dim piBooleanValue As Boolean = False
                Dim piByteValue As Byte = CType(0,Byte)
                Dim piDateTimeValue As Nullable(Of DateTime) = Nothing
                Dim piFuzzyDateValue As Eltelix.DorveTec.FuzzyDate? = Nothing
                Dim piMonthDayValue As Eltelix.DorveTec.MonthDay? = Nothing
                Dim piTimeValue As Eltelix.DorveTec.HourMinute? = Nothing
                Dim piIntegerValue As Nullable(Of Integer) = Nothing

                piGuidValue = Guid.Empty
                If (dfi.TryGetValueForPropertyAssignment("ID", piGuidValue)) Then
                    Me.ID = piGuidValue
                End If

                piGuidValue = Guid.Empty
                If (dfi.TryGetValueForPropertyAssignment("ACADEMICCATALOGCOLLEGEID", piGuidValue)) Then
                    Me.ACADEMICCATALOGCOLLEGEID = piGuidValue
                End If

                piGuidValue = Guid.Empty
                If (dfi.TryGetValueForPropertyAssignment("ACADEMICCATALOGDEPARTMENTID", piGuidValue)) Then
                    Me.ACADEMICCATALOGDEPARTMENTID = piGuidValue
                End If

                piGuidValue = Guid.Empty
                If (dfi.TryGetValueForPropertyAssignment("ACADEMICCATALOGDEGREETYPEID", piGuidValue)) Then
                    Me.ACADEMICCATALOGDEGREETYPEID = piGuidValue
                End If


            End Sub

            ''' <summary>
            ''' Each of the four properties is handed to SetValueIfNotNull in the order SetValues
            ''' reads them.
            ''' </summary>
            Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim returnItem As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim bValue As Object = Nothing
                bValue = Me.ID
                returnItem.SetValueIfNotNull("ID", bValue)
            
                bValue = Me.ACADEMICCATALOGCOLLEGEID
                returnItem.SetValueIfNotNull("ACADEMICCATALOGCOLLEGEID", bValue)
            
                bValue = Me.ACADEMICCATALOGDEPARTMENTID
                returnItem.SetValueIfNotNull("ACADEMICCATALOGDEPARTMENTID", bValue)
            
                bValue = Me.ACADEMICCATALOGDEGREETYPEID
                returnItem.SetValueIfNotNull("ACADEMICCATALOGDEGREETYPEID", bValue)
            
                Return returnItem
            End Function

        End Class

        ''' <summary>
        ''' One row of unaffiliated education code IDs, with the same shape as the affiliated row
        ''' but different keys.
        ''' </summary>
        Public NotInheritable Class UNAFFILIATEDADDITIONALINFORMATION_DATAITEM
            Public Sub New()
                MyBase.New()
            End Sub
         
            Public Property ID() As Nullable(Of System.Guid)
                Get
                    Return Me._ID
                End Get
                Set(value As Nullable(Of System.Guid))
                    Me._ID = value
                End Set
            End Property
            Public Property EDUCATIONALCOLLEGECODEID() As Nullable(Of System.Guid)
                Get
                    Return Me._EDUCATIONALCOLLEGECODEID
                End Get
                Set(value As Nullable(Of System.Guid))
                    Me._EDUCATIONALCOLLEGECODEID = value
                End Set
            End Property
            Public Property EDUCATIONALDEPARTMENTCODEID() As Nullable(Of System.Guid)
                Get
                    Return Me._EDUCATIONALDEPARTMENTCODEID
                End Get
                Set(value As Nullable(Of System.Guid))
                    Me._EDUCATIONALDEPARTMENTCODEID = value
                End Set
            End Property
            Public Property EDUCATIONALDEGREETYPECODEID() As Nullable(Of System.Guid)
                Get
                    Return Me._EDUCATIONALDEGREETYPECODEID
                End Get
                Set(value As Nullable(Of System.Guid))
                    Me._EDUCATIONALDEGREETYPECODEID = value
                End Set
            End Property


            Private _ID As Nullable(Of System.Guid)
            Private _EDUCATIONALCOLLEGECODEID As Nullable(Of System.Guid)
            Private _EDUCATIONALDEPARTMENTCODEID As Nullable(Of System.Guid)
            Private _EDUCATIONALDEGREETYPECODEID As Nullable(Of System.Guid)

            ''' <summary>
            ''' The reads mirror the affiliated row, but the keys name education code IDs rather
            ''' than academic catalog IDs. An item built for one row type therefore fills only ID on
            ''' the other.
            ''' </summary>
            Friend Sub SetValues(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                Dim piValue As Object = Nothing
                Dim piField As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
                Dim piStringValue As String = Nothing                
                Dim piGuidValue As System.Guid = Guid.Empty
                Dim piBooleanValue As Boolean = False
                Dim piByteValue As Byte = CType(0,Byte)
                Dim piDateTimeValue As Nullable(Of DateTime) = Nothing
                Dim piFuzzyDateValue As Eltelix.DorveTec.FuzzyDate? = Nothing
                Dim piMonthDayValue As Eltelix.DorveTec.MonthDay? = Nothing
                Dim piTimeValue As Eltelix.DorveTec.HourMinute? = Nothing
                Dim piIntegerValue As Nullable(Of Integer) = Nothing

                piGuidValue = Guid.Empty
                If (dfi.TryGetValueForPropertyAssignment("ID", piGuidValue)) Then
                    Me.ID = piGuidValue
                End If

                piGuidValue = Guid.Empty
                If (dfi.TryGetValueForPropertyAssignment("EDUCATIONALCOLLEGECODEID", piGuidValue)) Then
                    Me.EDUCATIONALCOLLEGECODEID = piGuidValue
                End If

                piGuidValue = Guid.Empty
                If (dfi.TryGetValueForPropertyAssignment("EDUCATIONALDEPARTMENTCODEID", piGuidValue)) Then
                    Me.EDUCATIONALDEPARTMENTCODEID = piGuidValue
                End If

                piGuidValue = Guid.Empty
                If (dfi.TryGetValueForPropertyAssignment("EDUCATIONALDEGREETYPECODEID", piGuidValue)) Then
                    Me.EDUCATIONALDEGREETYPECODEID = piGuidValue
                End If


            End Sub

            ''' <summary>
            ''' The keys here must stay in step with those SetValues reads for this row type.
            ''' </summary>
            Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim returnItem As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim bValue As Object = Nothing
                bValue = Me.ID
                returnItem.SetValueIfNotNull("ID", bValue)
            
                bValue = Me.EDUCATIONALCOLLEGECODEID
                returnItem.SetValueIfNotNull("EDUCATIONALCOLLEGECODEID", bValue)
            
                bValue = Me.EDUCATIONALDEPARTMENTCODEID
                returnItem.SetValueIfNotNull("EDUCATIONALDEPARTMENTCODEID", bValue)
            
                bValue = Me.EDUCATIONALDEGREETYPECODEID
                returnItem.SetValueIfNotNull("EDUCATIONALDEGREETYPECODEID", bValue)
            
                Return returnItem
            End Function

        End Class

        ''' <summary>
        ''' One educational involvement row. DATEFROM and DATETO are FuzzyDate structures with no
        ''' default set, so they start at the structure's default value and always have something to
        ''' send.
        ''' </summary>
        Public NotInheritable Class EDUCATIONALINVOLVEMENT_DATAITEM
            Public Sub New()
                MyBase.New()
            End Sub
         
            Public Property ID() As Nullable(Of System.Guid)
                Get
                    Return Me._ID
                End Get
                Set(value As Nullable(Of System.Guid))
                    Me._ID = value
                End Set
            End Property
            Public Property EDUCATIONALINVOLVEMENTTYPECODEID() As Nullable(Of System.Guid)
                Get
                    Return Me._EDUCATIONALINVOLVEMENTTYPECODEID
                End Get
                Set(value As Nullable(Of System.Guid))
                    Me._EDUCATIONALINVOLVEMENTTYPECODEID = value
                End Set
            End Property
            Public Property EDUCATIONALINVOLVEMENTNAMEID() As Nullable(Of System.Guid)
                Get
                    Return Me._EDUCATIONALINVOLVEMENTNAMEID
                End Get
                Set(value As Nullable(Of System.Guid))
                    Me._EDUCATIONALINVOLVEMENTNAMEID = value
                End Set
            End Property
            Public Property DATEFROM() As Eltelix.DorveTec.FuzzyDate
                Get
                    Return Me._DATEFROM
                End Get
                Set(value As Eltelix.DorveTec.FuzzyDate)
                    Me._DATEFROM = value
                End Set
            End Property
            Public Property DATETO() As Eltelix.DorveTec.FuzzyDate
                Get
                    Return Me._DATETO
                End Get
                Set(value As Eltelix.DorveTec.FuzzyDate)
                    Me._DATETO = value
                End Set
            End Property
            Public Property EDUCATIONALINSTITUTIONID() As Nullable(Of System.Guid)
                Get
                    Return Me._EDUCATIONALINSTITUTIONID
                End Get
                Set(value As Nullable(Of System.Guid))
                    Me._EDUCATIONALINSTITUTIONID = value
                End Set
            End Property
            Public Property COMMENT() As String
                Get
                    Return Me._COMMENT
                End Get
                Set(value As String)
                    Me._COMMENT = value
                End Set
            End Property
            Public Property EDUCATIONALINVOLVEMENTAWARDCODEID() As Nullable(Of System.Guid)
                Get
                    Return Me._EDUCATIONALINVOLVEMENTAWARDCODEID
                End Get
                Set(value As Nullable(Of System.Guid))
                    Me._EDUCATIONALINVOLVEMENTAWARDCODEID = value
                End Set
            End Property


            Private _ID As Nullable(Of System.Guid)
            Private _EDUCATIONALINVOLVEMENTTYPECODEID As Nullable(Of System.Guid)
            Private _EDUCATIONALINVOLVEMENTNAMEID As Nullable(Of System.Guid)
            Private _DATEFROM As Eltelix.DorveTec.FuzzyDate
            Private _DATETO As Eltelix.DorveTec.FuzzyDate
            Private _EDUCATIONALINSTITUTIONID As Nullable(Of System.Guid)
            Private _COMMENT As String
            Private _EDUCATIONALINVOLVEMENTAWARDCODEID As Nullable(Of System.Guid)

            ''' <summary>
            ''' Two reads use the string-or-value path because DATEFROM and DATETO are FuzzyDate.
            ''' The rest use TryGetValueForPropertyAssignment.
            ''' </summary>
            Friend Sub SetValues(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                Dim piValue As Object = Nothing
                Dim piField As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
                Dim piStringValue As String = Nothing                
                Dim piGuidValue As System.Guid = Guid.Empty
                Dim piBooleanValue As Boolean = False
                Dim piByteValue As Byte = CType(0,Byte)
                Dim piDateTimeValue As Nullable(Of DateTime) = Nothing
                Dim piFuzzyDateValue As Eltelix.DorveTec.FuzzyDate? = Nothing
                Dim piMonthDayValue As Eltelix.DorveTec.MonthDay? = Nothing
                Dim piTimeValue As Eltelix.DorveTec.HourMinute? = Nothing
                Dim piIntegerValue As Nullable(Of Integer) = Nothing

                piGuidValue = Guid.Empty
                If (dfi.TryGetValueForPropertyAssignment("ID", piGuidValue)) Then
                    Me.ID = piGuidValue
                End If

                piGuidValue = Guid.Empty
                If (dfi.TryGetValueForPropertyAssignment("EDUCATIONALINVOLVEMENTTYPECODEID", piGuidValue)) Then
                    Me.EDUCATIONALINVOLVEMENTTYPECODEID = piGuidValue
                End If

                piGuidValue = Guid.Empty
                If (dfi.TryGetValueForPropertyAssignment("EDUCATIONALINVOLVEMENTNAMEID", piGuidValue)) Then
                    Me.EDUCATIONALINVOLVEMENTNAMEID = piGuidValue
                End If

                piValue = Nothing
                piField = Nothing
                
                If (dfi.TryGetValue("DATEFROM", piField)) Then
                    If (piField IsNot Nothing) Then
                        piValue = piField.Value
                        If (piValue IsNot Nothing AndAlso piValue IsNot DBNull.Value) Then
                            If (TypeOf (piValue) Is String) Then
                                ' The string form is parsed the same way as the top-level
                                ' FuzzyDate fields, matching the ToStorageString output written on
                                ' save.
                                Me.DATEFROM = Eltelix.DorveTec.DataListUtility.DataListStringValueToFuzzyDate(CType(piValue,String))
                            Else
                                Me.DATEFROM = CType(piValue, Eltelix.DorveTec.FuzzyDate)
                            End If
                        End If
                    End If
                End If

                piValue = Nothing
                piField = Nothing
                
                ' DATETO is read the same way. A null or DBNull value leaves the structure's
                ' default in place.
                If (dfi.TryGetValue("DATETO", piField)) Then
                    If (piField IsNot Nothing) Then
                        piValue = piField.Value
                        If (piValue IsNot Nothing AndAlso piValue IsNot DBNull.Value) Then
                            If (TypeOf (piValue) Is String) Then
                                Me.DATETO = Eltelix.DorveTec.DataListUtility.DataListStringValueToFuzzyDate(CType(piValue,String))
                            Else
                                Me.DATETO = CType(piValue, Eltelix.DorveTec.FuzzyDate)
                            End If
                        End If
                    End If
                End If

                piGuidValue = Guid.Empty
                If (dfi.TryGetValueForPropertyAssignment("EDUCATIONALINSTITUTIONID", piGuidValue)) Then
                    Me.EDUCATIONALINSTITUTIONID = piGuidValue
                End If

                piStringValue = Nothing
                If (dfi.TryGetValueForPropertyAssignment("COMMENT", piStringValue)) Then
                    Me.COMMENT = piStringValue
                End If

                piGuidValue = Guid.Empty
                If (dfi.TryGetValueForPropertyAssignment("EDUCATIONALINVOLVEMENTAWARDCODEID", piGuidValue)) Then
                    Me.EDUCATIONALINVOLVEMENTAWARDCODEID = piGuidValue
                End If

            End Sub

            Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim returnItem As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim bValue As Object = Nothing
                bValue = Me.ID
                returnItem.SetValueIfNotNull("ID", bValue)
            
                bValue = Me.EDUCATIONALINVOLVEMENTTYPECODEID
                returnItem.SetValueIfNotNull("EDUCATIONALINVOLVEMENTTYPECODEID", bValue)
            
                bValue = Me.EDUCATIONALINVOLVEMENTNAMEID
                returnItem.SetValueIfNotNull("EDUCATIONALINVOLVEMENTNAMEID", bValue)
            
                ' The value is always converted to its storage string, even when no date was ever
                ' set.
                bValue = Me.DATEFROM.ToStorageString()
                returnItem.SetValueIfNotNull("DATEFROM", bValue)
            
                bValue = Me.DATETO.ToStorageString()
                returnItem.SetValueIfNotNull("DATETO", bValue)
            
                ' After the two dates, the remaining Guid and string properties are passed
                ' unchanged, Nothing included.
                bValue = Me.EDUCATIONALINSTITUTIONID
                returnItem.SetValueIfNotNull("EDUCATIONALINSTITUTIONID", bValue)
            
                bValue = Me.COMMENT
                returnItem.SetValueIfNotNull("COMMENT", bValue)
            
                bValue = Me.EDUCATIONALINVOLVEMENTAWARDCODEID
                returnItem.SetValueIfNotNull("EDUCATIONALINVOLVEMENTAWARDCODEID", bValue)
            
                Return returnItem
            End Function

        End Class

        ''' <summary>
        ''' One alternate lookup ID row, holding its type code and the ID text.
        ''' </summary>
        Public NotInheritable Class ALTERNATELOOKUPIDS_DATAITEM
            Public Sub New()
                MyBase.New()
            End Sub
         
            Public Property ID() As Nullable(Of System.Guid)
                Get
                    Return Me._ID
                End Get
                Set(value As Nullable(Of System.Guid))
                    Me._ID = value
                End Set
            End Property
            Public Property ALTERNATELOOKUPIDTYPECODEID() As Nullable(Of System.Guid)
                Get
                    Return Me._ALTERNATELOOKUPIDTYPECODEID
                End Get
                Set(value As Nullable(Of System.Guid))
                    Me._ALTERNATELOOKUPIDTYPECODEID = value
                End Set
            End Property
            Public Property ALTERNATELOOKUPID() As String
                Get
                    Return Me._ALTERNATELOOKUPID
                End Get
                Set(value As String)
                    Me._ALTERNATELOOKUPID = value
                End Set
            End Property


            Private _ID As Nullable(Of System.Guid)
            Private _ALTERNATELOOKUPIDTYPECODEID As Nullable(Of System.Guid)
            Private _ALTERNATELOOKUPID As String

            ''' <summary>
            ''' The type code and the ID text are read separately, so an item can set one without
            ''' the other.
            ''' </summary>
            Friend Sub SetValues(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                Dim piValue As Object = Nothing
                Dim piField As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
                Dim piStringValue As String = Nothing                
                Dim piGuidValue As System.Guid = Guid.Empty
                Dim piBooleanValue As Boolean = False
                Dim piByteValue As Byte = CType(0,Byte)
                Dim piDateTimeValue As Nullable(Of DateTime) = Nothing
                Dim piFuzzyDateValue As Eltelix.DorveTec.FuzzyDate? = Nothing
                Dim piMonthDayValue As Eltelix.DorveTec.MonthDay? = Nothing
                Dim piTimeValue As Eltelix.DorveTec.HourMinute? = Nothing
                Dim piIntegerValue As Nullable(Of Integer) = Nothing

                piGuidValue = Guid.Empty
                If (dfi.TryGetValueForPropertyAssignment("ID", piGuidValue)) Then
                    Me.ID = piGuidValue
                End If

                piGuidValue = Guid.Empty
                If (dfi.TryGetValueForPropertyAssignment("ALTERNATELOOKUPIDTYPECODEID", piGuidValue)) Then
                    Me.ALTERNATELOOKUPIDTYPECODEID = piGuidValue
                End If

                piStringValue = Nothing
                If (dfi.TryGetValueForPropertyAssignment("ALTERNATELOOKUPID", piStringValue)) Then
                    Me.ALTERNATELOOKUPID = piStringValue
                End If


            End Sub

            Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim returnItem As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim bValue As Object = Nothing
                bValue = Me.ID
                returnItem.SetValueIfNotNull("ID", bValue)
            
                bValue = Me.ALTERNATELOOKUPIDTYPECODEID
                returnItem.SetValueIfNotNull("ALTERNATELOOKUPIDTYPECODEID", bValue)
            
                bValue = Me.ALTERNATELOOKUPID
                ' ALTERNATELOOKUPID is sent as the loaded or assigned string, with no trimming.
                returnItem.SetValueIfNotNull("ALTERNATELOOKUPID", bValue)
            
                Return returnItem
            End Function

        End Class

        ''' <summary>
        ''' One tax declaration row. The indicator and pays-tax codes have explicit defaults, and
        ''' the other fields start as Nothing.
        ''' </summary>
        Public NotInheritable Class TAXDECLARATIONS_DATAITEM
            Public Sub New()
                MyBase.New()
                ' The two code fields get explicit defaults. Written is 0, but PAYSTAXCODE
                ' defaults to Unknown, which is 2.
                _DECLARATIONINDICATORCODE = DECLARATIONINDICATORCODEVALUES.Written
                _PAYSTAXCODE = PAYSTAXCODEVALUES.Unknown
            End Sub

            ''' <summary>
            ''' These numbers are the byte codes read from and written to the item. Renumbering them
            ''' changes the saved declaration type.
            ''' </summary>
            Public Enum DECLARATIONINDICATORCODEVALUES
                ''' <summary>
                ''' A byte of 1 read for DECLARATIONINDICATORCODE becomes Oral, and a byte of 2
                ''' becomes Internet. Any other byte is kept as an undefined member, as with the
                ''' outer codes.
                ''' </summary>
                Written = 0
                Oral = 1
                Internet = 2
            End Enum
            ''' <summary>
            ''' Unlike the other enums in this file, the 0 value here is No, not Unknown.
            ''' </summary>
            Public Enum PAYSTAXCODEVALUES
                ''' <summary>
                ''' A PAYSTAXCODE byte of 1 becomes Yes. Because No is 0, a caller who sets the
                ''' field to its zero value gets No, not the Unknown that the constructor sets.
                ''' </summary>
                No = 0
                Yes = 1
                Unknown = 2
            End Enum
         
            Public Property ID() As Nullable(Of System.Guid)
                Get
                    Return Me._ID
                End Get
                Set(value As Nullable(Of System.Guid))
                    Me._ID = value
                End Set
            End Property
            Public Property CHARITYCLAIMREFERENCENUMBERID() As Nullable(Of System.Guid)
                Get
                    Return Me._CHARITYCLAIMREFERENCENUMBERID
                End Get
                Set(value As Nullable(Of System.Guid))
                    Me._CHARITYCLAIMREFERENCENUMBERID = value
                End Set
            End Property
            ''' <summary>
            ''' The three declaration dates are plain nullable DateTime values with no default.
            ''' </summary>
            Public Property DECLARATIONMADE() As Nullable(Of System.DateTime)
                Get
                    Return Me._DECLARATIONMADE
                End Get
                Set(value As Nullable(Of System.DateTime))
                    Me._DECLARATIONMADE = value
                End Set
            End Property
            Public Property DECLARATIONSTARTS() As Nullable(Of System.DateTime)
                Get
                    Return Me._DECLARATIONSTARTS
                End Get
                Set(value As Nullable(Of System.DateTime))
                    Me._DECLARATIONSTARTS = value
                End Set
            End Property
            Public Property DECLARATIONENDS() As Nullable(Of System.DateTime)
                Get
                    Return Me._DECLARATIONENDS
                End Get
                Set(value As Nullable(Of System.DateTime))
                    Me._DECLARATIONENDS = value
                End Set
            End Property
            Public Property DECLARATIONINDICATORCODE() As DECLARATIONINDICATORCODEVALUES
                Get
                    Return Me._DECLARATIONINDICATORCODE
                End Get
                Set(value As DECLARATIONINDICATORCODEVALUES)
                    Me._DECLARATIONINDICATORCODE = value
                End Set
            End Property
            Public Property DECLARATIONSOURCECODEID() As Nullable(Of System.Guid)
                Get
                    Return Me._DECLARATIONSOURCECODEID
                End Get
                Set(value As Nullable(Of System.Guid))
                    Me._DECLARATIONSOURCECODEID = value
                End Set
            End Property
            Public Property PAYSTAXCODE() As PAYSTAXCODEVALUES
                Get
                    Return Me._PAYSTAXCODE
                End Get
                Set(value As PAYSTAXCODEVALUES)
                    Me._PAYSTAXCODE = value
                End Set
            End Property


            Private _ID As Nullable(Of System.Guid)
            Private _CHARITYCLAIMREFERENCENUMBERID As Nullable(Of System.Guid)
            Private _DECLARATIONMADE As Nullable(Of System.DateTime)
            Private _DECLARATIONSTARTS As Nullable(Of System.DateTime)
            Private _DECLARATIONENDS As Nullable(Of System.DateTime)
            Private _DECLARATIONINDICATORCODE As DECLARATIONINDICATORCODEVALUES
            Private _DECLARATIONSOURCECODEID As Nullable(Of System.Guid)
            Private _PAYSTAXCODE As PAYSTAXCODEVALUES

            ''' <summary>
            ''' There is no null check here either. The outer loop passes each element of the
            ''' TAXDECLARATIONS Items list.
            ''' </summary>
            Friend Sub SetValues(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                Dim piValue As Object = Nothing
                Dim piField As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
                Dim piStringValue As String = Nothing                
                Dim piGuidValue As System.Guid = Guid.Empty
                Dim piBooleanValue As Boolean = False
                Dim piByteValue As Byte = CType(0,Byte)
                Dim piDateTimeValue As Nullable(Of DateTime) = Nothing
                Dim piFuzzyDateValue As Eltelix.DorveTec.FuzzyDate? = Nothing
                Dim piMonthDayValue As Eltelix.DorveTec.MonthDay? = Nothing
                Dim piTimeValue As Eltelix.DorveTec.HourMinute? = Nothing
                Dim piIntegerValue As Nullable(Of Integer) = Nothing

                piGuidValue = Guid.Empty
                If (dfi.TryGetValueForPropertyAssignment("ID", piGuidValue)) Then
                    Me.ID = piGuidValue
                End If

                piGuidValue = Guid.Empty
                If (dfi.TryGetValueForPropertyAssignment("CHARITYCLAIMREFERENCENUMBERID", piGuidValue)) Then
                    Me.CHARITYCLAIMREFERENCENUMBERID = piGuidValue
                End If

                piDateTimeValue = Nothing
                ' DECLARATIONMADE, DECLARATIONSTARTS and DECLARATIONENDS are read independently.
                ' This class does not compare them, so an end before a start is stored as given.
                If (dfi.TryGetValueForPropertyAssignment("DECLARATIONMADE", piDateTimeValue)) Then
                    Me.DECLARATIONMADE = piDateTimeValue
                End If

                piDateTimeValue = Nothing
                If (dfi.TryGetValueForPropertyAssignment("DECLARATIONSTARTS", piDateTimeValue)) Then
                    Me.DECLARATIONSTARTS = piDateTimeValue
                End If

                piDateTimeValue = Nothing
                If (dfi.TryGetValueForPropertyAssignment("DECLARATIONENDS", piDateTimeValue)) Then
                    Me.DECLARATIONENDS = piDateTimeValue
                End If

                ' The byte is reset to 0 before the read, but it is assigned only when the lookup
                ' succeeds. A missing DECLARATIONINDICATORCODE therefore keeps the Written
                ' default.
                piByteValue = CType(0, Byte)
                
                If (dfi.TryGetValueForPropertyAssignment("DECLARATIONINDICATORCODE", piByteValue)) Then
                    Me.DECLARATIONINDICATORCODE = CType(piByteValue,DECLARATIONINDICATORCODEVALUES)
                End If

                piGuidValue = Guid.Empty
                If (dfi.TryGetValueForPropertyAssignment("DECLARATIONSOURCECODEID", piGuidValue)) Then
                    Me.DECLARATIONSOURCECODEID = piGuidValue
                End If

                piByteValue = CType(0, Byte)
                
                ' A missing PAYSTAXCODE keeps the Unknown default set in the constructor, not the
                ' No value that 0 would give.
                If (dfi.TryGetValueForPropertyAssignment("PAYSTAXCODE", piByteValue)) Then
                    Me.PAYSTAXCODE = CType(piByteValue,PAYSTAXCODEVALUES)
                End If


            End Sub

            ''' <summary>
            ''' The two enum codes are boxed as enum members, so they reach SetValueIfNotNull with a
            ''' value even on a row built in code.
            ''' </summary>
            Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim returnItem As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim bValue As Object = Nothing
                bValue = Me.ID
                returnItem.SetValueIfNotNull("ID", bValue)
            
                bValue = Me.CHARITYCLAIMREFERENCENUMBERID
                returnItem.SetValueIfNotNull("CHARITYCLAIMREFERENCENUMBERID", bValue)
            
                bValue = Me.DECLARATIONMADE
                returnItem.SetValueIfNotNull("DECLARATIONMADE", bValue)
            
                bValue = Me.DECLARATIONSTARTS
                returnItem.SetValueIfNotNull("DECLARATIONSTARTS", bValue)
            
                bValue = Me.DECLARATIONENDS
                returnItem.SetValueIfNotNull("DECLARATIONENDS", bValue)
            
                ' A row built with New and never changed sends Written here and Unknown for
                ' PAYSTAXCODE.
                bValue = Me.DECLARATIONINDICATORCODE
                returnItem.SetValueIfNotNull("DECLARATIONINDICATORCODE", bValue)
            
                bValue = Me.DECLARATIONSOURCECODEID
                returnItem.SetValueIfNotNull("DECLARATIONSOURCECODEID", bValue)
            
                bValue = Me.PAYSTAXCODE
                returnItem.SetValueIfNotNull("PAYSTAXCODE", bValue)
            
                Return returnItem
            End Function

        End Class

#End Region
      
        ''' <summary>
        ''' Returns the spec ID held by ConstituentBatchRowAddForm2, so this data class and that
        ''' form share one identifier.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
            Get
                ' SpecId is a member of ConstituentBatchRowAddForm2. This property reads it on
                ' each call and stores nothing.
                Return ConstituentBatchRowAddForm2.SpecId
            End Get
        End Property

        ''' <summary>
        ''' The public conversion delegates to the private builder, so both produce the same item.
        ''' </summary>
        Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            ' Callers outside the class use this Public override, because the builder itself is
            ' Private.
            Return Me.BuildDataFormItemForSave()
        End Function

#Region "DataForm Methods"

        ''' <summary>
        ''' This method is Friend, so callers outside the assembly load through
        ''' SetValuesFromDataFormItem or a constructor.
        ''' </summary>
        Friend Sub SetValues(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            ' A null item leaves every field as it is, including defaults and anything a caller
            ' has already set.
            If (dfi Is Nothing) Then
                Return
            End If

            ' These temporaries are shared by every field below, and each one is reset before its
            ' own read. Several of them are declared but never read in this method.
            Dim piValue As Object = Nothing
            Dim piField As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
            Dim piStringValue As String = Nothing                
            Dim piGuidValue As System.Guid = Guid.Empty
            Dim piBooleanValue As Boolean = False
            Dim piByteValue As Byte = CType(0,Byte)
            Dim piDateTimeValue As Nullable(Of DateTime) = Nothing
            Dim piFuzzyDateValue As Eltelix.DorveTec.FuzzyDate? = Nothing
            Dim piMonthDayValue As Eltelix.DorveTec.MonthDay? = Nothing
            Dim piTimeValue As Eltelix.DorveTec.HourMinute? = Nothing
            Dim piIntegerValue As Nullable(Of Integer) = Nothing

            ' piValue and piField are cleared before each TryGetValue block, so a value left from
            ' the previous field is never mistaken for this one.
            piValue = Nothing
            piField = Nothing
            
                piByteValue = CType(0, Byte)
                
                ' When this read fails, ISORGANIZATION keeps its current value, which on a new
                ' object is Individual.
                If (dfi.TryGetValueForPropertyAssignment("ISORGANIZATION", piByteValue)) Then
                    ' The byte is cast to the enum without a range check. A stored 7, for example,
                    ' is kept as an undefined ISORGANIZATIONVALUES value rather than rejected.
                    Me.ISORGANIZATION = CType(piByteValue,ISORGANIZATIONVALUES)
                End If

            ' Strings start at Nothing before each read, so a name missing from the item leaves
            ' the property as it was rather than empty.
            piStringValue = Nothing
            ' From KEYNAME on, fields are read in the same order BuildDataFormItemForSave writes
            ' them.
            If (dfi.TryGetValueForPropertyAssignment("KEYNAME", piStringValue)) Then
                Me.KEYNAME = piStringValue
            End If

            piStringValue = Nothing
            If (dfi.TryGetValueForPropertyAssignment("FIRSTNAME", piStringValue)) Then
                Me.FIRSTNAME = piStringValue
            End If

            piStringValue = Nothing
            If (dfi.TryGetValueForPropertyAssignment("MIDDLENAME", piStringValue)) Then
                Me.MIDDLENAME = piStringValue
            End If

            piStringValue = Nothing
            If (dfi.TryGetValueForPropertyAssignment("MAIDENNAME", piStringValue)) Then
                Me.MAIDENNAME = piStringValue
            End If

            piStringValue = Nothing
            If (dfi.TryGetValueForPropertyAssignment("NICKNAME", piStringValue)) Then
                Me.NICKNAME = piStringValue
            End If

            ' The value is read into a plain Guid, so a loaded code ID is never Nothing. The
            ' property stays Nothing only when the key is absent.
            piGuidValue = Guid.Empty
            ' TITLECODEID and SUFFIXCODEID are independent reads, so loading one never clears the
            ' other.
            If (dfi.TryGetValueForPropertyAssignment("TITLECODEID", piGuidValue)) Then
                Me.TITLECODEID = piGuidValue
            End If

            piGuidValue = Guid.Empty
            If (dfi.TryGetValueForPropertyAssignment("SUFFIXCODEID", piGuidValue)) Then
                Me.SUFFIXCODEID = piGuidValue
            End If

            piValue = Nothing
            piField = Nothing
            
                ' BIRTHDATE is fetched as a raw field value so the code can branch on its runtime
                ' type.
                If (dfi.TryGetValue("BIRTHDATE", piField)) Then
                    If (piField IsNot Nothing) Then
                        piValue = piField.Value
                        If (piValue IsNot Nothing AndAlso piValue IsNot DBNull.Value) Then
                            If (TypeOf (piValue) Is String) Then
                                ' A string value is parsed with DataListStringValueToFuzzyDate.
                                ' That is the form BuildDataFormItemForSave writes through
                                ' ToStorageString, so a saved date can be read back here.
                                Me.BIRTHDATE = Eltelix.DorveTec.DataListUtility.DataListStringValueToFuzzyDate(CType(piValue, String))
                            Else
                                ' A non-string value must already be a FuzzyDate, or this cast
                                ' throws.
                                Me.BIRTHDATE = CType(piValue, Eltelix.DorveTec.FuzzyDate)
                            End If
                        End If
                    End If
                End If

                piByteValue = CType(0, Byte)
                
                ' A GENDERCODE byte of 2 becomes Female. A failed read leaves the Unknown default,
                ' or whatever was set before.
                If (dfi.TryGetValueForPropertyAssignment("GENDERCODE", piByteValue)) Then
                    Me.GENDERCODE = CType(piByteValue,GENDERCODEVALUES)
                End If

            piStringValue = Nothing
            If (dfi.TryGetValueForPropertyAssignment("WEBADDRESS", piStringValue)) Then
                Me.WEBADDRESS = piStringValue
            End If

            piGuidValue = Guid.Empty
            ' INDUSTRYCODEID and PARENTCORPID follow the Guid pattern. The PRIMARYBUSINESS_ fields
            ' have their own copies further down, under different keys.
            If (dfi.TryGetValueForPropertyAssignment("INDUSTRYCODEID", piGuidValue)) Then
                Me.INDUSTRYCODEID = piGuidValue
            End If

            piGuidValue = Guid.Empty
            If (dfi.TryGetValueForPropertyAssignment("PARENTCORPID", piGuidValue)) Then
                Me.PARENTCORPID = piGuidValue
            End If

            piValue = Nothing
            piField = Nothing
            
            ' Integer fields use TryGetValue rather than TryGetValueForPropertyAssignment because
            ' the value may arrive either as a string or as a number. A string goes through
            ' DataListStringValueToInt. Any other value is converted with CType, which throws if
            ' it cannot become an Integer.
            If (dfi.TryGetValue("NUMEMPLOYEES", piField)) Then
                If (piField IsNot Nothing) Then
                    piValue = piField.Value
                    ' A null or DBNull value leaves the field untouched, so an explicit null in
                    ' the item does not clear the 0 default.
                    If (piValue IsNot Nothing AndAlso piValue IsNot DBNull.Value) Then
                        If (TypeOf (piValue) Is String) Then
                            Me.NUMEMPLOYEES = Eltelix.DorveTec.DataListUtility.DataListStringValueToInt(CType(piValue,String))
                        Else
                            Me.NUMEMPLOYEES = CType(piValue, Nullable(Of Integer))
                        End If
                    End If
                End If
            End If

            piValue = Nothing
            piField = Nothing
            
            ' NUMSUBSIDIARIES uses the same branches as NUMEMPLOYEES: a string goes through
            ' DataListStringValueToInt, and a boxed number is cast.
            If (dfi.TryGetValue("NUMSUBSIDIARIES", piField)) Then
                If (piField IsNot Nothing) Then
                    piValue = piField.Value
                    If (piValue IsNot Nothing AndAlso piValue IsNot DBNull.Value) Then
                        If (TypeOf (piValue) Is String) Then
                            Me.NUMSUBSIDIARIES = Eltelix.DorveTec.DataListUtility.DataListStringValueToInt(CType(piValue,String))
                        Else
                            Me.NUMSUBSIDIARIES = CType(piValue, Nullable(Of Integer))
                        End If
                    End If
                End If
            End If

            piGuidValue = Guid.Empty
            ' The address reads start here and continue through ADDRESS_CERTIFICATIONDATA, before
            ' the PHONES collection.
            If (dfi.TryGetValueForPropertyAssignment("ADDRESS_ADDRESSTYPECODEID", piGuidValue)) Then
                Me.ADDRESS_ADDRESSTYPECODEID = piGuidValue
            End If

            piGuidValue = Guid.Empty
            If (dfi.TryGetValueForPropertyAssignment("ADDRESS_COUNTRYID", piGuidValue)) Then
                Me.ADDRESS_COUNTRYID = piGuidValue
            End If

            piStringValue = Nothing
            If (dfi.TryGetValueForPropertyAssignment("ADDRESS_ADDRESSBLOCK", piStringValue)) Then
                Me.ADDRESS_ADDRESSBLOCK = piStringValue
            End If

            piStringValue = Nothing
            If (dfi.TryGetValueForPropertyAssignment("ADDRESS_CITY", piStringValue)) Then
                Me.ADDRESS_CITY = piStringValue
            End If

            piGuidValue = Guid.Empty
            If (dfi.TryGetValueForPropertyAssignment("ADDRESS_STATEID", piGuidValue)) Then
                Me.ADDRESS_STATEID = piGuidValue
            End If

            piStringValue = Nothing
            If (dfi.TryGetValueForPropertyAssignment("ADDRESS_POSTCODE", piStringValue)) Then
                Me.ADDRESS_POSTCODE = piStringValue
            End If

            ' The value is read into a plain Boolean, so loading can set True or False but never
            ' Nothing. When the key is absent, the False default stays.
            piBooleanValue = False
            If (dfi.TryGetValueForPropertyAssignment("ADDRESS_DONOTMAIL", piBooleanValue)) Then
                Me.ADDRESS_DONOTMAIL = piBooleanValue
            End If

            piGuidValue = Guid.Empty
            If (dfi.TryGetValueForPropertyAssignment("ADDRESS_COUNTYCODEID", piGuidValue)) Then
                Me.ADDRESS_COUNTYCODEID = piGuidValue
            End If

            piBooleanValue = False
            ' ADDRESS_OMITFROMVALIDATION is loaded the same way as ADDRESS_DONOTMAIL, as True or
            ' False only.
            If (dfi.TryGetValueForPropertyAssignment("ADDRESS_OMITFROMVALIDATION", piBooleanValue)) Then
                Me.ADDRESS_OMITFROMVALIDATION = piBooleanValue
            End If

            piGuidValue = Guid.Empty
            ' The four district and precinct code IDs are separate keys. A load that supplies only
            ' some of them leaves the others as they were.
            If (dfi.TryGetValueForPropertyAssignment("ADDRESS_CONGRESSIONALDISTRICTCODEID", piGuidValue)) Then
                Me.ADDRESS_CONGRESSIONALDISTRICTCODEID = piGuidValue
            End If

            piGuidValue = Guid.Empty
            If (dfi.TryGetValueForPropertyAssignment("ADDRESS_STATEHOUSEDISTRICTCODEID", piGuidValue)) Then
                Me.ADDRESS_STATEHOUSEDISTRICTCODEID = piGuidValue
            End If

            piGuidValue = Guid.Empty
            If (dfi.TryGetValueForPropertyAssignment("ADDRESS_STATESENATEDISTRICTCODEID", piGuidValue)) Then
                Me.ADDRESS_STATESENATEDISTRICTCODEID = piGuidValue
            End If

            piGuidValue = Guid.Empty
            If (dfi.TryGetValueForPropertyAssignment("ADDRESS_LOCALPRECINCTCODEID", piGuidValue)) Then
                Me.ADDRESS_LOCALPRECINCTCODEID = piGuidValue
            End If

            piGuidValue = Guid.Empty
            If (dfi.TryGetValueForPropertyAssignment("ADDRESS_INFOSOURCECODEID", piGuidValue)) Then
                Me.ADDRESS_INFOSOURCECODEID = piGuidValue
            End If

            piGuidValue = Guid.Empty
            If (dfi.TryGetValueForPropertyAssignment("ADDRESS_REGIONCODEID", piGuidValue)) Then
                Me.ADDRESS_REGIONCODEID = piGuidValue
            End If

            piStringValue = Nothing
            If (dfi.TryGetValueForPropertyAssignment("ADDRESS_VALIDATIONMESSAGE", piStringValue)) Then
                ' ADDRESS_VALIDATIONMESSAGE is stored as the string read. This class does not
                ' produce or check it.
                Me.ADDRESS_VALIDATIONMESSAGE = piStringValue
            End If

            piDateTimeValue = Nothing
            ' ADDRESS_LASTVALIDATIONATTEMPTDATE is read into a Nullable DateTime local reset to
            ' Nothing, so after a successful read the property holds whatever the call left in
            ' that local.
            If (dfi.TryGetValueForPropertyAssignment("ADDRESS_LASTVALIDATIONATTEMPTDATE", piDateTimeValue)) Then
                Me.ADDRESS_LASTVALIDATIONATTEMPTDATE = piDateTimeValue
            End If

            piValue = Nothing
            piField = Nothing
            
            ' ADDRESS_CERTIFICATIONDATA follows the Integer path. For example, a string "3" goes
            ' through DataListStringValueToInt, while a boxed 3 is cast directly.
            If (dfi.TryGetValue("ADDRESS_CERTIFICATIONDATA", piField)) Then
                If (piField IsNot Nothing) Then
                    piValue = piField.Value
                    If (piValue IsNot Nothing AndAlso piValue IsNot DBNull.Value) Then
                        If (TypeOf (piValue) Is String) Then
                            Me.ADDRESS_CERTIFICATIONDATA = Eltelix.DorveTec.DataListUtility.DataListStringValueToInt(CType(piValue,String))
                        Else
                            Me.ADDRESS_CERTIFICATIONDATA = CType(piValue, Nullable(Of Integer))
                        End If
                    End If
                End If
            End If

            piValue = Nothing
            piField = Nothing
            
            ' For example, a PHONES value whose Items holds three child items gives a PHONES array
            ' of three rows in the same order, each filled by PHONES_DATAITEM.SetValues.
            If (dfi.TryGetValue("PHONES", piField)) Then
                If (piField IsNot Nothing) Then
                    piValue = piField.Value
                    If (piValue IsNot Nothing AndAlso piValue IsNot DBNull.Value) Then
                        ' piValue is typed Object, so reading Items is late-bound. It compiles
                        ' only with Option Strict Off, and it fails at run time if the field value
                        ' has no Items member.
                        piValue = piValue.Items
                        If (piValue IsNot Nothing) Then
                        ' A new list is built on every load, so the resulting array never shares
                        ' entries with an earlier one.
                        Dim piList As List(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentBatchRow.ConstituentBatchRowAddForm2Data.PHONES_DATAITEM) = New List(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentBatchRow.ConstituentBatchRowAddForm2Data.PHONES_DATAITEM)
                        ' Every element of Items must be a DataFormItem, or the loop throws
                        ' InvalidCastException. An empty Items gives an empty PHONES array rather
                        ' than Nothing. A missing field, a null value or a null Items leaves
                        ' PHONES as it was.
                        For Each piDfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In CType(piValue,System.Collections.IEnumerable)
                            ' A new row object is created for each child item, so the rows in the
                            ' resulting array never share state.
                            Dim newItem As New Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentBatchRow.ConstituentBatchRowAddForm2Data.PHONES_DATAITEM
                            ' Each child goes through the row's own SetValues, which has no null
                            ' check. An element that is Nothing after the cast throws there.
                            newItem.SetValues(piDfi)
                            piList.Add(newItem)
                        Next
                        ' ToArray copies the list, so the array keeps the list's order.
                        piValue = piList.ToArray()
                        ' The whole array is replaced, so PHONES entries set before loading are
                        ' dropped, not merged with the loaded ones.
                        Me.PHONES = CType(piValue, Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentBatchRow.ConstituentBatchRowAddForm2Data.PHONES_DATAITEM())
                        End If
                    End If
                End If
            End If

            piGuidValue = Guid.Empty
            If (dfi.TryGetValueForPropertyAssignment("EMAILADDRESS_EMAILADDRESSTYPECODEID", piGuidValue)) Then
                ' The email type code and the email address are separate keys, read independently.
                Me.EMAILADDRESS_EMAILADDRESSTYPECODEID = piGuidValue
            End If

            piStringValue = Nothing
            If (dfi.TryGetValueForPropertyAssignment("EMAILADDRESS_EMAILADDRESS", piStringValue)) Then
                Me.EMAILADDRESS_EMAILADDRESS = piStringValue
            End If

            piStringValue = Nothing
            ' CUSTOMIDENTIFIER is stored as the string read, and this class does not check it for
            ' uniqueness.
            If (dfi.TryGetValueForPropertyAssignment("CUSTOMIDENTIFIER", piStringValue)) Then
                Me.CUSTOMIDENTIFIER = piStringValue
            End If

            piValue = Nothing
            piField = Nothing
            
            ' The top-level SEQUENCE uses the same key name as the SEQUENCE of the phone and
            ' constituency rows, but those are read from the child items, so the values do not
            ' mix.
            If (dfi.TryGetValue("SEQUENCE", piField)) Then
                If (piField IsNot Nothing) Then
                    piValue = piField.Value
                    If (piValue IsNot Nothing AndAlso piValue IsNot DBNull.Value) Then
                        If (TypeOf (piValue) Is String) Then
                            Me.SEQUENCE = Eltelix.DorveTec.DataListUtility.DataListStringValueToInt(CType(piValue,String))
                        Else
                            Me.SEQUENCE = CType(piValue, Nullable(Of Integer))
                        End If
                    End If
                End If
            End If

            piStringValue = Nothing
            ' ADDRESS_CART, ADDRESS_DPC and ADDRESS_LOT are plain strings, read one after another.
            If (dfi.TryGetValueForPropertyAssignment("ADDRESS_CART", piStringValue)) Then
                Me.ADDRESS_CART = piStringValue
            End If

            piStringValue = Nothing
            If (dfi.TryGetValueForPropertyAssignment("ADDRESS_DPC", piStringValue)) Then
                Me.ADDRESS_DPC = piStringValue
            End If

            piStringValue = Nothing
            If (dfi.TryGetValueForPropertyAssignment("ADDRESS_LOT", piStringValue)) Then
                Me.ADDRESS_LOT = piStringValue
            End If

            piValue = Nothing
            piField = Nothing
            
            ' ADDRESS_STARTDATE is fetched raw so it can accept either a string or a MonthDay.
            If (dfi.TryGetValue("ADDRESS_STARTDATE", piField)) Then
                If (piField IsNot Nothing) Then
                    piValue = piField.Value
                    If (piValue IsNot Nothing AndAlso piValue IsNot DBNull.Value) Then
                        If (TypeOf (piValue) Is String) Then
                            ' A string value is parsed with DataListStringValueToMonthDay,
                            ' matching the ToStorageString form written on save.
                            Me.ADDRESS_STARTDATE = Eltelix.DorveTec.DataListUtility.DataListStringValueToMonthDay(CType(piValue, String))
                        Else
                            ' A non-string value must already be a MonthDay, or this cast throws.
                            Me.ADDRESS_STARTDATE = CType(piValue, Eltelix.DorveTec.MonthDay)
                        End If
                    End If
                End If
            End If

            piValue = Nothing
            piField = Nothing
            
            ' ADDRESS_ENDDATE repeats the start-date logic. Neither read checks the two dates
            ' against each other.
            If (dfi.TryGetValue("ADDRESS_ENDDATE", piField)) Then
                If (piField IsNot Nothing) Then
                    piValue = piField.Value
                    If (piValue IsNot Nothing AndAlso piValue IsNot DBNull.Value) Then
                        If (TypeOf (piValue) Is String) Then
                            Me.ADDRESS_ENDDATE = Eltelix.DorveTec.DataListUtility.DataListStringValueToMonthDay(CType(piValue, String))
                        Else
                            Me.ADDRESS_ENDDATE = CType(piValue, Eltelix.DorveTec.MonthDay)
                        End If
                    End If
                End If
            End If

            piGuidValue = Guid.Empty
            ' The addressee and salutation format IDs are four separate Guid keys. This class does
            ' not require them to be set together.
            If (dfi.TryGetValueForPropertyAssignment("PRIMARYADDRESSEE_NAMEFORMATTYPECODEID", piGuidValue)) Then
                Me.PRIMARYADDRESSEE_NAMEFORMATTYPECODEID = piGuidValue
            End If

            piGuidValue = Guid.Empty
            If (dfi.TryGetValueForPropertyAssignment("PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID", piGuidValue)) Then
                Me.PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID = piGuidValue
            End If

            piGuidValue = Guid.Empty
            If (dfi.TryGetValueForPropertyAssignment("PRIMARYSALUTATION_NAMEFORMATTYPECODEID", piGuidValue)) Then
                Me.PRIMARYSALUTATION_NAMEFORMATTYPECODEID = piGuidValue
            End If

            piGuidValue = Guid.Empty
            If (dfi.TryGetValueForPropertyAssignment("PRIMARYSALUTATION_NAMEFORMATFUNCTIONID", piGuidValue)) Then
                Me.PRIMARYSALUTATION_NAMEFORMATFUNCTIONID = piGuidValue
            End If

            piBooleanValue = False
            If (dfi.TryGetValueForPropertyAssignment("ISDECEASED", piBooleanValue)) Then
                ' ISDECEASED is loaded as True or False only. The deceased date is read separately
                ' below.
                Me.ISDECEASED = piBooleanValue
            End If

            piValue = Nothing
            piField = Nothing
            
                If (dfi.TryGetValue("DECEASEDDATE", piField)) Then
                    If (piField IsNot Nothing) Then
                        piValue = piField.Value
                        If (piValue IsNot Nothing AndAlso piValue IsNot DBNull.Value) Then
                            If (TypeOf (piValue) Is String) Then
                                ' A DECEASEDDATE string is parsed with
                                ' DataListStringValueToFuzzyDate, the same parser used for
                                ' BIRTHDATE.
                                Me.DECEASEDDATE = Eltelix.DorveTec.DataListUtility.DataListStringValueToFuzzyDate(CType(piValue, String))
                            Else
                                Me.DECEASEDDATE = CType(piValue, Eltelix.DorveTec.FuzzyDate)
                            End If
                        End If
                    End If
                End If

            piGuidValue = Guid.Empty
            If (dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID", piGuidValue)) Then
                ' The EDUCATIONALHISTORY_ group starts here. More of its fields are read later,
                ' after GROUPMEMBERS.
                Me.EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID = piGuidValue
            End If

            piBooleanValue = False
            If (dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_ISPRIMARYRECORD", piBooleanValue)) Then
                Me.EDUCATIONALHISTORY_ISPRIMARYRECORD = piBooleanValue
            End If

                ' This cast works the same way as for ISORGANIZATION. Out-of-range bytes are kept
                ' as undefined enum values.
                piByteValue = CType(0, Byte)
                
                If (dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE", piByteValue)) Then
                    ' An EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE byte of 1 becomes
                    ' Currently_Attending.
                    Me.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE = CType(piByteValue,EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES)
                End If

            piValue = Nothing
            piField = Nothing
            
            ' A stored value overrides the 0 default. An absent, null or DBNull value leaves the
            ' 0.
            If (dfi.TryGetValue("EDUCATIONALHISTORY_CLASSOF", piField)) Then
                If (piField IsNot Nothing) Then
                    piValue = piField.Value
                    If (piValue IsNot Nothing AndAlso piValue IsNot DBNull.Value) Then
                        If (TypeOf (piValue) Is String) Then
                            ' A string holding a year goes through DataListStringValueToInt, while
                            ' a boxed number is cast directly.
                            Me.EDUCATIONALHISTORY_CLASSOF = Eltelix.DorveTec.DataListUtility.DataListStringValueToInt(CType(piValue,String))
                        Else
                            Me.EDUCATIONALHISTORY_CLASSOF = CType(piValue, Nullable(Of Integer))
                        End If
                    End If
                End If
            End If

            piGuidValue = Guid.Empty
            If (dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID", piGuidValue)) Then
                Me.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID = piGuidValue
            End If

            piValue = Nothing
            piField = Nothing
            
                ' EDUCATIONALHISTORY_STARTDATE uses the same FuzzyDate branches as BIRTHDATE.
                If (dfi.TryGetValue("EDUCATIONALHISTORY_STARTDATE", piField)) Then
                    If (piField IsNot Nothing) Then
                        piValue = piField.Value
                        If (piValue IsNot Nothing AndAlso piValue IsNot DBNull.Value) Then
                            If (TypeOf (piValue) Is String) Then
                                Me.EDUCATIONALHISTORY_STARTDATE = Eltelix.DorveTec.DataListUtility.DataListStringValueToFuzzyDate(CType(piValue, String))
                            Else
                                Me.EDUCATIONALHISTORY_STARTDATE = CType(piValue, Eltelix.DorveTec.FuzzyDate)
                            End If
                        End If
                    End If
                End If

            piGuidValue = Guid.Empty
            ' SPOUSEID and the spouse relationship and reciprocal codes are read before the spouse
            ' names.
            If (dfi.TryGetValueForPropertyAssignment("SPOUSEID", piGuidValue)) Then
                Me.SPOUSEID = piGuidValue
            End If

            piGuidValue = Guid.Empty
            If (dfi.TryGetValueForPropertyAssignment("SPOUSE_RELATIONSHIPTYPECODEID", piGuidValue)) Then
                Me.SPOUSE_RELATIONSHIPTYPECODEID = piGuidValue
            End If

            piGuidValue = Guid.Empty
            If (dfi.TryGetValueForPropertyAssignment("SPOUSE_RECIPROCALTYPECODEID", piGuidValue)) Then
                Me.SPOUSE_RECIPROCALTYPECODEID = piGuidValue
            End If

            piStringValue = Nothing
            ' The five spouse name strings follow the same reset-then-read pattern as the person's
            ' own names.
            If (dfi.TryGetValueForPropertyAssignment("SPOUSE_KEYNAME", piStringValue)) Then
                Me.SPOUSE_KEYNAME = piStringValue
            End If

            piStringValue = Nothing
            If (dfi.TryGetValueForPropertyAssignment("SPOUSE_FIRSTNAME", piStringValue)) Then
                Me.SPOUSE_FIRSTNAME = piStringValue
            End If

            piStringValue = Nothing
            If (dfi.TryGetValueForPropertyAssignment("SPOUSE_MIDDLENAME", piStringValue)) Then
                Me.SPOUSE_MIDDLENAME = piStringValue
            End If

            piStringValue = Nothing
            If (dfi.TryGetValueForPropertyAssignment("SPOUSE_MAIDENNAME", piStringValue)) Then
                Me.SPOUSE_MAIDENNAME = piStringValue
            End If

            piStringValue = Nothing
            If (dfi.TryGetValueForPropertyAssignment("SPOUSE_NICKNAME", piStringValue)) Then
                Me.SPOUSE_NICKNAME = piStringValue
            End If

            piGuidValue = Guid.Empty
            If (dfi.TryGetValueForPropertyAssignment("SPOUSE_TITLECODEID", piGuidValue)) Then
                Me.SPOUSE_TITLECODEID = piGuidValue
            End If

            piGuidValue = Guid.Empty
            If (dfi.TryGetValueForPropertyAssignment("SPOUSE_SUFFIXCODEID", piGuidValue)) Then
                Me.SPOUSE_SUFFIXCODEID = piGuidValue
            End If

                piByteValue = CType(0, Byte)
                
                ' As with the other code casts, an undefined byte is kept rather than rejected.
                If (dfi.TryGetValueForPropertyAssignment("SPOUSE_GENDERCODE", piByteValue)) Then
                    ' A SPOUSE_GENDERCODE byte of 1 becomes Male in the spouse enum.
                    Me.SPOUSE_GENDERCODE = CType(piByteValue,SPOUSE_GENDERCODEVALUES)
                End If

            piValue = Nothing
            piField = Nothing
            
                If (dfi.TryGetValue("SPOUSE_BIRTHDATE", piField)) Then
                    If (piField IsNot Nothing) Then
                        piValue = piField.Value
                        If (piValue IsNot Nothing AndAlso piValue IsNot DBNull.Value) Then
                            If (TypeOf (piValue) Is String) Then
                                ' SPOUSE_BIRTHDATE uses the same FuzzyDate string parser as the
                                ' person's birth date.
                                Me.SPOUSE_BIRTHDATE = Eltelix.DorveTec.DataListUtility.DataListStringValueToFuzzyDate(CType(piValue, String))
                            Else
                                Me.SPOUSE_BIRTHDATE = CType(piValue, Eltelix.DorveTec.FuzzyDate)
                            End If
                        End If
                    End If
                End If

            piGuidValue = Guid.Empty
            If (dfi.TryGetValueForPropertyAssignment("SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID", piGuidValue)) Then
                Me.SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID = piGuidValue
            End If

            piStringValue = Nothing
            If (dfi.TryGetValueForPropertyAssignment("SPOUSE_EMAILADDRESS_EMAILADDRESS", piStringValue)) Then
                Me.SPOUSE_EMAILADDRESS_EMAILADDRESS = piStringValue
            End If

            piBooleanValue = False
            ' When this key is absent, the True default from the constructor stays in place.
            If (dfi.TryGetValueForPropertyAssignment("SPOUSE_COPY_ADDRESS", piBooleanValue)) Then
                Me.SPOUSE_COPY_ADDRESS = piBooleanValue
            End If

            piBooleanValue = False
            If (dfi.TryGetValueForPropertyAssignment("SPOUSE_COPY_PHONENUMBER", piBooleanValue)) Then
                ' Each copy flag is read on its own, so an item can turn off one copy while the
                ' others keep True.
                Me.SPOUSE_COPY_PHONENUMBER = piBooleanValue
            End If

            piBooleanValue = False
            If (dfi.TryGetValueForPropertyAssignment("SPOUSE_COPY_EMAILADDRESS", piBooleanValue)) Then
                Me.SPOUSE_COPY_EMAILADDRESS = piBooleanValue
            End If

            piGuidValue = Guid.Empty
            ' The PRIMARYBUSINESS_ block mirrors the top-level organization and address reads
            ' under prefixed keys.
            If (dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESSID", piGuidValue)) Then
                Me.PRIMARYBUSINESSID = piGuidValue
            End If

            piGuidValue = Guid.Empty
            If (dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_RELATIONSHIPTYPECODEID", piGuidValue)) Then
                Me.PRIMARYBUSINESS_RELATIONSHIPTYPECODEID = piGuidValue
            End If

            piGuidValue = Guid.Empty
            If (dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_RECIPROCALTYPECODEID", piGuidValue)) Then
                Me.PRIMARYBUSINESS_RECIPROCALTYPECODEID = piGuidValue
            End If

            piStringValue = Nothing
            If (dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_KEYNAME", piStringValue)) Then
                Me.PRIMARYBUSINESS_KEYNAME = piStringValue
            End If

            piGuidValue = Guid.Empty
            If (dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_PHONE_PHONETYPECODEID", piGuidValue)) Then
                Me.PRIMARYBUSINESS_PHONE_PHONETYPECODEID = piGuidValue
            End If

            piStringValue = Nothing
            If (dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_PHONE_NUMBER", piStringValue)) Then
                ' The business phone is a single number and type held in scalar fields, separate
                ' from the PHONES collection.
                Me.PRIMARYBUSINESS_PHONE_NUMBER = piStringValue
            End If

            piGuidValue = Guid.Empty
            If (dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID", piGuidValue)) Then
                Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID = piGuidValue
            End If

            piStringValue = Nothing
            If (dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS", piStringValue)) Then
                Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS = piStringValue
            End If

            piGuidValue = Guid.Empty
            If (dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID", piGuidValue)) Then
                Me.PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID = piGuidValue
            End If

            piGuidValue = Guid.Empty
            If (dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_COUNTRYID", piGuidValue)) Then
                Me.PRIMARYBUSINESS_ADDRESS_COUNTRYID = piGuidValue
            End If

            piStringValue = Nothing
            If (dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK", piStringValue)) Then
                Me.PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK = piStringValue
            End If

            piStringValue = Nothing
            If (dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_CITY", piStringValue)) Then
                Me.PRIMARYBUSINESS_ADDRESS_CITY = piStringValue
            End If

            piGuidValue = Guid.Empty
            If (dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_STATEID", piGuidValue)) Then
                Me.PRIMARYBUSINESS_ADDRESS_STATEID = piGuidValue
            End If

            piStringValue = Nothing
            If (dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_POSTCODE", piStringValue)) Then
                Me.PRIMARYBUSINESS_ADDRESS_POSTCODE = piStringValue
            End If

            piStringValue = Nothing
            If (dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_CART", piStringValue)) Then
                Me.PRIMARYBUSINESS_ADDRESS_CART = piStringValue
            End If

            piStringValue = Nothing
            If (dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_DPC", piStringValue)) Then
                Me.PRIMARYBUSINESS_ADDRESS_DPC = piStringValue
            End If

            piStringValue = Nothing
            If (dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_LOT", piStringValue)) Then
                Me.PRIMARYBUSINESS_ADDRESS_LOT = piStringValue
            End If

            piBooleanValue = False
            If (dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_DONOTMAIL", piBooleanValue)) Then
                ' PRIMARYBUSINESS_ADDRESS_DONOTMAIL can be loaded as True or False only. When the
                ' read fails, the False default stays.
                Me.PRIMARYBUSINESS_ADDRESS_DONOTMAIL = piBooleanValue
            End If

            piGuidValue = Guid.Empty
            If (dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_INDUSTRYCODEID", piGuidValue)) Then
                Me.PRIMARYBUSINESS_INDUSTRYCODEID = piGuidValue
            End If

            piValue = Nothing
            piField = Nothing
            
                If (dfi.TryGetValue("PRIMARYBUSINESS_NUMEMPLOYEES", piField)) Then
                    If (piField IsNot Nothing) Then
                        piValue = piField.Value
                        If (piValue IsNot Nothing AndAlso piValue IsNot DBNull.Value) Then
                            If (TypeOf (piValue) Is String) Then
                                ' A string employee count goes through DataListStringValueToInt,
                                ' and a boxed number is cast, as for the top-level count.
                                Me.PRIMARYBUSINESS_NUMEMPLOYEES = Eltelix.DorveTec.DataListUtility.DataListStringValueToInt(CType(piValue,String))
                            Else
                                Me.PRIMARYBUSINESS_NUMEMPLOYEES = CType(piValue, Nullable(Of Integer))
                            End If
                        End If
                    End If
                End If

            piValue = Nothing
            piField = Nothing
            
                If (dfi.TryGetValue("PRIMARYBUSINESS_NUMSUBSIDIARIES", piField)) Then
                    If (piField IsNot Nothing) Then
                        piValue = piField.Value
                        If (piValue IsNot Nothing AndAlso piValue IsNot DBNull.Value) Then
                            If (TypeOf (piValue) Is String) Then
                                Me.PRIMARYBUSINESS_NUMSUBSIDIARIES = Eltelix.DorveTec.DataListUtility.DataListStringValueToInt(CType(piValue,String))
                            Else
                                Me.PRIMARYBUSINESS_NUMSUBSIDIARIES = CType(piValue, Nullable(Of Integer))
                            End If
                        End If
                    End If
                End If

            piStringValue = Nothing
            If (dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_WEBADDRESS", piStringValue)) Then
                Me.PRIMARYBUSINESS_WEBADDRESS = piStringValue
            End If

            piGuidValue = Guid.Empty
            If (dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_PARENTCORPID", piGuidValue)) Then
                Me.PRIMARYBUSINESS_PARENTCORPID = piGuidValue
            End If

            piValue = Nothing
            piField = Nothing
            
            ' CONSTITUENCY is read after the business block, and its rows are built with
            ' CONSTITUENCY_DATAITEM.SetValues.
            If (dfi.TryGetValue("CONSTITUENCY", piField)) Then
                If (piField IsNot Nothing) Then
                    piValue = piField.Value
                    If (piValue IsNot Nothing AndAlso piValue IsNot DBNull.Value) Then
                        ' This collection is read the same late-bound way as PHONES, and every
                        ' element must be a DataFormItem.
                        piValue = piValue.Items
                        If (piValue IsNot Nothing) Then
                        Dim piList As List(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentBatchRow.ConstituentBatchRowAddForm2Data.CONSTITUENCY_DATAITEM) = New List(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentBatchRow.ConstituentBatchRowAddForm2Data.CONSTITUENCY_DATAITEM)
                        For Each piDfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In CType(piValue,System.Collections.IEnumerable)
                            Dim newItem As New Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentBatchRow.ConstituentBatchRowAddForm2Data.CONSTITUENCY_DATAITEM
                            ' Each constituency row reads its own DATEFROM and DATETO through
                            ' TryGetValueForPropertyAssignment.
                            newItem.SetValues(piDfi)
                            piList.Add(newItem)
                        Next
                        piValue = piList.ToArray()
                        Me.CONSTITUENCY = CType(piValue, Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentBatchRow.ConstituentBatchRowAddForm2Data.CONSTITUENCY_DATAITEM())
                        End If
                    End If
                End If
            End If

            piValue = Nothing
            piField = Nothing
            
            ' INTEREST follows the same collection steps. An empty Items gives an empty INTEREST
            ' array.
            If (dfi.TryGetValue("INTEREST", piField)) Then
                If (piField IsNot Nothing) Then
                    piValue = piField.Value
                    If (piValue IsNot Nothing AndAlso piValue IsNot DBNull.Value) Then
                        piValue = piValue.Items
                        If (piValue IsNot Nothing) Then
                        Dim piList As List(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentBatchRow.ConstituentBatchRowAddForm2Data.INTEREST_DATAITEM) = New List(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentBatchRow.ConstituentBatchRowAddForm2Data.INTEREST_DATAITEM)
                        For Each piDfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In CType(piValue,System.Collections.IEnumerable)
                            Dim newItem As New Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentBatchRow.ConstituentBatchRowAddForm2Data.INTEREST_DATAITEM
                            newItem.SetValues(piDfi)
                            piList.Add(newItem)
                        Next
                        piValue = piList.ToArray()
                        Me.INTEREST = CType(piValue, Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentBatchRow.ConstituentBatchRowAddForm2Data.INTEREST_DATAITEM())
                        End If
                    End If
                End If
            End If

            piGuidValue = Guid.Empty
            ' CONSTIT_SECURITY_ATTRIBUTEID is a single Guid read, placed between the INTEREST
            ' collection and the group fields.
            If (dfi.TryGetValueForPropertyAssignment("CONSTIT_SECURITY_ATTRIBUTEID", piGuidValue)) Then
                Me.CONSTIT_SECURITY_ATTRIBUTEID = piGuidValue
            End If

            piGuidValue = Guid.Empty
            ' The group fields are read together with their member rows, and GROUPMEMBERS comes
            ' after GROUPDESCRIPTION.
            If (dfi.TryGetValueForPropertyAssignment("GROUPTYPEID", piGuidValue)) Then
                Me.GROUPTYPEID = piGuidValue
            End If

            ' GROUPSTARTDATE is read into a Nullable DateTime, so what it becomes when the item
            ' holds no date depends on TryGetValueForPropertyAssignment.
            piDateTimeValue = Nothing
            If (dfi.TryGetValueForPropertyAssignment("GROUPSTARTDATE", piDateTimeValue)) Then
                Me.GROUPSTARTDATE = piDateTimeValue
            End If

            piStringValue = Nothing
            If (dfi.TryGetValueForPropertyAssignment("GROUPDESCRIPTION", piStringValue)) Then
                Me.GROUPDESCRIPTION = piStringValue
            End If

            piValue = Nothing
            piField = Nothing
            
            ' Group member rows carry no ID key, so GROUPMEMBERS_DATAITEM.SetValues reads only the
            ' constituent ID and the primary flag.
            If (dfi.TryGetValue("GROUPMEMBERS", piField)) Then
                If (piField IsNot Nothing) Then
                    piValue = piField.Value
                    If (piValue IsNot Nothing AndAlso piValue IsNot DBNull.Value) Then
                        piValue = piValue.Items
                        If (piValue IsNot Nothing) Then
                        Dim piList As List(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentBatchRow.ConstituentBatchRowAddForm2Data.GROUPMEMBERS_DATAITEM) = New List(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentBatchRow.ConstituentBatchRowAddForm2Data.GROUPMEMBERS_DATAITEM)
                        For Each piDfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In CType(piValue,System.Collections.IEnumerable)
                            Dim newItem As New Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentBatchRow.ConstituentBatchRowAddForm2Data.GROUPMEMBERS_DATAITEM
                            newItem.SetValues(piDfi)
                            piList.Add(newItem)
                        Next
                        piValue = piList.ToArray()
                        Me.GROUPMEMBERS = CType(piValue, Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentBatchRow.ConstituentBatchRowAddForm2Data.GROUPMEMBERS_DATAITEM())
                        End If
                    End If
                End If
            End If

            piGuidValue = Guid.Empty
            ' The second part of the EDUCATIONALHISTORY_ group resumes here with four Guid reads.
            If (dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID", piGuidValue)) Then
                Me.EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID = piGuidValue
            End If

            piGuidValue = Guid.Empty
            If (dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID", piGuidValue)) Then
                Me.EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID = piGuidValue
            End If

            piGuidValue = Guid.Empty
            If (dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID", piGuidValue)) Then
                Me.EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID = piGuidValue
            End If

            piGuidValue = Guid.Empty
            If (dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID", piGuidValue)) Then
                Me.EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID = piGuidValue
            End If

            piValue = Nothing
            piField = Nothing
            
            ' EDUCATIONALHISTORY_PREFERREDCLASSYEAR uses the Integer path. An absent, null or
            ' DBNull value leaves its 0 default.
            If (dfi.TryGetValue("EDUCATIONALHISTORY_PREFERREDCLASSYEAR", piField)) Then
                If (piField IsNot Nothing) Then
                    piValue = piField.Value
                    If (piValue IsNot Nothing AndAlso piValue IsNot DBNull.Value) Then
                        If (TypeOf (piValue) Is String) Then
                            Me.EDUCATIONALHISTORY_PREFERREDCLASSYEAR = Eltelix.DorveTec.DataListUtility.DataListStringValueToInt(CType(piValue,String))
                        Else
                            Me.EDUCATIONALHISTORY_PREFERREDCLASSYEAR = CType(piValue, Nullable(Of Integer))
                        End If
                    End If
                End If
            End If

            piGuidValue = Guid.Empty
            If (dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID", piGuidValue)) Then
                Me.EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID = piGuidValue
            End If

            piValue = Nothing
            piField = Nothing
            
                If (dfi.TryGetValue("EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE", piField)) Then
                    If (piField IsNot Nothing) Then
                        piValue = piField.Value
                        If (piValue IsNot Nothing AndAlso piValue IsNot DBNull.Value) Then
                            If (TypeOf (piValue) Is String) Then
                                ' EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE is parsed like the
                                ' other FuzzyDate fields.
                                Me.EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE = Eltelix.DorveTec.DataListUtility.DataListStringValueToFuzzyDate(CType(piValue, String))
                            Else
                                Me.EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE = CType(piValue, Eltelix.DorveTec.FuzzyDate)
                            End If
                        End If
                    End If
                End If

            piStringValue = Nothing
            ' EDUCATIONALHISTORY_COMMENT is stored as the string read.
            If (dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_COMMENT", piStringValue)) Then
                Me.EDUCATIONALHISTORY_COMMENT = piStringValue
            End If

            piValue = Nothing
            piField = Nothing
            
            ' AFFILIATEDADDITIONALINFORMATION rows are built from the child items, each filled by
            ' four Guid reads.
            If (dfi.TryGetValue("AFFILIATEDADDITIONALINFORMATION", piField)) Then
                If (piField IsNot Nothing) Then
                    piValue = piField.Value
                    If (piValue IsNot Nothing AndAlso piValue IsNot DBNull.Value) Then
                        piValue = piValue.Items
                        If (piValue IsNot Nothing) Then
                        Dim piList As List(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentBatchRow.ConstituentBatchRowAddForm2Data.AFFILIATEDADDITIONALINFORMATION_DATAITEM) = New List(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentBatchRow.ConstituentBatchRowAddForm2Data.AFFILIATEDADDITIONALINFORMATION_DATAITEM)
                        For Each piDfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In CType(piValue,System.Collections.IEnumerable)
                            Dim newItem As New Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentBatchRow.ConstituentBatchRowAddForm2Data.AFFILIATEDADDITIONALINFORMATION_DATAITEM
                            newItem.SetValues(piDfi)
                            piList.Add(newItem)
                        Next
                        piValue = piList.ToArray()
                        Me.AFFILIATEDADDITIONALINFORMATION = CType(piValue, Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentBatchRow.ConstituentBatchRowAddForm2Data.AFFILIATEDADDITIONALINFORMATION_DATAITEM())
                        End If
                    End If
                End If
            End If

            piValue = Nothing
            piField = Nothing
            
            ' The unaffiliated rows use different keys, so affiliated child items read here would
            ' fill only their ID.
            If (dfi.TryGetValue("UNAFFILIATEDADDITIONALINFORMATION", piField)) Then
                If (piField IsNot Nothing) Then
                    piValue = piField.Value
                    If (piValue IsNot Nothing AndAlso piValue IsNot DBNull.Value) Then
                        piValue = piValue.Items
                        If (piValue IsNot Nothing) Then
                        Dim piList As List(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentBatchRow.ConstituentBatchRowAddForm2Data.UNAFFILIATEDADDITIONALINFORMATION_DATAITEM) = New List(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentBatchRow.ConstituentBatchRowAddForm2Data.UNAFFILIATEDADDITIONALINFORMATION_DATAITEM)
                        For Each piDfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In CType(piValue,System.Collections.IEnumerable)
                            Dim newItem As New Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentBatchRow.ConstituentBatchRowAddForm2Data.UNAFFILIATEDADDITIONALINFORMATION_DATAITEM
                            newItem.SetValues(piDfi)
                            piList.Add(newItem)
                        Next
                        piValue = piList.ToArray()
                        Me.UNAFFILIATEDADDITIONALINFORMATION = CType(piValue, Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentBatchRow.ConstituentBatchRowAddForm2Data.UNAFFILIATEDADDITIONALINFORMATION_DATAITEM())
                        End If
                    End If
                End If
            End If

            piValue = Nothing
            piField = Nothing
            
            ' EDUCATIONALINVOLVEMENT rows do their own FuzzyDate parsing for DATEFROM and DATETO.
            If (dfi.TryGetValue("EDUCATIONALINVOLVEMENT", piField)) Then
                If (piField IsNot Nothing) Then
                    piValue = piField.Value
                    If (piValue IsNot Nothing AndAlso piValue IsNot DBNull.Value) Then
                        piValue = piValue.Items
                        If (piValue IsNot Nothing) Then
                        Dim piList As List(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentBatchRow.ConstituentBatchRowAddForm2Data.EDUCATIONALINVOLVEMENT_DATAITEM) = New List(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentBatchRow.ConstituentBatchRowAddForm2Data.EDUCATIONALINVOLVEMENT_DATAITEM)
                        For Each piDfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In CType(piValue,System.Collections.IEnumerable)
                            Dim newItem As New Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentBatchRow.ConstituentBatchRowAddForm2Data.EDUCATIONALINVOLVEMENT_DATAITEM
                            newItem.SetValues(piDfi)
                            piList.Add(newItem)
                        Next
                        piValue = piList.ToArray()
                        Me.EDUCATIONALINVOLVEMENT = CType(piValue, Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentBatchRow.ConstituentBatchRowAddForm2Data.EDUCATIONALINVOLVEMENT_DATAITEM())
                        End If
                    End If
                End If
            End If

            piValue = Nothing
            piField = Nothing
            
                If (dfi.TryGetValue("EDUCATIONALHISTORY_DATEGRADUATED", piField)) Then
                    If (piField IsNot Nothing) Then
                        piValue = piField.Value
                        If (piValue IsNot Nothing AndAlso piValue IsNot DBNull.Value) Then
                            If (TypeOf (piValue) Is String) Then
                                ' EDUCATIONALHISTORY_DATEGRADUATED and EDUCATIONALHISTORY_DATELEFT
                                ' are read after the involvement rows, not with the other
                                ' educational dates.
                                Me.EDUCATIONALHISTORY_DATEGRADUATED = Eltelix.DorveTec.DataListUtility.DataListStringValueToFuzzyDate(CType(piValue, String))
                            Else
                                Me.EDUCATIONALHISTORY_DATEGRADUATED = CType(piValue, Eltelix.DorveTec.FuzzyDate)
                            End If
                        End If
                    End If
                End If

            piValue = Nothing
            piField = Nothing
            
                If (dfi.TryGetValue("EDUCATIONALHISTORY_DATELEFT", piField)) Then
                    If (piField IsNot Nothing) Then
                        piValue = piField.Value
                        If (piValue IsNot Nothing AndAlso piValue IsNot DBNull.Value) Then
                            If (TypeOf (piValue) Is String) Then
                                Me.EDUCATIONALHISTORY_DATELEFT = Eltelix.DorveTec.DataListUtility.DataListStringValueToFuzzyDate(CType(piValue, String))
                            Else
                                Me.EDUCATIONALHISTORY_DATELEFT = CType(piValue, Eltelix.DorveTec.FuzzyDate)
                            End If
                        End If
                    End If
                End If

            piGuidValue = Guid.Empty
            ' These four Guid reads cover the remaining educational codes and the two do-not-mail
            ' reason codes.
            If (dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_LEVELCODEID", piGuidValue)) Then
                Me.EDUCATIONALHISTORY_LEVELCODEID = piGuidValue
            End If

            piGuidValue = Guid.Empty
            If (dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_REASONCODEID", piGuidValue)) Then
                Me.EDUCATIONALHISTORY_REASONCODEID = piGuidValue
            End If

            piGuidValue = Guid.Empty
            If (dfi.TryGetValueForPropertyAssignment("ADDRESS_DONOTMAILREASONCODEID", piGuidValue)) Then
                Me.ADDRESS_DONOTMAILREASONCODEID = piGuidValue
            End If

            piGuidValue = Guid.Empty
            If (dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID", piGuidValue)) Then
                Me.PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID = piGuidValue
            End If

            piValue = Nothing
            piField = Nothing
            
            ' ALTERNATELOOKUPIDS rows are built like the other collections. Two rows with the same
            ' text are both kept.
            If (dfi.TryGetValue("ALTERNATELOOKUPIDS", piField)) Then
                If (piField IsNot Nothing) Then
                    piValue = piField.Value
                    If (piValue IsNot Nothing AndAlso piValue IsNot DBNull.Value) Then
                        piValue = piValue.Items
                        If (piValue IsNot Nothing) Then
                        Dim piList As List(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentBatchRow.ConstituentBatchRowAddForm2Data.ALTERNATELOOKUPIDS_DATAITEM) = New List(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentBatchRow.ConstituentBatchRowAddForm2Data.ALTERNATELOOKUPIDS_DATAITEM)
                        For Each piDfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In CType(piValue,System.Collections.IEnumerable)
                            Dim newItem As New Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentBatchRow.ConstituentBatchRowAddForm2Data.ALTERNATELOOKUPIDS_DATAITEM
                            newItem.SetValues(piDfi)
                            piList.Add(newItem)
                        Next
                        piValue = piList.ToArray()
                        Me.ALTERNATELOOKUPIDS = CType(piValue, Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentBatchRow.ConstituentBatchRowAddForm2Data.ALTERNATELOOKUPIDS_DATAITEM())
                        End If
                    End If
                End If
            End If

            piBooleanValue = False
            ' Both primary organization flags are loaded as True or False only, but they start as
            ' Nothing, so a failed read leaves Nothing.
            If (dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ISPRIMARYORGANIZATION", piBooleanValue)) Then
                Me.PRIMARYBUSINESS_ISPRIMARYORGANIZATION = piBooleanValue
            End If

            piBooleanValue = False
            If (dfi.TryGetValueForPropertyAssignment("ISPRIMARYORGANIZATION", piBooleanValue)) Then
                Me.ISPRIMARYORGANIZATION = piBooleanValue
            End If

            piGuidValue = Guid.Empty
            If (dfi.TryGetValueForPropertyAssignment("CONSTITUENT_SITEID", piGuidValue)) Then
                ' CONSTITUENT_SITEID is the last scalar Guid read.
                Me.CONSTITUENT_SITEID = piGuidValue
            End If

            piValue = Nothing
            piField = Nothing
            
            ' TAXDECLARATIONS rows keep their Written and Unknown defaults for any code their
            ' child item does not supply.
            If (dfi.TryGetValue("TAXDECLARATIONS", piField)) Then
                If (piField IsNot Nothing) Then
                    piValue = piField.Value
                    If (piValue IsNot Nothing AndAlso piValue IsNot DBNull.Value) Then
                        piValue = piValue.Items
                        If (piValue IsNot Nothing) Then
                        Dim piList As List(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentBatchRow.ConstituentBatchRowAddForm2Data.TAXDECLARATIONS_DATAITEM) = New List(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentBatchRow.ConstituentBatchRowAddForm2Data.TAXDECLARATIONS_DATAITEM)
                        For Each piDfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In CType(piValue,System.Collections.IEnumerable)
                            Dim newItem As New Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentBatchRow.ConstituentBatchRowAddForm2Data.TAXDECLARATIONS_DATAITEM
                            newItem.SetValues(piDfi)
                            piList.Add(newItem)
                        Next
                        piValue = piList.ToArray()
                        Me.TAXDECLARATIONS = CType(piValue, Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentBatchRow.ConstituentBatchRowAddForm2Data.TAXDECLARATIONS_DATAITEM())
                        End If
                    End If
                End If
            End If

            piDateTimeValue = Nothing
            ' ADDRESS_HISTORICALSTARTDATE is the last read. It is a plain DateTime and sits apart
            ' from the other address fields.
            If (dfi.TryGetValueForPropertyAssignment("ADDRESS_HISTORICALSTARTDATE", piDateTimeValue)) Then
                Me.ADDRESS_HISTORICALSTARTDATE = piDateTimeValue
            End If


        End Sub

        ''' <summary>
        ''' Every field is written under the same key that SetValues reads. A key renamed on one
        ''' side must be renamed on the other, or the value stops round-tripping.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            ' A new item is created on every call, so repeated saves never share an item.
            Dim returnItem As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim bValue As Object = Nothing
            ' Enum values box to non-null objects, so ISORGANIZATION, both gender codes and the
            ' educational status code are always handed to SetValueIfNotNull with a value.
            bValue = Me.ISORGANIZATION
            ' For example, a row whose ISORGANIZATION is Household hands the boxed member,
            ' numerically 2, to SetValueIfNotNull.
            returnItem.SetValueIfNotNull("ISORGANIZATION", bValue)
            bValue = Me.KEYNAME
            returnItem.SetValueIfNotNull("KEYNAME", bValue)
            bValue = Me.FIRSTNAME
            returnItem.SetValueIfNotNull("FIRSTNAME", bValue)
            bValue = Me.MIDDLENAME
            returnItem.SetValueIfNotNull("MIDDLENAME", bValue)
            bValue = Me.MAIDENNAME
            returnItem.SetValueIfNotNull("MAIDENNAME", bValue)
            bValue = Me.NICKNAME
            returnItem.SetValueIfNotNull("NICKNAME", bValue)
            bValue = Me.TITLECODEID
            ' Code IDs are boxed Nullable Guids, so an unset ID is handed over as Nothing and a
            ' set one as a Guid.
            returnItem.SetValueIfNotNull("TITLECODEID", bValue)
            bValue = Me.SUFFIXCODEID
            returnItem.SetValueIfNotNull("SUFFIXCODEID", bValue)
            ' The FuzzyDate is sent as its storage string, which is the form SetValues parses with
            ' DataListStringValueToFuzzyDate.
            bValue = Me.BIRTHDATE.ToStorageString
            returnItem.SetValueIfNotNull("BIRTHDATE", bValue)
            bValue = Me.GENDERCODE
            ' GENDERCODE is passed as the boxed enum. It is not converted to a byte here.
            returnItem.SetValueIfNotNull("GENDERCODE", bValue)
            bValue = Me.WEBADDRESS
            returnItem.SetValueIfNotNull("WEBADDRESS", bValue)
            bValue = Me.INDUSTRYCODEID
            returnItem.SetValueIfNotNull("INDUSTRYCODEID", bValue)
            bValue = Me.PARENTCORPID
            returnItem.SetValueIfNotNull("PARENTCORPID", bValue)
            bValue = Me.NUMEMPLOYEES
            ' NUMEMPLOYEES carries 0 on a blank row because of the constructor default.
            returnItem.SetValueIfNotNull("NUMEMPLOYEES", bValue)
            bValue = Me.NUMSUBSIDIARIES
            returnItem.SetValueIfNotNull("NUMSUBSIDIARIES", bValue)
            bValue = Me.ADDRESS_ADDRESSTYPECODEID
            returnItem.SetValueIfNotNull("ADDRESS_ADDRESSTYPECODEID", bValue)
            bValue = Me.ADDRESS_COUNTRYID
            returnItem.SetValueIfNotNull("ADDRESS_COUNTRYID", bValue)
            bValue = Me.ADDRESS_ADDRESSBLOCK
            returnItem.SetValueIfNotNull("ADDRESS_ADDRESSBLOCK", bValue)
            bValue = Me.ADDRESS_CITY
            returnItem.SetValueIfNotNull("ADDRESS_CITY", bValue)
            bValue = Me.ADDRESS_STATEID
            returnItem.SetValueIfNotNull("ADDRESS_STATEID", bValue)
            bValue = Me.ADDRESS_POSTCODE
            returnItem.SetValueIfNotNull("ADDRESS_POSTCODE", bValue)
            bValue = Me.ADDRESS_DONOTMAIL
            ' On a blank row both address flags are handed over as False, from their defaults.
            returnItem.SetValueIfNotNull("ADDRESS_DONOTMAIL", bValue)
            bValue = Me.ADDRESS_COUNTYCODEID
            returnItem.SetValueIfNotNull("ADDRESS_COUNTYCODEID", bValue)
            bValue = Me.ADDRESS_OMITFROMVALIDATION
            returnItem.SetValueIfNotNull("ADDRESS_OMITFROMVALIDATION", bValue)
            bValue = Me.ADDRESS_CONGRESSIONALDISTRICTCODEID
            returnItem.SetValueIfNotNull("ADDRESS_CONGRESSIONALDISTRICTCODEID", bValue)
            bValue = Me.ADDRESS_STATEHOUSEDISTRICTCODEID
            returnItem.SetValueIfNotNull("ADDRESS_STATEHOUSEDISTRICTCODEID", bValue)
            bValue = Me.ADDRESS_STATESENATEDISTRICTCODEID
            returnItem.SetValueIfNotNull("ADDRESS_STATESENATEDISTRICTCODEID", bValue)
            bValue = Me.ADDRESS_LOCALPRECINCTCODEID
            returnItem.SetValueIfNotNull("ADDRESS_LOCALPRECINCTCODEID", bValue)
            bValue = Me.ADDRESS_INFOSOURCECODEID
            returnItem.SetValueIfNotNull("ADDRESS_INFOSOURCECODEID", bValue)
            bValue = Me.ADDRESS_REGIONCODEID
            returnItem.SetValueIfNotNull("ADDRESS_REGIONCODEID", bValue)
            bValue = Me.ADDRESS_VALIDATIONMESSAGE
            returnItem.SetValueIfNotNull("ADDRESS_VALIDATIONMESSAGE", bValue)
            bValue = Me.ADDRESS_LASTVALIDATIONATTEMPTDATE
            returnItem.SetValueIfNotNull("ADDRESS_LASTVALIDATIONATTEMPTDATE", bValue)
            bValue = Me.ADDRESS_CERTIFICATIONDATA
            ' ADDRESS_CERTIFICATIONDATA is sent as a boxed Integer, even if it was loaded from a
            ' string.
            returnItem.SetValueIfNotNull("ADDRESS_CERTIFICATIONDATA", bValue)
            bValue = Me.PHONES
            ' The child conversion runs only when PHONES is set. When PHONES is Nothing, bValue
            ' stays Nothing and that is what is passed on for this key.
            If (bValue IsNot Nothing AndAlso bValue IsNot DBNull.Value) Then
                Dim piList As List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem) = New List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                ' Each element is converted by its own BuildDataFormItemForSave, so a Nothing
                ' element in PHONES throws NullReferenceException here. An empty PHONES array
                ' becomes an empty DataFormItem array rather than being left out.
                For Each piDfi As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentBatchRow.ConstituentBatchRowAddForm2Data.PHONES_DATAITEM In CType(bValue,System.Collections.IEnumerable)
                    ' Each row's own builder runs in array order, so the saved list keeps the
                    ' order of PHONES.
                    Dim newItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = piDfi.BuildDataFormItemForSave()
                    piList.Add(newItem)
                Next
                bValue = piList.ToArray()
            End If
            ' This is reached for both a converted array and Nothing, so the same call handles a
            ' set collection and an unset one.
            returnItem.SetValueIfNotNull("PHONES", bValue)
            bValue = Me.EMAILADDRESS_EMAILADDRESSTYPECODEID
            returnItem.SetValueIfNotNull("EMAILADDRESS_EMAILADDRESSTYPECODEID", bValue)
            bValue = Me.EMAILADDRESS_EMAILADDRESS
            returnItem.SetValueIfNotNull("EMAILADDRESS_EMAILADDRESS", bValue)
            bValue = Me.CUSTOMIDENTIFIER
            returnItem.SetValueIfNotNull("CUSTOMIDENTIFIER", bValue)
            bValue = Me.SEQUENCE
            ' The top-level SEQUENCE is a boxed Nullable Integer, and it is Nothing on a blank
            ' row.
            returnItem.SetValueIfNotNull("SEQUENCE", bValue)
            bValue = Me.ADDRESS_CART
            returnItem.SetValueIfNotNull("ADDRESS_CART", bValue)
            bValue = Me.ADDRESS_DPC
            returnItem.SetValueIfNotNull("ADDRESS_DPC", bValue)
            bValue = Me.ADDRESS_LOT
            returnItem.SetValueIfNotNull("ADDRESS_LOT", bValue)
            ' The MonthDay is sent as its storage string, which SetValues parses with
            ' DataListStringValueToMonthDay.
            bValue = Me.ADDRESS_STARTDATE.ToStorageString
            returnItem.SetValueIfNotNull("ADDRESS_STARTDATE", bValue)
            bValue = Me.ADDRESS_ENDDATE.ToStorageString
            ' ADDRESS_ENDDATE gets the same storage-string treatment as the start date.
            returnItem.SetValueIfNotNull("ADDRESS_ENDDATE", bValue)
            bValue = Me.PRIMARYADDRESSEE_NAMEFORMATTYPECODEID
            returnItem.SetValueIfNotNull("PRIMARYADDRESSEE_NAMEFORMATTYPECODEID", bValue)
            bValue = Me.PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID
            returnItem.SetValueIfNotNull("PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID", bValue)
            bValue = Me.PRIMARYSALUTATION_NAMEFORMATTYPECODEID
            returnItem.SetValueIfNotNull("PRIMARYSALUTATION_NAMEFORMATTYPECODEID", bValue)
            bValue = Me.PRIMARYSALUTATION_NAMEFORMATFUNCTIONID
            returnItem.SetValueIfNotNull("PRIMARYSALUTATION_NAMEFORMATFUNCTIONID", bValue)
            bValue = Me.ISDECEASED
            ' ISDECEASED and DECEASEDDATE are written separately. A False flag does not stop the
            ' date string from being produced.
            returnItem.SetValueIfNotNull("ISDECEASED", bValue)
            bValue = Me.DECEASEDDATE.ToStorageString
            returnItem.SetValueIfNotNull("DECEASEDDATE", bValue)
            bValue = Me.EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID
            returnItem.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID", bValue)
            bValue = Me.EDUCATIONALHISTORY_ISPRIMARYRECORD
            returnItem.SetValueIfNotNull("EDUCATIONALHISTORY_ISPRIMARYRECORD", bValue)
            bValue = Me.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE
            ' The status code is passed as the boxed enum member, which is Unknown on a blank row.
            returnItem.SetValueIfNotNull("EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE", bValue)
            bValue = Me.EDUCATIONALHISTORY_CLASSOF
            ' EDUCATIONALHISTORY_CLASSOF is 0 on a blank row, so the key is handed over with 0
            ' rather than Nothing.
            returnItem.SetValueIfNotNull("EDUCATIONALHISTORY_CLASSOF", bValue)
            bValue = Me.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID
            returnItem.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID", bValue)
            bValue = Me.EDUCATIONALHISTORY_STARTDATE.ToStorageString
            ' EDUCATIONALHISTORY_STARTDATE is the third FuzzyDate written through ToStorageString.
            returnItem.SetValueIfNotNull("EDUCATIONALHISTORY_STARTDATE", bValue)
            bValue = Me.SPOUSEID
            returnItem.SetValueIfNotNull("SPOUSEID", bValue)
            bValue = Me.SPOUSE_RELATIONSHIPTYPECODEID
            returnItem.SetValueIfNotNull("SPOUSE_RELATIONSHIPTYPECODEID", bValue)
            bValue = Me.SPOUSE_RECIPROCALTYPECODEID
            returnItem.SetValueIfNotNull("SPOUSE_RECIPROCALTYPECODEID", bValue)
            bValue = Me.SPOUSE_KEYNAME
            returnItem.SetValueIfNotNull("SPOUSE_KEYNAME", bValue)
            bValue = Me.SPOUSE_FIRSTNAME
            returnItem.SetValueIfNotNull("SPOUSE_FIRSTNAME", bValue)
            bValue = Me.SPOUSE_MIDDLENAME
            returnItem.SetValueIfNotNull("SPOUSE_MIDDLENAME", bValue)
            bValue = Me.SPOUSE_MAIDENNAME
            returnItem.SetValueIfNotNull("SPOUSE_MAIDENNAME", bValue)
            bValue = Me.SPOUSE_NICKNAME
            returnItem.SetValueIfNotNull("SPOUSE_NICKNAME", bValue)
            bValue = Me.SPOUSE_TITLECODEID
            returnItem.SetValueIfNotNull("SPOUSE_TITLECODEID", bValue)
            bValue = Me.SPOUSE_SUFFIXCODEID
            returnItem.SetValueIfNotNull("SPOUSE_SUFFIXCODEID", bValue)
            bValue = Me.SPOUSE_GENDERCODE
            ' SPOUSE_GENDERCODE is boxed as the spouse enum, and it is Unknown unless it was set
            ' or loaded.
            returnItem.SetValueIfNotNull("SPOUSE_GENDERCODE", bValue)
            bValue = Me.SPOUSE_BIRTHDATE.ToStorageString
            returnItem.SetValueIfNotNull("SPOUSE_BIRTHDATE", bValue)
            bValue = Me.SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID
            returnItem.SetValueIfNotNull("SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID", bValue)
            bValue = Me.SPOUSE_EMAILADDRESS_EMAILADDRESS
            returnItem.SetValueIfNotNull("SPOUSE_EMAILADDRESS_EMAILADDRESS", bValue)
            bValue = Me.SPOUSE_COPY_ADDRESS
            ' The three spouse copy flags go out as True on a blank row.
            returnItem.SetValueIfNotNull("SPOUSE_COPY_ADDRESS", bValue)
            bValue = Me.SPOUSE_COPY_PHONENUMBER
            returnItem.SetValueIfNotNull("SPOUSE_COPY_PHONENUMBER", bValue)
            bValue = Me.SPOUSE_COPY_EMAILADDRESS
            returnItem.SetValueIfNotNull("SPOUSE_COPY_EMAILADDRESS", bValue)
            bValue = Me.PRIMARYBUSINESSID
            returnItem.SetValueIfNotNull("PRIMARYBUSINESSID", bValue)
            bValue = Me.PRIMARYBUSINESS_RELATIONSHIPTYPECODEID
            returnItem.SetValueIfNotNull("PRIMARYBUSINESS_RELATIONSHIPTYPECODEID", bValue)
            bValue = Me.PRIMARYBUSINESS_RECIPROCALTYPECODEID
            returnItem.SetValueIfNotNull("PRIMARYBUSINESS_RECIPROCALTYPECODEID", bValue)
            bValue = Me.PRIMARYBUSINESS_KEYNAME
            returnItem.SetValueIfNotNull("PRIMARYBUSINESS_KEYNAME", bValue)
            bValue = Me.PRIMARYBUSINESS_PHONE_PHONETYPECODEID
            returnItem.SetValueIfNotNull("PRIMARYBUSINESS_PHONE_PHONETYPECODEID", bValue)
            bValue = Me.PRIMARYBUSINESS_PHONE_NUMBER
            returnItem.SetValueIfNotNull("PRIMARYBUSINESS_PHONE_NUMBER", bValue)
            bValue = Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID
            returnItem.SetValueIfNotNull("PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID", bValue)
            bValue = Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS
            returnItem.SetValueIfNotNull("PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS", bValue)
            bValue = Me.PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID
            returnItem.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID", bValue)
            bValue = Me.PRIMARYBUSINESS_ADDRESS_COUNTRYID
            returnItem.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_COUNTRYID", bValue)
            bValue = Me.PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK
            returnItem.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK", bValue)
            bValue = Me.PRIMARYBUSINESS_ADDRESS_CITY
            returnItem.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_CITY", bValue)
            bValue = Me.PRIMARYBUSINESS_ADDRESS_STATEID
            returnItem.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_STATEID", bValue)
            bValue = Me.PRIMARYBUSINESS_ADDRESS_POSTCODE
            returnItem.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_POSTCODE", bValue)
            bValue = Me.PRIMARYBUSINESS_ADDRESS_CART
            returnItem.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_CART", bValue)
            bValue = Me.PRIMARYBUSINESS_ADDRESS_DPC
            returnItem.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_DPC", bValue)
            bValue = Me.PRIMARYBUSINESS_ADDRESS_LOT
            returnItem.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_LOT", bValue)
            bValue = Me.PRIMARYBUSINESS_ADDRESS_DONOTMAIL
            ' The business do-not-mail flag goes out as False on a blank row.
            returnItem.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_DONOTMAIL", bValue)
            bValue = Me.PRIMARYBUSINESS_INDUSTRYCODEID
            returnItem.SetValueIfNotNull("PRIMARYBUSINESS_INDUSTRYCODEID", bValue)
            bValue = Me.PRIMARYBUSINESS_NUMEMPLOYEES
            ' Both business counts go out as 0 on a blank row.
            returnItem.SetValueIfNotNull("PRIMARYBUSINESS_NUMEMPLOYEES", bValue)
            bValue = Me.PRIMARYBUSINESS_NUMSUBSIDIARIES
            returnItem.SetValueIfNotNull("PRIMARYBUSINESS_NUMSUBSIDIARIES", bValue)
            bValue = Me.PRIMARYBUSINESS_WEBADDRESS
            returnItem.SetValueIfNotNull("PRIMARYBUSINESS_WEBADDRESS", bValue)
            bValue = Me.PRIMARYBUSINESS_PARENTCORPID
            returnItem.SetValueIfNotNull("PRIMARYBUSINESS_PARENTCORPID", bValue)
            bValue = Me.CONSTITUENCY
            ' As with PHONES, a Nothing element throws here, and an empty array is sent as an
            ' empty item list.
            If (bValue IsNot Nothing AndAlso bValue IsNot DBNull.Value) Then
                Dim piList As List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem) = New List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                For Each piDfi As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentBatchRow.ConstituentBatchRowAddForm2Data.CONSTITUENCY_DATAITEM In CType(bValue,System.Collections.IEnumerable)
                    ' Each constituency row writes its dates as boxed DateTime values, not as
                    ' storage strings.
                    Dim newItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = piDfi.BuildDataFormItemForSave()
                    piList.Add(newItem)
                Next
                bValue = piList.ToArray()
            End If
            returnItem.SetValueIfNotNull("CONSTITUENCY", bValue)
            bValue = Me.INTEREST
            If (bValue IsNot Nothing AndAlso bValue IsNot DBNull.Value) Then
                Dim piList As List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem) = New List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                For Each piDfi As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentBatchRow.ConstituentBatchRowAddForm2Data.INTEREST_DATAITEM In CType(bValue,System.Collections.IEnumerable)
                    ' Interest rows are converted in array order.
                    Dim newItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = piDfi.BuildDataFormItemForSave()
                    piList.Add(newItem)
                Next
                bValue = piList.ToArray()
            End If
            returnItem.SetValueIfNotNull("INTEREST", bValue)
            bValue = Me.CONSTIT_SECURITY_ATTRIBUTEID
            returnItem.SetValueIfNotNull("CONSTIT_SECURITY_ATTRIBUTEID", bValue)
            bValue = Me.GROUPTYPEID
            returnItem.SetValueIfNotNull("GROUPTYPEID", bValue)
            bValue = Me.GROUPSTARTDATE
            ' GROUPSTARTDATE is sent as a boxed DateTime, with no storage-string conversion.
            returnItem.SetValueIfNotNull("GROUPSTARTDATE", bValue)
            bValue = Me.GROUPDESCRIPTION
            returnItem.SetValueIfNotNull("GROUPDESCRIPTION", bValue)
            bValue = Me.GROUPMEMBERS
            If (bValue IsNot Nothing AndAlso bValue IsNot DBNull.Value) Then
                Dim piList As List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem) = New List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                For Each piDfi As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentBatchRow.ConstituentBatchRowAddForm2Data.GROUPMEMBERS_DATAITEM In CType(bValue,System.Collections.IEnumerable)
                    ' Group member rows are converted without an ID key.
                    Dim newItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = piDfi.BuildDataFormItemForSave()
                    piList.Add(newItem)
                Next
                bValue = piList.ToArray()
            End If
            returnItem.SetValueIfNotNull("GROUPMEMBERS", bValue)
            bValue = Me.EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID
            returnItem.SetValueIfNotNull("EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID", bValue)
            bValue = Me.EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID
            returnItem.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID", bValue)
            bValue = Me.EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID
            returnItem.SetValueIfNotNull("EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID", bValue)
            bValue = Me.EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID
            returnItem.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID", bValue)
            bValue = Me.EDUCATIONALHISTORY_PREFERREDCLASSYEAR
            ' EDUCATIONALHISTORY_PREFERREDCLASSYEAR goes out as 0 on a blank row.
            returnItem.SetValueIfNotNull("EDUCATIONALHISTORY_PREFERREDCLASSYEAR", bValue)
            bValue = Me.EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID
            returnItem.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID", bValue)
            bValue = Me.EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE.ToStorageString
            ' The educational source date is written through ToStorageString, like the other
            ' FuzzyDate fields.
            returnItem.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE", bValue)
            bValue = Me.EDUCATIONALHISTORY_COMMENT
            returnItem.SetValueIfNotNull("EDUCATIONALHISTORY_COMMENT", bValue)
            bValue = Me.AFFILIATEDADDITIONALINFORMATION
            If (bValue IsNot Nothing AndAlso bValue IsNot DBNull.Value) Then
                Dim piList As List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem) = New List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                For Each piDfi As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentBatchRow.ConstituentBatchRowAddForm2Data.AFFILIATEDADDITIONALINFORMATION_DATAITEM In CType(bValue,System.Collections.IEnumerable)
                    ' Affiliated rows are converted one by one, in array order.
                    Dim newItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = piDfi.BuildDataFormItemForSave()
                    piList.Add(newItem)
                Next
                bValue = piList.ToArray()
            End If
            returnItem.SetValueIfNotNull("AFFILIATEDADDITIONALINFORMATION", bValue)
            bValue = Me.UNAFFILIATEDADDITIONALINFORMATION
            If (bValue IsNot Nothing AndAlso bValue IsNot DBNull.Value) Then
                Dim piList As List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem) = New List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                For Each piDfi As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentBatchRow.ConstituentBatchRowAddForm2Data.UNAFFILIATEDADDITIONALINFORMATION_DATAITEM In CType(bValue,System.Collections.IEnumerable)
                    ' Unaffiliated rows are converted under their own keys.
                    Dim newItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = piDfi.BuildDataFormItemForSave()
                    piList.Add(newItem)
                Next
                bValue = piList.ToArray()
            End If
            returnItem.SetValueIfNotNull("UNAFFILIATEDADDITIONALINFORMATION", bValue)
            bValue = Me.EDUCATIONALINVOLVEMENT
            If (bValue IsNot Nothing AndAlso bValue IsNot DBNull.Value) Then
                Dim piList As List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem) = New List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                For Each piDfi As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentBatchRow.ConstituentBatchRowAddForm2Data.EDUCATIONALINVOLVEMENT_DATAITEM In CType(bValue,System.Collections.IEnumerable)
                    ' Each involvement row converts its two FuzzyDate properties to storage
                    ' strings inside its own builder.
                    Dim newItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = piDfi.BuildDataFormItemForSave()
                    piList.Add(newItem)
                Next
                bValue = piList.ToArray()
            End If
            returnItem.SetValueIfNotNull("EDUCATIONALINVOLVEMENT", bValue)
            bValue = Me.EDUCATIONALHISTORY_DATEGRADUATED.ToStorageString
            ' The graduation and date-left values are converted even on a blank row, starting from
            ' their constructor strings.
            returnItem.SetValueIfNotNull("EDUCATIONALHISTORY_DATEGRADUATED", bValue)
            bValue = Me.EDUCATIONALHISTORY_DATELEFT.ToStorageString
            returnItem.SetValueIfNotNull("EDUCATIONALHISTORY_DATELEFT", bValue)
            bValue = Me.EDUCATIONALHISTORY_LEVELCODEID
            returnItem.SetValueIfNotNull("EDUCATIONALHISTORY_LEVELCODEID", bValue)
            bValue = Me.EDUCATIONALHISTORY_REASONCODEID
            returnItem.SetValueIfNotNull("EDUCATIONALHISTORY_REASONCODEID", bValue)
            bValue = Me.ADDRESS_DONOTMAILREASONCODEID
            returnItem.SetValueIfNotNull("ADDRESS_DONOTMAILREASONCODEID", bValue)
            bValue = Me.PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID
            returnItem.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID", bValue)
            bValue = Me.ALTERNATELOOKUPIDS
            If (bValue IsNot Nothing AndAlso bValue IsNot DBNull.Value) Then
                Dim piList As List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem) = New List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                For Each piDfi As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentBatchRow.ConstituentBatchRowAddForm2Data.ALTERNATELOOKUPIDS_DATAITEM In CType(bValue,System.Collections.IEnumerable)
                    Dim newItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = piDfi.BuildDataFormItemForSave()
                    piList.Add(newItem)
                Next
                bValue = piList.ToArray()
            End If
            ' ALTERNATELOOKUPIDS are converted like the other collections, with no check for
            ' duplicates.
            returnItem.SetValueIfNotNull("ALTERNATELOOKUPIDS", bValue)
            bValue = Me.PRIMARYBUSINESS_ISPRIMARYORGANIZATION
            returnItem.SetValueIfNotNull("PRIMARYBUSINESS_ISPRIMARYORGANIZATION", bValue)
            bValue = Me.ISPRIMARYORGANIZATION
            ' ISPRIMARYORGANIZATION is Nothing on a blank row.
            returnItem.SetValueIfNotNull("ISPRIMARYORGANIZATION", bValue)
            bValue = Me.CONSTITUENT_SITEID
            returnItem.SetValueIfNotNull("CONSTITUENT_SITEID", bValue)
            bValue = Me.TAXDECLARATIONS
            If (bValue IsNot Nothing AndAlso bValue IsNot DBNull.Value) Then
                Dim piList As List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem) = New List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                For Each piDfi As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentBatchRow.ConstituentBatchRowAddForm2Data.TAXDECLARATIONS_DATAITEM In CType(bValue,System.Collections.IEnumerable)
                    ' Each tax declaration row boxes its two codes as enum members inside its own
                    ' builder.
                    Dim newItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = piDfi.BuildDataFormItemForSave()
                    piList.Add(newItem)
                Next
                bValue = piList.ToArray()
            End If
            returnItem.SetValueIfNotNull("TAXDECLARATIONS", bValue)
            bValue = Me.ADDRESS_HISTORICALSTARTDATE
            returnItem.SetValueIfNotNull("ADDRESS_HISTORICALSTARTDATE", bValue)
            ' The finished item goes back to the caller through ToDataFormItem.
            Return returnItem
        End Function

#End Region

#Region "IDataFormData Methods"

        ''' <summary>
        ''' This override routes item-based loading to SetValues. A Nothing item leaves the object
        ''' unchanged.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            ' No defaults are reapplied here. Values the item lacks keep whatever the object
            ' already held, so loading twice layers the second item's fields over the first.
            Me.SetValues(dataFormItem)
        End Sub

#End Region

    End Class

End Namespace

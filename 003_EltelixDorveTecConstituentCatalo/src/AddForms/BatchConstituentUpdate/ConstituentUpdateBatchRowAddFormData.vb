' Holds one row of a batch constituent update as a typed model and converts it to and from the
' untyped DataFormItem that the web API uses. Loading goes through SetValues. It reads each key it
' knows and overwrites only the fields the item supplies, parsing string-typed values with
' DataListUtility. Saving goes through ToDataFormItem and BuildDataFormItemForSave, which write
' the same keys back. Repeating sections such as addresses, phones and alternate lookup IDs are
' nested item classes. The parent calls each item's own SetValues and BuildDataFormItemForSave
' once per element. Field initializers supply the defaults that remain in place whenever a key is
' absent or carries DBNull.
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace AddForms.BatchConstituentUpdate
        
  ''' <summary>
  ''' Add-form data model for one batch row. It cannot be subclassed, and its identity comes from
  ''' DataFormInstanceID. Scalar values live in private backing fields behind plain properties.
  ''' Repeating sections are exposed as public array fields of nested item types, so callers read
  ''' and replace them directly without a property in between. Every key read in SetValues is
  ''' written back under the same name in BuildDataFormItemForSave, so renaming a key on one side
  ''' alone breaks the round trip.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
  Public NotInheritable Class ConstituentUpdateBatchRowAddFormData
    Inherits WebAPI.AddFormData
    
    ''' <summary>
    ''' Starts as Nothing. It stays Nothing after a load unless the SEQUENCE key holds a non-DBNull
    ''' value.
    ''' </summary>
    Private _SEQUENCE As System.Nullable(Of Integer)

    Private _PRIMARYRECORDID As System.Nullable(Of System.Guid)

    ''' <summary>
    ''' Defaults to Individual, the first member of CONSTITUENTTYPECODEVALUES, whose underlying
    ''' value is 0. A row that never loads this key is therefore still saved with a type code,
    ''' because an enum field can never be Nothing.
    ''' </summary>
    Private _CONSTITUENTTYPECODE As CONSTITUENTTYPECODEVALUES = ConstituentUpdateBatchRowAddFormData.CONSTITUENTTYPECODEVALUES.Individual

    ''' <summary>
    ''' Pre-initialized through CType from a fixed string literal. It therefore already holds a
    ''' FuzzyDate before any load, and BuildDataFormItemForSave can call ToStorageString on it even
    ''' when BIRTHDATE was never supplied.
    ''' </summary>
    Private _BIRTHDATE As FuzzyDate = CType("00000000", FuzzyDate)

    Private _FIRSTNAME As String

    ''' <summary>
    ''' Defaults to Unknown, underlying value 0. A load replaces it only when GENDERCODE is present
    ''' in the item.
    ''' </summary>
    Private _GENDERCODE As GENDERCODEVALUES = ConstituentUpdateBatchRowAddFormData.GENDERCODEVALUES.Unknown

    ''' <summary>
    ''' Nullable, but it starts with a value of False rather than Nothing. An untouched row
    ''' therefore saves False for this key instead of leaving it unset.
    ''' </summary>
    Private _GIVESANONYMOUSLY As System.Nullable(Of Boolean) = false

    Private _KEYNAME As String

    Private _LOOKUP_ID As String

    Private _MAIDENNAME As String

    Private _MIDDLENAME As String

    Private _NICKNAME As String

    Private _SUFFIXCODEID As System.Nullable(Of System.Guid)

    Private _TITLECODEID As System.Nullable(Of System.Guid)

    Private _WEBADDRESS As String

    ''' <summary>
    ''' A public array field with no property in front of it. It is Nothing until SetValues finds an
    ''' ALTERNATELOOKUPIDS collection or a caller assigns one. A load replaces the whole array
    ''' rather than merging into it.
    ''' </summary>
    Public ALTERNATELOOKUPIDS As ConstituentUpdateBatchRowAddFormData.ALTERNATELOOKUPIDS_DATAITEM()

    ''' <summary>
    ''' Same array pattern as ALTERNATELOOKUPIDS. Each element wraps a single
    ''' CONSTIT_SECURITY_ATTRIBUTEID.
    ''' </summary>
    Public SECURITYATTRIBUTES As ConstituentUpdateBatchRowAddFormData.SECURITYATTRIBUTES_DATAITEM()

    ''' <summary>
    ''' Like GIVESANONYMOUSLY, it starts as a nullable holding False. The saved form always carries
    ''' a DECEASED value unless a caller explicitly sets it to Nothing.
    ''' </summary>
    Private _DECEASED As System.Nullable(Of Boolean) = false

    ''' <summary>
    ''' Initialized the same way as _BIRTHDATE, so ToStorageString can be called on it during a save
    ''' without any prior load.
    ''' </summary>
    Private _DECEASEDDATE As FuzzyDate = CType("00000000", FuzzyDate)

    Private _CONSTITUENT_SITEID As System.Nullable(Of System.Guid)

    ''' <summary>
    ''' Array of INTERESTS_DATAITEM. It stays Nothing when the loaded item has no INTERESTS key, or
    ''' when that key holds DBNull or has no Items.
    ''' </summary>
    Public INTERESTS As ConstituentUpdateBatchRowAddFormData.INTERESTS_DATAITEM()

    Private _PROSPECTMANAGERFUNDRAISERID As System.Nullable(Of System.Guid)

    ''' <summary>
    ''' ADDRESSES, PHONES, EMAILADDRESSES and CONSTITUENCIES all follow the same array-field
    ''' pattern. Each is rebuilt wholesale from the matching collection key on load, and each is
    ''' converted element by element on save.
    ''' </summary>
    Public ADDRESSES As ConstituentUpdateBatchRowAddFormData.ADDRESSES_DATAITEM()

    Public PHONES As ConstituentUpdateBatchRowAddFormData.PHONES_DATAITEM()

    Public EMAILADDRESSES As ConstituentUpdateBatchRowAddFormData.EMAILADDRESSES_DATAITEM()

    Public CONSTITUENCIES As ConstituentUpdateBatchRowAddFormData.CONSTITUENCIES_DATAITEM()

    ''' <summary>
    ''' Group fields are plain nullable and string fields. Nothing in this class checks them against
    ''' CONSTITUENTTYPECODE, so they load and save regardless of the row's type.
    ''' </summary>
    Private _GROUPTYPEID As System.Nullable(Of System.Guid)

    Private _GROUPDESCRIPTION As String

    Private _GROUPSTARTDATE As System.Nullable(Of Date)

    Private _ORG_INDUSTRYCODEID As System.Nullable(Of System.Guid)

    ''' <summary>
    ''' _ORG_NUMEMPLOYEES and _ORG_NUMSUBSIDIARIES start at 0 rather than Nothing. An untouched row
    ''' saves 0 for both keys.
    ''' </summary>
    Private _ORG_NUMEMPLOYEES As System.Nullable(Of Integer) = 0

    Private _ORG_NUMSUBSIDIARIES As System.Nullable(Of Integer) = 0

    Private _ORG_PARENTCORPID As System.Nullable(Of System.Guid)

    Private _MARITALSTATUSCODEID As System.Nullable(Of System.Guid)

    ''' <summary>
    ''' The SPOUSE_ fields describe a second person attached to the row. They are loaded and saved
    ''' independently of the primary constituent's fields of the same kind.
    ''' </summary>
    Private _SPOUSE_ID As System.Nullable(Of System.Guid)

    Private _SPOUSE_TITLECODEID As System.Nullable(Of System.Guid)

    Private _SPOUSE_FIRSTNAME As String

    Private _SPOUSE_NICKNAME As String

    Private _SPOUSE_MIDDLENAME As String

    Private _SPOUSE_MAIDENNAME As String

    Private _SPOUSE_LASTNAME As String

    Private _SPOUSE_SUFFIXCODEID As System.Nullable(Of System.Guid)

    ''' <summary>
    ''' Pre-initialized from the same fixed literal as _BIRTHDATE, so the spouse birth date can
    ''' always be converted with ToStorageString during a save.
    ''' </summary>
    Private _SPOUSE_BIRTHDATE As FuzzyDate = CType("00000000", FuzzyDate)

    ''' <summary>
    ''' Uses its own SPOUSE_GENDERCODEVALUES enum rather than GENDERCODEVALUES. The members and
    ''' their order match, so Unknown, Male and Female map to 0, 1 and 2 in both enums.
    ''' </summary>
    Private _SPOUSE_GENDERCODE As SPOUSE_GENDERCODEVALUES = ConstituentUpdateBatchRowAddFormData.SPOUSE_GENDERCODEVALUES.Unknown

    Private _SPOUSE_LOOKUPID As String

    Private _SPOUSE_RELATIONSHIPTYPECODEID As System.Nullable(Of System.Guid)

    Private _SPOUSE_RECIPROCALTYPECODEID As System.Nullable(Of System.Guid)

    ''' <summary>
    ''' The BUSINESS_ fields describe an attached business record, with its own address, email,
    ''' phone and relationship values. They are carried as flat fields, not as nested items.
    ''' </summary>
    Private _BUSINESS_ID As System.Nullable(Of System.Guid)

    Private _BUSINESS_ADDRESSBLOCK As String

    Private _BUSINESS_ADDRESSTYPECODEID As System.Nullable(Of System.Guid)

    Private _BUSINESS_CART As String

    Private _BUSINESS_CITY As String

    Private _BUSINESS_COUNTRYID As System.Nullable(Of System.Guid)

    ''' <summary>
    ''' Starts as a nullable holding False, so a save always writes BUSINESS_DONOTMAIL unless a
    ''' caller clears it.
    ''' </summary>
    Private _BUSINESS_DONOTMAIL As System.Nullable(Of Boolean) = false

    Private _BUSINESS_DONOTMAILREASONCODEID As System.Nullable(Of System.Guid)

    Private _BUSINESS_DPC As String

    Private _BUSINESS_EMAILADDRESS As String

    Private _BUSINESS_EMAILADDRESSTYPECODEID As System.Nullable(Of System.Guid)

    Private _BUSINESS_INDUSTRYCODEID As System.Nullable(Of System.Guid)

    Private _BUSINESS_LOOKUPID As String

    Private _BUSINESS_LOT As String

    Private _BUSINESS_NAME As String

    ''' <summary>
    ''' Defaults to 0, matching _ORG_NUMEMPLOYEES. The load path for both uses
    ''' DataListStringValueToInt when the incoming value is a string.
    ''' </summary>
    Private _BUSINESS_NUMEMPLOYEES As System.Nullable(Of Integer) = 0

    Private _BUSINESS_NUMSUBSIDIARIES As System.Nullable(Of Integer) = 0

    Private _BUSINESS_PARENTCORPID As System.Nullable(Of System.Guid)

    Private _BUSINESS_PHONENUMBER As String

    Private _BUSINESS_PHONE_COUNTRYID As System.Nullable(Of System.Guid)

    Private _BUSINESS_PHONETYPECODEID As System.Nullable(Of System.Guid)

    Private _BUSINESS_RELATIONSHIPTYPECODEID As System.Nullable(Of System.Guid)

    Private _BUSINESS_RECIPROCALTYPECODEID As System.Nullable(Of System.Guid)

    Private _BUSINESS_STATEID As System.Nullable(Of System.Guid)

    Private _BUSINESS_WEBADDRESS As String

    Private _BUSINESS_POSTCODE As String

    ''' <summary>
    ''' The four SIMPLELIST GUIDs are kept separately from the corresponding RELATIONSHIPTYPECODEID
    ''' and RECIPROCALTYPECODEID fields. Nothing in this class copies a value between a field and
    ''' its SIMPLELIST twin.
    ''' </summary>
    Private _SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST As System.Nullable(Of System.Guid)

    Private _SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST As System.Nullable(Of System.Guid)

    Private _BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST As System.Nullable(Of System.Guid)

    Private _BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST As System.Nullable(Of System.Guid)

    ''' <summary>
    ''' The soft-credit existence flags for the business and for the spouse all start as nullables
    ''' holding False. Each is paired with a match factor that starts at 100.
    ''' </summary>
    Private _BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS As System.Nullable(Of Boolean) = false

    ''' <summary>
    ''' A non-nullable Decimal with a default of 100. Unlike most fields here, it can never be
    ''' Nothing, so every save writes a numeric value for it.
    ''' </summary>
    Private _BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR As Decimal = 100

    Private _BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As System.Nullable(Of Boolean) = false

    Private _BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR As Decimal = 100

    Private _BUSINESS_PRIMARYRECOGNITIONTYPECODEID As System.Nullable(Of System.Guid)

    Private _BUSINESS_RECIPROCALRECOGNITIONTYPECODEID As System.Nullable(Of System.Guid)

    Private _BUSINESS_EMAILADDRESSSTARTDATE As System.Nullable(Of Date)

    Private _SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS As System.Nullable(Of Boolean) = false

    Private _SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR As Decimal = 100

    Private _SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As System.Nullable(Of Boolean) = false

    Private _SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR As Decimal = 100

    Private _SPOUSE_PRIMARYRECOGNITIONTYPECODEID As System.Nullable(Of System.Guid)

    Private _SPOUSE_RECIPROCALRECOGNITIONTYPECODEID As System.Nullable(Of System.Guid)

    ''' <summary>
    ''' Array of CONSTITUENT_SITES_DATAITEM, each holding one SITEID. It is separate from the scalar
    ''' _CONSTITUENT_SITEID, and this class does not relate the two.
    ''' </summary>
    Public CONSTITUENT_SITES As ConstituentUpdateBatchRowAddFormData.CONSTITUENT_SITES_DATAITEM()

    ''' <summary>
    ''' Same structure as ALTERNATELOOKUPIDS but with its own nested type, so the spouse's lookup
    ''' IDs are stored and saved apart from the primary constituent's.
    ''' </summary>
    Public SPOUSE_ALTERNATELOOKUPIDS As ConstituentUpdateBatchRowAddFormData.SPOUSE_ALTERNATELOOKUPIDS_DATAITEM()

    Private _SPOUSE_IMPORTLOOKUPID As String

    ''' <summary>
    ''' Leaves every field at its initializer value: Individual, Unknown gender, False flags, 0
    ''' counts, match factors of 100, and Nothing arrays.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' The reply's DataFormItem is applied only when both the reply and its item exist. Otherwise
    ''' the object keeps its initializer defaults with no exception. Field initializers run before
    ''' this body, so SetValues overlays the defaults.
    ''' </summary>
    Friend Sub New(reply As WebAPI.ServiceProxy.DataFormLoadReply, request As WebAPI.ServiceProxy.DataFormLoadRequest)
      If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
        SetValues(reply.DataFormItem)
      End If

    End Sub
    ''' <summary>
    ''' Applies the given item over the initializer defaults. A Nothing item is tolerated because
    ''' SetValues exits at once when it receives Nothing.
    ''' </summary>
    Public Sub New(dfi As DataFormItem)
      SetValues(dfi)
    End Sub
    ''' <summary>
    ''' Loads from XML text rather than from an already parsed item, by handing the string to
    ''' SetValuesFromDataFormItem.
    ''' </summary>
    Public Sub New(dataFormItemXml As String)
      SetValuesFromDataFormItem(dataFormItemXml)
    End Sub
    ''' <summary>
    ''' SEQUENCE and every other property below are plain pass-throughs to their backing fields,
    ''' with no validation or change notification. Only the load and save methods add any logic.
    ''' </summary>
    Public Property SEQUENCE As System.Nullable(Of Integer)
      Get
        Return _SEQUENCE
      End Get
      Set
        _SEQUENCE = Value
      End Set
    End Property
    Public Property PRIMARYRECORDID As System.Nullable(Of System.Guid)
      Get
        Return _PRIMARYRECORDID
      End Get
      Set
        _PRIMARYRECORDID = Value
      End Set
    End Property
    ''' <summary>
    ''' The setter accepts any CONSTITUENTTYPECODEVALUES value, including a cast integer that
    ''' matches no named member. No range check is made here.
    ''' </summary>
    Public Property CONSTITUENTTYPECODE As CONSTITUENTTYPECODEVALUES
      Get
        Return _CONSTITUENTTYPECODE
      End Get
      Set
        _CONSTITUENTTYPECODE = Value
      End Set
    End Property
    ''' <summary>
    ''' Replacing BIRTHDATE with Nothing would leave BuildDataFormItemForSave calling
    ''' ToStorageString on that value during a save.
    ''' </summary>
    Public Property BIRTHDATE As FuzzyDate
      Get
        Return _BIRTHDATE
      End Get
      Set
        _BIRTHDATE = Value
      End Set
    End Property
    Public Property FIRSTNAME As String
      Get
        Return _FIRSTNAME
      End Get
      Set
        _FIRSTNAME = Value
      End Set
    End Property
    Public Property GENDERCODE As GENDERCODEVALUES
      Get
        Return _GENDERCODE
      End Get
      Set
        _GENDERCODE = Value
      End Set
    End Property
    ''' <summary>
    ''' Assigning Nothing clears the pre-set False. The save then passes Nothing for
    ''' GIVESANONYMOUSLY to SetValueIfNotNull.
    ''' </summary>
    Public Property GIVESANONYMOUSLY As System.Nullable(Of Boolean)
      Get
        Return _GIVESANONYMOUSLY
      End Get
      Set
        _GIVESANONYMOUSLY = Value
      End Set
    End Property
    Public Property KEYNAME As String
      Get
        Return _KEYNAME
      End Get
      Set
        _KEYNAME = Value
      End Set
    End Property
    Public Property LOOKUP_ID As String
      Get
        Return _LOOKUP_ID
      End Get
      Set
        _LOOKUP_ID = Value
      End Set
    End Property
    Public Property MAIDENNAME As String
      Get
        Return _MAIDENNAME
      End Get
      Set
        _MAIDENNAME = Value
      End Set
    End Property
    Public Property MIDDLENAME As String
      Get
        Return _MIDDLENAME
      End Get
      Set
        _MIDDLENAME = Value
      End Set
    End Property
    Public Property NICKNAME As String
      Get
        Return _NICKNAME
      End Get
      Set
        _NICKNAME = Value
      End Set
    End Property
    Public Property SUFFIXCODEID As System.Nullable(Of System.Guid)
      Get
        Return _SUFFIXCODEID
      End Get
      Set
        _SUFFIXCODEID = Value
      End Set
    End Property
    Public Property TITLECODEID As System.Nullable(Of System.Guid)
      Get
        Return _TITLECODEID
      End Get
      Set
        _TITLECODEID = Value
      End Set
    End Property
    Public Property WEBADDRESS As String
      Get
        Return _WEBADDRESS
      End Get
      Set
        _WEBADDRESS = Value
      End Set
    End Property
    ''' <summary>
    ''' DECEASED and DECEASEDDATE are stored independently. Setting one does not change the other.
    ''' </summary>
    Public Property DECEASED As System.Nullable(Of Boolean)
      Get
        Return _DECEASED
      End Get
      Set
        _DECEASED = Value
      End Set
    End Property
    Public Property DECEASEDDATE As FuzzyDate
      Get
        Return _DECEASEDDATE
      End Get
      Set
        _DECEASEDDATE = Value
      End Set
    End Property
    Public Property CONSTITUENT_SITEID As System.Nullable(Of System.Guid)
      Get
        Return _CONSTITUENT_SITEID
      End Get
      Set
        _CONSTITUENT_SITEID = Value
      End Set
    End Property
    Public Property PROSPECTMANAGERFUNDRAISERID As System.Nullable(Of System.Guid)
      Get
        Return _PROSPECTMANAGERFUNDRAISERID
      End Get
      Set
        _PROSPECTMANAGERFUNDRAISERID = Value
      End Set
    End Property
    Public Property GROUPTYPEID As System.Nullable(Of System.Guid)
      Get
        Return _GROUPTYPEID
      End Get
      Set
        _GROUPTYPEID = Value
      End Set
    End Property
    Public Property GROUPDESCRIPTION As String
      Get
        Return _GROUPDESCRIPTION
      End Get
      Set
        _GROUPDESCRIPTION = Value
      End Set
    End Property
    Public Property GROUPSTARTDATE As System.Nullable(Of Date)
      Get
        Return _GROUPSTARTDATE
      End Get
      Set
        _GROUPSTARTDATE = Value
      End Set
    End Property
    Public Property ORG_INDUSTRYCODEID As System.Nullable(Of System.Guid)
      Get
        Return _ORG_INDUSTRYCODEID
      End Get
      Set
        _ORG_INDUSTRYCODEID = Value
      End Set
    End Property
    ''' <summary>
    ''' Accepts Nothing even though the field starts at 0. A caller can therefore clear the count
    ''' explicitly.
    ''' </summary>
    Public Property ORG_NUMEMPLOYEES As System.Nullable(Of Integer)
      Get
        Return _ORG_NUMEMPLOYEES
      End Get
      Set
        _ORG_NUMEMPLOYEES = Value
      End Set
    End Property
    Public Property ORG_NUMSUBSIDIARIES As System.Nullable(Of Integer)
      Get
        Return _ORG_NUMSUBSIDIARIES
      End Get
      Set
        _ORG_NUMSUBSIDIARIES = Value
      End Set
    End Property
    Public Property ORG_PARENTCORPID As System.Nullable(Of System.Guid)
      Get
        Return _ORG_PARENTCORPID
      End Get
      Set
        _ORG_PARENTCORPID = Value
      End Set
    End Property
    Public Property MARITALSTATUSCODEID As System.Nullable(Of System.Guid)
      Get
        Return _MARITALSTATUSCODEID
      End Get
      Set
        _MARITALSTATUSCODEID = Value
      End Set
    End Property
    Public Property SPOUSE_ID As System.Nullable(Of System.Guid)
      Get
        Return _SPOUSE_ID
      End Get
      Set
        _SPOUSE_ID = Value
      End Set
    End Property
    Public Property SPOUSE_TITLECODEID As System.Nullable(Of System.Guid)
      Get
        Return _SPOUSE_TITLECODEID
      End Get
      Set
        _SPOUSE_TITLECODEID = Value
      End Set
    End Property
    Public Property SPOUSE_FIRSTNAME As String
      Get
        Return _SPOUSE_FIRSTNAME
      End Get
      Set
        _SPOUSE_FIRSTNAME = Value
      End Set
    End Property
    Public Property SPOUSE_NICKNAME As String
      Get
        Return _SPOUSE_NICKNAME
      End Get
      Set
        _SPOUSE_NICKNAME = Value
      End Set
    End Property
    Public Property SPOUSE_MIDDLENAME As String
      Get
        Return _SPOUSE_MIDDLENAME
      End Get
      Set
        _SPOUSE_MIDDLENAME = Value
      End Set
    End Property
    Public Property SPOUSE_MAIDENNAME As String
      Get
        Return _SPOUSE_MAIDENNAME
      End Get
      Set
        _SPOUSE_MAIDENNAME = Value
      End Set
    End Property
    Public Property SPOUSE_LASTNAME As String
      Get
        Return _SPOUSE_LASTNAME
      End Get
      Set
        _SPOUSE_LASTNAME = Value
      End Set
    End Property
    Public Property SPOUSE_SUFFIXCODEID As System.Nullable(Of System.Guid)
      Get
        Return _SPOUSE_SUFFIXCODEID
      End Get
      Set
        _SPOUSE_SUFFIXCODEID = Value
      End Set
    End Property
    Public Property SPOUSE_BIRTHDATE As FuzzyDate
      Get
        Return _SPOUSE_BIRTHDATE
      End Get
      Set
        _SPOUSE_BIRTHDATE = Value
      End Set
    End Property
    ''' <summary>
    ''' Separate enum type from GENDERCODE. Assigning a GENDERCODEVALUES value here requires an
    ''' explicit conversion through the underlying integer.
    ''' </summary>
    Public Property SPOUSE_GENDERCODE As SPOUSE_GENDERCODEVALUES
      Get
        Return _SPOUSE_GENDERCODE
      End Get
      Set
        _SPOUSE_GENDERCODE = Value
      End Set
    End Property
    Public Property SPOUSE_LOOKUPID As String
      Get
        Return _SPOUSE_LOOKUPID
      End Get
      Set
        _SPOUSE_LOOKUPID = Value
      End Set
    End Property
    Public Property SPOUSE_RELATIONSHIPTYPECODEID As System.Nullable(Of System.Guid)
      Get
        Return _SPOUSE_RELATIONSHIPTYPECODEID
      End Get
      Set
        _SPOUSE_RELATIONSHIPTYPECODEID = Value
      End Set
    End Property
    Public Property SPOUSE_RECIPROCALTYPECODEID As System.Nullable(Of System.Guid)
      Get
        Return _SPOUSE_RECIPROCALTYPECODEID
      End Get
      Set
        _SPOUSE_RECIPROCALTYPECODEID = Value
      End Set
    End Property
    Public Property BUSINESS_ID As System.Nullable(Of System.Guid)
      Get
        Return _BUSINESS_ID
      End Get
      Set
        _BUSINESS_ID = Value
      End Set
    End Property
    Public Property BUSINESS_ADDRESSBLOCK As String
      Get
        Return _BUSINESS_ADDRESSBLOCK
      End Get
      Set
        _BUSINESS_ADDRESSBLOCK = Value
      End Set
    End Property
    Public Property BUSINESS_ADDRESSTYPECODEID As System.Nullable(Of System.Guid)
      Get
        Return _BUSINESS_ADDRESSTYPECODEID
      End Get
      Set
        _BUSINESS_ADDRESSTYPECODEID = Value
      End Set
    End Property
    Public Property BUSINESS_CART As String
      Get
        Return _BUSINESS_CART
      End Get
      Set
        _BUSINESS_CART = Value
      End Set
    End Property
    Public Property BUSINESS_CITY As String
      Get
        Return _BUSINESS_CITY
      End Get
      Set
        _BUSINESS_CITY = Value
      End Set
    End Property
    Public Property BUSINESS_COUNTRYID As System.Nullable(Of System.Guid)
      Get
        Return _BUSINESS_COUNTRYID
      End Get
      Set
        _BUSINESS_COUNTRYID = Value
      End Set
    End Property
    Public Property BUSINESS_DONOTMAIL As System.Nullable(Of Boolean)
      Get
        Return _BUSINESS_DONOTMAIL
      End Get
      Set
        _BUSINESS_DONOTMAIL = Value
      End Set
    End Property
    Public Property BUSINESS_DONOTMAILREASONCODEID As System.Nullable(Of System.Guid)
      Get
        Return _BUSINESS_DONOTMAILREASONCODEID
      End Get
      Set
        _BUSINESS_DONOTMAILREASONCODEID = Value
      End Set
    End Property
    Public Property BUSINESS_DPC As String
      Get
        Return _BUSINESS_DPC
      End Get
      Set
        _BUSINESS_DPC = Value
      End Set
    End Property
    Public Property BUSINESS_EMAILADDRESS As String
      Get
        Return _BUSINESS_EMAILADDRESS
      End Get
      Set
        _BUSINESS_EMAILADDRESS = Value
      End Set
    End Property
    Public Property BUSINESS_EMAILADDRESSTYPECODEID As System.Nullable(Of System.Guid)
      Get
        Return _BUSINESS_EMAILADDRESSTYPECODEID
      End Get
      Set
        _BUSINESS_EMAILADDRESSTYPECODEID = Value
      End Set
    End Property
    Public Property BUSINESS_INDUSTRYCODEID As System.Nullable(Of System.Guid)
      Get
        Return _BUSINESS_INDUSTRYCODEID
      End Get
      Set
        _BUSINESS_INDUSTRYCODEID = Value
      End Set
    End Property
    Public Property BUSINESS_LOOKUPID As String
      Get
        Return _BUSINESS_LOOKUPID
      End Get
      Set
        _BUSINESS_LOOKUPID = Value
      End Set
    End Property
    Public Property BUSINESS_LOT As String
      Get
        Return _BUSINESS_LOT
      End Get
      Set
        _BUSINESS_LOT = Value
      End Set
    End Property
    Public Property BUSINESS_NAME As String
      Get
        Return _BUSINESS_NAME
      End Get
      Set
        _BUSINESS_NAME = Value
      End Set
    End Property
    Public Property BUSINESS_NUMEMPLOYEES As System.Nullable(Of Integer)
      Get
        Return _BUSINESS_NUMEMPLOYEES
      End Get
      Set
        _BUSINESS_NUMEMPLOYEES = Value
      End Set
    End Property
    Public Property BUSINESS_NUMSUBSIDIARIES As System.Nullable(Of Integer)
      Get
        Return _BUSINESS_NUMSUBSIDIARIES
      End Get
      Set
        _BUSINESS_NUMSUBSIDIARIES = Value
      End Set
    End Property
    Public Property BUSINESS_PARENTCORPID As System.Nullable(Of System.Guid)
      Get
        Return _BUSINESS_PARENTCORPID
      End Get
      Set
        _BUSINESS_PARENTCORPID = Value
      End Set
    End Property
    Public Property BUSINESS_PHONENUMBER As String
      Get
        Return _BUSINESS_PHONENUMBER
      End Get
      Set
        _BUSINESS_PHONENUMBER = Value
      End Set
    End Property
    Public Property BUSINESS_PHONE_COUNTRYID As System.Nullable(Of System.Guid)
      Get
        Return _BUSINESS_PHONE_COUNTRYID
      End Get
      Set
        _BUSINESS_PHONE_COUNTRYID = Value
      End Set
    End Property
    Public Property BUSINESS_PHONETYPECODEID As System.Nullable(Of System.Guid)
      Get
        Return _BUSINESS_PHONETYPECODEID
      End Get
      Set
        _BUSINESS_PHONETYPECODEID = Value
      End Set
    End Property
    Public Property BUSINESS_RELATIONSHIPTYPECODEID As System.Nullable(Of System.Guid)
      Get
        Return _BUSINESS_RELATIONSHIPTYPECODEID
      End Get
      Set
        _BUSINESS_RELATIONSHIPTYPECODEID = Value
      End Set
    End Property
    Public Property BUSINESS_RECIPROCALTYPECODEID As System.Nullable(Of System.Guid)
      Get
        Return _BUSINESS_RECIPROCALTYPECODEID
      End Get
      Set
        _BUSINESS_RECIPROCALTYPECODEID = Value
      End Set
    End Property
    Public Property BUSINESS_STATEID As System.Nullable(Of System.Guid)
      Get
        Return _BUSINESS_STATEID
      End Get
      Set
        _BUSINESS_STATEID = Value
      End Set
    End Property
    Public Property BUSINESS_WEBADDRESS As String
      Get
        Return _BUSINESS_WEBADDRESS
      End Get
      Set
        _BUSINESS_WEBADDRESS = Value
      End Set
    End Property
    Public Property BUSINESS_POSTCODE As String
      Get
        Return _BUSINESS_POSTCODE
      End Get
      Set
        _BUSINESS_POSTCODE = Value
      End Set
    End Property
    ''' <summary>
    ''' Holds its own GUID, apart from SPOUSE_RELATIONSHIPTYPECODEID. Both keys are written on save,
    ''' so a caller that needs them to agree must set each one.
    ''' </summary>
    Public Property SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST As System.Nullable(Of System.Guid)
      Get
        Return _SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST
      End Get
      Set
        _SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST = Value
      End Set
    End Property
    Public Property SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST As System.Nullable(Of System.Guid)
      Get
        Return _SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST
      End Get
      Set
        _SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST = Value
      End Set
    End Property
    Public Property BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST As System.Nullable(Of System.Guid)
      Get
        Return _BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST
      End Get
      Set
        _BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST = Value
      End Set
    End Property
    Public Property BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST As System.Nullable(Of System.Guid)
      Get
        Return _BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST
      End Get
      Set
        _BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST = Value
      End Set
    End Property
    Public Property BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS As System.Nullable(Of Boolean)
      Get
        Return _BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS
      End Get
      Set
        _BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS = Value
      End Set
    End Property
    ''' <summary>
    ''' Decimal, not nullable, so it cannot express "not set". The default of 100 is what gets saved
    ''' when no value is loaded or assigned.
    ''' </summary>
    Public Property BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR As Decimal
      Get
        Return _BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR
      End Get
      Set
        _BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR = Value
      End Set
    End Property
    Public Property BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As System.Nullable(Of Boolean)
      Get
        Return _BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
      End Get
      Set
        _BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = Value
      End Set
    End Property
    Public Property BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR As Decimal
      Get
        Return _BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR
      End Get
      Set
        _BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR = Value
      End Set
    End Property
    Public Property BUSINESS_PRIMARYRECOGNITIONTYPECODEID As System.Nullable(Of System.Guid)
      Get
        Return _BUSINESS_PRIMARYRECOGNITIONTYPECODEID
      End Get
      Set
        _BUSINESS_PRIMARYRECOGNITIONTYPECODEID = Value
      End Set
    End Property
    Public Property BUSINESS_RECIPROCALRECOGNITIONTYPECODEID As System.Nullable(Of System.Guid)
      Get
        Return _BUSINESS_RECIPROCALRECOGNITIONTYPECODEID
      End Get
      Set
        _BUSINESS_RECIPROCALRECOGNITIONTYPECODEID = Value
      End Set
    End Property
    Public Property BUSINESS_EMAILADDRESSSTARTDATE As System.Nullable(Of Date)
      Get
        Return _BUSINESS_EMAILADDRESSSTARTDATE
      End Get
      Set
        _BUSINESS_EMAILADDRESSSTARTDATE = Value
      End Set
    End Property
    Public Property SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS As System.Nullable(Of Boolean)
      Get
        Return _SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS
      End Get
      Set
        _SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS = Value
      End Set
    End Property
    Public Property SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR As Decimal
      Get
        Return _SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR
      End Get
      Set
        _SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR = Value
      End Set
    End Property
    Public Property SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As System.Nullable(Of Boolean)
      Get
        Return _SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
      End Get
      Set
        _SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = Value
      End Set
    End Property
    Public Property SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR As Decimal
      Get
        Return _SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR
      End Get
      Set
        _SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR = Value
      End Set
    End Property
    Public Property SPOUSE_PRIMARYRECOGNITIONTYPECODEID As System.Nullable(Of System.Guid)
      Get
        Return _SPOUSE_PRIMARYRECOGNITIONTYPECODEID
      End Get
      Set
        _SPOUSE_PRIMARYRECOGNITIONTYPECODEID = Value
      End Set
    End Property
    Public Property SPOUSE_RECIPROCALRECOGNITIONTYPECODEID As System.Nullable(Of System.Guid)
      Get
        Return _SPOUSE_RECIPROCALRECOGNITIONTYPECODEID
      End Get
      Set
        _SPOUSE_RECIPROCALRECOGNITIONTYPECODEID = Value
      End Set
    End Property
    Public Property SPOUSE_IMPORTLOOKUPID As String
      Get
        Return _SPOUSE_IMPORTLOOKUPID
      End Get
      Set
        _SPOUSE_IMPORTLOOKUPID = Value
      End Set
    End Property
    ''' <summary>
    ''' Ties this model to its form by returning the SpecId of ConstituentUpdateBatchRowAddForm. The
    ''' value is fixed and does not depend on instance state.
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID As Guid
      Get
        Return ConstituentUpdateBatchRowAddForm.SpecId
      End Get
    End Property
    ''' <summary>
    ''' The public save entry point. It delegates entirely to BuildDataFormItemForSave and returns a
    ''' newly built item on every call.
    ''' </summary>
    Public Overrides Function ToDataFormItem() As DataFormItem
      Return BuildDataFormItemForSave
    End Function
    ''' <summary>
    ''' Copies values from an untyped item into the typed fields, one key at a time. Keys are
    ''' independent, so the order of the blocks does not affect the result. A key that is missing
    ''' leaves its field unchanged. This lets the method overlay a partial item onto defaults or
    ''' onto values set earlier.
    ''' </summary>
    Friend Sub SetValues(dfi As DataFormItem)
      ' A Nothing item is a no-op, so every constructor can call this method without checking its
      ' argument first.
      If dfi Is Nothing Then Exit Sub
      ' oValue and dfv are shared by every hand-parsed block that follows. Each block resets them
      ' before use so that no value carries over from the previous key.
      Dim oValue As Object = Nothing
      Dim dfv As DataFormFieldValue = Nothing
      Dim sValue As String

      ' Clearing dfv and oValue first means that a TryGetValue returning False cannot leave the
      ' previous key's value to be misread as this one's.
      oValue = Nothing
      dfv = Nothing
      ' Integer keys are hand-parsed rather than passed to TryGetValueForPropertyAssignment. The
      ' incoming value may arrive either as text or as a typed number, and each form takes its own
      ' branch below.
      If dfi.TryGetValue("SEQUENCE", dfv) Then
        If dfv IsNot Nothing Then
          oValue = dfv.Value
          If (oValue IsNot Nothing) AndAlso (oValue IsNot DBNull.Value) Then
            If TypeOf (oValue) Is String Then
              ' String branch: text from a data list is converted with DataListStringValueToInt
              ' before assignment. For example, the text "3" becomes SEQUENCE = 3.
              Me.SEQUENCE = DataListUtility.DataListStringValueToInt(CStr(oValue))
            Else
              ' Non-string branch: the Object is converted late-bound to Nullable(Of Integer). A
              ' value that cannot convert raises an exception at run time instead of being
              ' skipped.
              Me.SEQUENCE = oValue
            End If
          End If
        End If
      End If
      ' GUID keys use a non-nullable local seeded with Guid.Empty. After a True return, whatever
      ' the local holds is stored with HasValue set, and that includes Guid.Empty.
      Dim oPRIMARYRECORDID As System.Guid = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("PRIMARYRECORDID", oPRIMARYRECORDID) Then
        Me.PRIMARYRECORDID = oPRIMARYRECORDID
      End If
      ' The type code is read as a Byte and then cast to the enum. For example, 2 becomes
      ' Household and 3 becomes Constituent_Group. The cast does not validate, so an out-of-range
      ' byte such as 7 is stored as an unnamed enum value.
      Dim oCONSTITUENTTYPECODE As Byte = 0
      If dfi.TryGetValueForPropertyAssignment("CONSTITUENTTYPECODE", oCONSTITUENTTYPECODE) Then
        Me.CONSTITUENTTYPECODE = CType(oCONSTITUENTTYPECODE, CONSTITUENTTYPECODEVALUES)
      End If


      oValue = Nothing
      dfv = Nothing
      ' FuzzyDate keys are hand-parsed so that an absent or DBNull value leaves the
      ' pre-initialized field in place instead of replacing it.
      If dfi.TryGetValue("BIRTHDATE", dfv) Then
        If dfv IsNot Nothing Then
          oValue = dfv.Value
          ' If the field has no value, we end up in here, as the value is DBNull.Value
          'Special case: the value of the property in an add form data model is always pre-initialized
          If (oValue IsNot Nothing) AndAlso (oValue IsNot DBNull.Value) Then
            ' Text values go through DataListStringValueToFuzzyDate. Any other non-DBNull value is
            ' assigned late-bound and must already convert to FuzzyDate.
            If TypeOf (oValue) Is String Then
              Me.BIRTHDATE = DataListUtility.DataListStringValueToFuzzyDate(CStr(oValue))
            Else
              Me.BIRTHDATE = oValue
            End If
          End If
        End If
      End If

      ' String keys use a local that starts as Nothing. A True return can still assign Nothing or
      ' an empty string, overwriting any earlier value.
      Dim oFIRSTNAME As String = Nothing
      If dfi.TryGetValueForPropertyAssignment("FIRSTNAME", oFIRSTNAME) Then
        Me.FIRSTNAME = oFIRSTNAME
      End If

      Dim oGENDERCODE As Byte = 0
      If dfi.TryGetValueForPropertyAssignment("GENDERCODE", oGENDERCODE) Then
        Me.GENDERCODE = CType(oGENDERCODE, GENDERCODEVALUES)
      End If

      ' In Visual Basic, a Boolean initialized with Nothing is False. When the key is found, the
      ' nullable property always ends up with a value, True or False, and never Nothing.
      Dim oGIVESANONYMOUSLY As System.Boolean = Nothing
      If dfi.TryGetValueForPropertyAssignment("GIVESANONYMOUSLY", oGIVESANONYMOUSLY) Then
        Me.GIVESANONYMOUSLY = oGIVESANONYMOUSLY
      End If
      ' KEYNAME, LOOKUP_ID and the name fields that follow share the plain string pattern. Only a
      ' True return from TryGetValueForPropertyAssignment changes the property.
      Dim oKEYNAME As String = Nothing
      If dfi.TryGetValueForPropertyAssignment("KEYNAME", oKEYNAME) Then
        Me.KEYNAME = oKEYNAME
      End If
      Dim oLOOKUP_ID As String = Nothing
      If dfi.TryGetValueForPropertyAssignment("LOOKUP_ID", oLOOKUP_ID) Then
        Me.LOOKUP_ID = oLOOKUP_ID
      End If
      Dim oMAIDENNAME As String = Nothing
      If dfi.TryGetValueForPropertyAssignment("MAIDENNAME", oMAIDENNAME) Then
        Me.MAIDENNAME = oMAIDENNAME
      End If
      Dim oMIDDLENAME As String = Nothing
      If dfi.TryGetValueForPropertyAssignment("MIDDLENAME", oMIDDLENAME) Then
        Me.MIDDLENAME = oMIDDLENAME
      End If
      Dim oNICKNAME As String = Nothing
      If dfi.TryGetValueForPropertyAssignment("NICKNAME", oNICKNAME) Then
        Me.NICKNAME = oNICKNAME
      End If
      Dim oSUFFIXCODEID As System.Guid = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("SUFFIXCODEID", oSUFFIXCODEID) Then
        Me.SUFFIXCODEID = oSUFFIXCODEID
      End If
      Dim oTITLECODEID As System.Guid = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("TITLECODEID", oTITLECODEID) Then
        Me.TITLECODEID = oTITLECODEID
      End If
      Dim oWEBADDRESS As String = Nothing
      If dfi.TryGetValueForPropertyAssignment("WEBADDRESS", oWEBADDRESS) Then
        Me.WEBADDRESS = oWEBADDRESS
      End If

      ' Collection keys are converted into arrays of nested item objects. The existing array is
      ' left untouched unless the key is present, non-DBNull and has a non-Nothing Items.
      oValue = Nothing
      dfv = Nothing
      If dfi.TryGetValue("ALTERNATELOOKUPIDS", dfv) Then
        If dfv IsNot Nothing Then
          oValue = dfv.Value
          If (oValue IsNot Nothing) AndAlso (oValue IsNot DBNull.Value) Then
            ' Items is resolved late-bound at run time, so the stored value must expose an Items
            ' member. Each element of Items must be a DataFormItem for the cast in the loop to
            ' succeed.
            oValue = oValue.Items
            If oValue IsNot Nothing Then
              ' Elements keep their incoming order. For example, an Items list of three entries
              ' produces a three-element array with entry 0 first. An empty Items produces a
              ' zero-length array, not Nothing.
              Dim newList As New List(Of ALTERNATELOOKUPIDS_DATAITEM)
              For Each newItem As DataFormItem In oValue
                Dim newDataItem As New ALTERNATELOOKUPIDS_DATAITEM
                newDataItem.SetValues(newItem)
                newList.Add(newDataItem)
              Next
              ' The new array replaces ALTERNATELOOKUPIDS outright. Any items held before the load
              ' are discarded rather than merged.
              oValue = newList.ToArray
              Me.ALTERNATELOOKUPIDS = oValue
            End If
          End If
        End If
      End If

      oValue = Nothing
      dfv = Nothing
      ' Same conversion as ALTERNATELOOKUPIDS, using SECURITYATTRIBUTES_DATAITEM. Each element's
      ' SetValues reads only CONSTIT_SECURITY_ATTRIBUTEID.
      If dfi.TryGetValue("SECURITYATTRIBUTES", dfv) Then
        If dfv IsNot Nothing Then
          oValue = dfv.Value
          If (oValue IsNot Nothing) AndAlso (oValue IsNot DBNull.Value) Then
            oValue = oValue.Items
            If oValue IsNot Nothing Then
              Dim newList As New List(Of SECURITYATTRIBUTES_DATAITEM)
              For Each newItem As DataFormItem In oValue
                Dim newDataItem As New SECURITYATTRIBUTES_DATAITEM
                newDataItem.SetValues(newItem)
                newList.Add(newDataItem)
              Next
              oValue = newList.ToArray
              Me.SECURITYATTRIBUTES = oValue
            End If
          End If
        End If
      End If
      ' Follows the Boolean pattern. A found key always yields True or False, never Nothing.
      Dim oDECEASED As System.Boolean = Nothing
      If dfi.TryGetValueForPropertyAssignment("DECEASED", oDECEASED) Then
        Me.DECEASED = oDECEASED
      End If

      oValue = Nothing
      dfv = Nothing
      ' Handled like BIRTHDATE, so a missing or DBNull DECEASEDDATE keeps the pre-initialized
      ' FuzzyDate.
      If dfi.TryGetValue("DECEASEDDATE", dfv) Then
        If dfv IsNot Nothing Then
          oValue = dfv.Value
          ' If the field has no value, we end up in here, as the value is DBNull.Value
          'Special case: the value of the property in an add form data model is always pre-initialized
          If (oValue IsNot Nothing) AndAlso (oValue IsNot DBNull.Value) Then
            If TypeOf (oValue) Is String Then
              Me.DECEASEDDATE = DataListUtility.DataListStringValueToFuzzyDate(CStr(oValue))
            Else
              Me.DECEASEDDATE = oValue
            End If
          End If
        End If
      End If
      Dim oCONSTITUENT_SITEID As System.Guid = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("CONSTITUENT_SITEID", oCONSTITUENT_SITEID) Then
        Me.CONSTITUENT_SITEID = oCONSTITUENT_SITEID
      End If

      oValue = Nothing
      dfv = Nothing
      ' INTERESTS are rebuilt as INTERESTS_DATAITEM objects, each loading
      ' CONSTITUENTINTERESTCODEID and NOTE from its own item.
      If dfi.TryGetValue("INTERESTS", dfv) Then
        If dfv IsNot Nothing Then
          oValue = dfv.Value
          If (oValue IsNot Nothing) AndAlso (oValue IsNot DBNull.Value) Then
            oValue = oValue.Items
            If oValue IsNot Nothing Then
              Dim newList As New List(Of INTERESTS_DATAITEM)
              For Each newItem As DataFormItem In oValue
                Dim newDataItem As New INTERESTS_DATAITEM
                newDataItem.SetValues(newItem)
                newList.Add(newDataItem)
              Next
              oValue = newList.ToArray
              Me.INTERESTS = oValue
            End If
          End If
        End If
      End If
      Dim oPROSPECTMANAGERFUNDRAISERID As System.Guid = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("PROSPECTMANAGERFUNDRAISERID", oPROSPECTMANAGERFUNDRAISERID) Then
        Me.PROSPECTMANAGERFUNDRAISERID = oPROSPECTMANAGERFUNDRAISERID
      End If

      oValue = Nothing
      dfv = Nothing
      ' ADDRESSES items are the widest nested type. Each one runs the full
      ' ADDRESSES_DATAITEM.SetValues, including its own MonthDay and integer parsing.
      If dfi.TryGetValue("ADDRESSES", dfv) Then
        If dfv IsNot Nothing Then
          oValue = dfv.Value
          If (oValue IsNot Nothing) AndAlso (oValue IsNot DBNull.Value) Then
            oValue = oValue.Items
            If oValue IsNot Nothing Then
              Dim newList As New List(Of ADDRESSES_DATAITEM)
              For Each newItem As DataFormItem In oValue
                Dim newDataItem As New ADDRESSES_DATAITEM
                newDataItem.SetValues(newItem)
                newList.Add(newDataItem)
              Next
              oValue = newList.ToArray
              Me.ADDRESSES = oValue
            End If
          End If
        End If
      End If

      oValue = Nothing
      dfv = Nothing
      ' PHONES items parse MonthDay, HourMinute and integer values inside
      ' PHONES_DATAITEM.SetValues. This block only builds the array around them.
      If dfi.TryGetValue("PHONES", dfv) Then
        If dfv IsNot Nothing Then
          oValue = dfv.Value
          If (oValue IsNot Nothing) AndAlso (oValue IsNot DBNull.Value) Then
            oValue = oValue.Items
            If oValue IsNot Nothing Then
              Dim newList As New List(Of PHONES_DATAITEM)
              For Each newItem As DataFormItem In oValue
                Dim newDataItem As New PHONES_DATAITEM
                newDataItem.SetValues(newItem)
                newList.Add(newDataItem)
              Next
              oValue = newList.ToArray
              Me.PHONES = oValue
            End If
          End If
        End If
      End If

      oValue = Nothing
      dfv = Nothing
      ' EMAILADDRESSES are rebuilt in the same way. Each element reads its own SEQUENCE with the
      ' string-or-typed integer pattern.
      If dfi.TryGetValue("EMAILADDRESSES", dfv) Then
        If dfv IsNot Nothing Then
          oValue = dfv.Value
          If (oValue IsNot Nothing) AndAlso (oValue IsNot DBNull.Value) Then
            oValue = oValue.Items
            If oValue IsNot Nothing Then
              Dim newList As New List(Of EMAILADDRESSES_DATAITEM)
              For Each newItem As DataFormItem In oValue
                Dim newDataItem As New EMAILADDRESSES_DATAITEM
                newDataItem.SetValues(newItem)
                newList.Add(newDataItem)
              Next
              oValue = newList.ToArray
              Me.EMAILADDRESSES = oValue
            End If
          End If
        End If
      End If

      oValue = Nothing
      dfv = Nothing
      ' CONSTITUENCIES elements carry a code GUID and two nullable dates. The array is replaced
      ' only when the key supplies a non-DBNull collection with Items.
      If dfi.TryGetValue("CONSTITUENCIES", dfv) Then
        If dfv IsNot Nothing Then
          oValue = dfv.Value
          If (oValue IsNot Nothing) AndAlso (oValue IsNot DBNull.Value) Then
            oValue = oValue.Items
            If oValue IsNot Nothing Then
              Dim newList As New List(Of CONSTITUENCIES_DATAITEM)
              For Each newItem As DataFormItem In oValue
                Dim newDataItem As New CONSTITUENCIES_DATAITEM
                newDataItem.SetValues(newItem)
                newList.Add(newDataItem)
              Next
              oValue = newList.ToArray
              Me.CONSTITUENCIES = oValue
            End If
          End If
        End If
      End If
      Dim oGROUPTYPEID As System.Guid = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("GROUPTYPEID", oGROUPTYPEID) Then
        Me.GROUPTYPEID = oGROUPTYPEID
      End If
      Dim oGROUPDESCRIPTION As String = Nothing
      If dfi.TryGetValueForPropertyAssignment("GROUPDESCRIPTION", oGROUPDESCRIPTION) Then
        Me.GROUPDESCRIPTION = oGROUPDESCRIPTION
      End If
      ' A Nullable(Of Date) local with no initializer starts as Nothing. After a True return the
      ' property may therefore receive either a date or Nothing.
      Dim oGROUPSTARTDATE As System.Nullable(Of Date)
      If dfi.TryGetValueForPropertyAssignment("GROUPSTARTDATE", oGROUPSTARTDATE) Then
        Me.GROUPSTARTDATE = oGROUPSTARTDATE
      End If
      Dim oORG_INDUSTRYCODEID As System.Guid = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("ORG_INDUSTRYCODEID", oORG_INDUSTRYCODEID) Then
        Me.ORG_INDUSTRYCODEID = oORG_INDUSTRYCODEID
      End If

      oValue = Nothing
      dfv = Nothing
      ' The ORG_ counts are hand-parsed like SEQUENCE. A missing or DBNull value keeps the
      ' initializer's 0, while text such as "250" becomes 250 through DataListStringValueToInt.
      If dfi.TryGetValue("ORG_NUMEMPLOYEES", dfv) Then
        If dfv IsNot Nothing Then
          oValue = dfv.Value
         ' If the field has no value, we end up in here, as the value is DBNull.Value
          'Special case: the value of the property in an add form data model is always pre-initialized
          If (oValue IsNot Nothing) AndAlso (oValue IsNot DBNull.Value) Then
            If TypeOf (oValue) Is String Then
              Me.ORG_NUMEMPLOYEES = DataListUtility.DataListStringValueToInt(CStr(oValue))
            Else
              Me.ORG_NUMEMPLOYEES = oValue
            End If
          End If
        End If
      End If

      oValue = Nothing
      dfv = Nothing
      If dfi.TryGetValue("ORG_NUMSUBSIDIARIES", dfv) Then
        If dfv IsNot Nothing Then
          oValue = dfv.Value
         ' If the field has no value, we end up in here, as the value is DBNull.Value
          'Special case: the value of the property in an add form data model is always pre-initialized
          If (oValue IsNot Nothing) AndAlso (oValue IsNot DBNull.Value) Then
            If TypeOf (oValue) Is String Then
              Me.ORG_NUMSUBSIDIARIES = DataListUtility.DataListStringValueToInt(CStr(oValue))
            Else
              Me.ORG_NUMSUBSIDIARIES = oValue
            End If
          End If
        End If
      End If
      Dim oORG_PARENTCORPID As System.Guid = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("ORG_PARENTCORPID", oORG_PARENTCORPID) Then
        Me.ORG_PARENTCORPID = oORG_PARENTCORPID
      End If
      Dim oMARITALSTATUSCODEID As System.Guid = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("MARITALSTATUSCODEID", oMARITALSTATUSCODEID) Then
        Me.MARITALSTATUSCODEID = oMARITALSTATUSCODEID
      End If
      ' Each spouse scalar follows the same per-type pattern as its primary-constituent
      ' counterpart, under SPOUSE_-prefixed keys.
      Dim oSPOUSE_ID As System.Guid = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("SPOUSE_ID", oSPOUSE_ID) Then
        Me.SPOUSE_ID = oSPOUSE_ID
      End If
      Dim oSPOUSE_TITLECODEID As System.Guid = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("SPOUSE_TITLECODEID", oSPOUSE_TITLECODEID) Then
        Me.SPOUSE_TITLECODEID = oSPOUSE_TITLECODEID
      End If
      Dim oSPOUSE_FIRSTNAME As String = Nothing
      If dfi.TryGetValueForPropertyAssignment("SPOUSE_FIRSTNAME", oSPOUSE_FIRSTNAME) Then
        Me.SPOUSE_FIRSTNAME = oSPOUSE_FIRSTNAME
      End If
      Dim oSPOUSE_NICKNAME As String = Nothing
      If dfi.TryGetValueForPropertyAssignment("SPOUSE_NICKNAME", oSPOUSE_NICKNAME) Then
        Me.SPOUSE_NICKNAME = oSPOUSE_NICKNAME
      End If
      Dim oSPOUSE_MIDDLENAME As String = Nothing
      If dfi.TryGetValueForPropertyAssignment("SPOUSE_MIDDLENAME", oSPOUSE_MIDDLENAME) Then
        Me.SPOUSE_MIDDLENAME = oSPOUSE_MIDDLENAME
      End If
      Dim oSPOUSE_MAIDENNAME As String = Nothing
      If dfi.TryGetValueForPropertyAssignment("SPOUSE_MAIDENNAME", oSPOUSE_MAIDENNAME) Then
        Me.SPOUSE_MAIDENNAME = oSPOUSE_MAIDENNAME
      End If
      Dim oSPOUSE_LASTNAME As String = Nothing
      If dfi.TryGetValueForPropertyAssignment("SPOUSE_LASTNAME", oSPOUSE_LASTNAME) Then
        Me.SPOUSE_LASTNAME = oSPOUSE_LASTNAME
      End If
      Dim oSPOUSE_SUFFIXCODEID As System.Guid = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("SPOUSE_SUFFIXCODEID", oSPOUSE_SUFFIXCODEID) Then
        Me.SPOUSE_SUFFIXCODEID = oSPOUSE_SUFFIXCODEID
      End If

      oValue = Nothing
      dfv = Nothing
      ' Keeps the pre-initialized spouse birth date when the key is absent or DBNull. Text is
      ' parsed with DataListStringValueToFuzzyDate.
      If dfi.TryGetValue("SPOUSE_BIRTHDATE", dfv) Then
        If dfv IsNot Nothing Then
          oValue = dfv.Value
          ' If the field has no value, we end up in here, as the value is DBNull.Value
          'Special case: the value of the property in an add form data model is always pre-initialized
          If (oValue IsNot Nothing) AndAlso (oValue IsNot DBNull.Value) Then
            If TypeOf (oValue) Is String Then
              Me.SPOUSE_BIRTHDATE = DataListUtility.DataListStringValueToFuzzyDate(CStr(oValue))
            Else
              Me.SPOUSE_BIRTHDATE = oValue
            End If
          End If
        End If
      End If

      ' Read as a Byte and cast to SPOUSE_GENDERCODEVALUES. For example, 1 becomes Male and 2
      ' becomes Female, with no range check on other values.
      Dim oSPOUSE_GENDERCODE As Byte = 0
      If dfi.TryGetValueForPropertyAssignment("SPOUSE_GENDERCODE", oSPOUSE_GENDERCODE) Then
        Me.SPOUSE_GENDERCODE = CType(oSPOUSE_GENDERCODE, SPOUSE_GENDERCODEVALUES)
      End If
      Dim oSPOUSE_LOOKUPID As String = Nothing
      If dfi.TryGetValueForPropertyAssignment("SPOUSE_LOOKUPID", oSPOUSE_LOOKUPID) Then
        Me.SPOUSE_LOOKUPID = oSPOUSE_LOOKUPID
      End If
      Dim oSPOUSE_RELATIONSHIPTYPECODEID As System.Guid = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("SPOUSE_RELATIONSHIPTYPECODEID", oSPOUSE_RELATIONSHIPTYPECODEID) Then
        Me.SPOUSE_RELATIONSHIPTYPECODEID = oSPOUSE_RELATIONSHIPTYPECODEID
      End If
      Dim oSPOUSE_RECIPROCALTYPECODEID As System.Guid = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("SPOUSE_RECIPROCALTYPECODEID", oSPOUSE_RECIPROCALTYPECODEID) Then
        Me.SPOUSE_RECIPROCALTYPECODEID = oSPOUSE_RECIPROCALTYPECODEID
      End If
      ' The BUSINESS_ scalars are read in the same order as their fields are declared. Each one is
      ' independent, so a partial item fills only the keys it contains.
      Dim oBUSINESS_ID As System.Guid = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("BUSINESS_ID", oBUSINESS_ID) Then
        Me.BUSINESS_ID = oBUSINESS_ID
      End If
      Dim oBUSINESS_ADDRESSBLOCK As String = Nothing
      If dfi.TryGetValueForPropertyAssignment("BUSINESS_ADDRESSBLOCK", oBUSINESS_ADDRESSBLOCK) Then
        Me.BUSINESS_ADDRESSBLOCK = oBUSINESS_ADDRESSBLOCK
      End If
      Dim oBUSINESS_ADDRESSTYPECODEID As System.Guid = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("BUSINESS_ADDRESSTYPECODEID", oBUSINESS_ADDRESSTYPECODEID) Then
        Me.BUSINESS_ADDRESSTYPECODEID = oBUSINESS_ADDRESSTYPECODEID
      End If
      Dim oBUSINESS_CART As String = Nothing
      If dfi.TryGetValueForPropertyAssignment("BUSINESS_CART", oBUSINESS_CART) Then
        Me.BUSINESS_CART = oBUSINESS_CART
      End If
      Dim oBUSINESS_CITY As String = Nothing
      If dfi.TryGetValueForPropertyAssignment("BUSINESS_CITY", oBUSINESS_CITY) Then
        Me.BUSINESS_CITY = oBUSINESS_CITY
      End If
      Dim oBUSINESS_COUNTRYID As System.Guid = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("BUSINESS_COUNTRYID", oBUSINESS_COUNTRYID) Then
        Me.BUSINESS_COUNTRYID = oBUSINESS_COUNTRYID
      End If
      Dim oBUSINESS_DONOTMAIL As System.Boolean = Nothing
      If dfi.TryGetValueForPropertyAssignment("BUSINESS_DONOTMAIL", oBUSINESS_DONOTMAIL) Then
        Me.BUSINESS_DONOTMAIL = oBUSINESS_DONOTMAIL
      End If
      Dim oBUSINESS_DONOTMAILREASONCODEID As System.Guid = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("BUSINESS_DONOTMAILREASONCODEID", oBUSINESS_DONOTMAILREASONCODEID) Then
        Me.BUSINESS_DONOTMAILREASONCODEID = oBUSINESS_DONOTMAILREASONCODEID
      End If
      Dim oBUSINESS_DPC As String = Nothing
      If dfi.TryGetValueForPropertyAssignment("BUSINESS_DPC", oBUSINESS_DPC) Then
        Me.BUSINESS_DPC = oBUSINESS_DPC
      End If
      Dim oBUSINESS_EMAILADDRESS As String = Nothing
      If dfi.TryGetValueForPropertyAssignment("BUSINESS_EMAILADDRESS", oBUSINESS_EMAILADDRESS) Then
        Me.BUSINESS_EMAILADDRESS = oBUSINESS_EMAILADDRESS
      End If
      Dim oBUSINESS_EMAILADDRESSTYPECODEID As System.Guid = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("BUSINESS_EMAILADDRESSTYPECODEID", oBUSINESS_EMAILADDRESSTYPECODEID) Then
        Me.BUSINESS_EMAILADDRESSTYPECODEID = oBUSINESS_EMAILADDRESSTYPECODEID
      End If
      Dim oBUSINESS_INDUSTRYCODEID As System.Guid = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("BUSINESS_INDUSTRYCODEID", oBUSINESS_INDUSTRYCODEID) Then
        Me.BUSINESS_INDUSTRYCODEID = oBUSINESS_INDUSTRYCODEID
      End If
      Dim oBUSINESS_LOOKUPID As String = Nothing
      If dfi.TryGetValueForPropertyAssignment("BUSINESS_LOOKUPID", oBUSINESS_LOOKUPID) Then
        Me.BUSINESS_LOOKUPID = oBUSINESS_LOOKUPID
      End If
      Dim oBUSINESS_LOT As String = Nothing
      If dfi.TryGetValueForPropertyAssignment("BUSINESS_LOT", oBUSINESS_LOT) Then
        Me.BUSINESS_LOT = oBUSINESS_LOT
      End If
      Dim oBUSINESS_NAME As String = Nothing
      If dfi.TryGetValueForPropertyAssignment("BUSINESS_NAME", oBUSINESS_NAME) Then
        Me.BUSINESS_NAME = oBUSINESS_NAME
      End If

      oValue = Nothing
      dfv = Nothing
      ' The business counts follow the ORG_ counts exactly, so an absent value keeps the default
      ' of 0.
      If dfi.TryGetValue("BUSINESS_NUMEMPLOYEES", dfv) Then
        If dfv IsNot Nothing Then
          oValue = dfv.Value
         ' If the field has no value, we end up in here, as the value is DBNull.Value
          'Special case: the value of the property in an add form data model is always pre-initialized
          If (oValue IsNot Nothing) AndAlso (oValue IsNot DBNull.Value) Then
            If TypeOf (oValue) Is String Then
              Me.BUSINESS_NUMEMPLOYEES = DataListUtility.DataListStringValueToInt(CStr(oValue))
            Else
              Me.BUSINESS_NUMEMPLOYEES = oValue
            End If
          End If
        End If
      End If

      oValue = Nothing
      dfv = Nothing
      If dfi.TryGetValue("BUSINESS_NUMSUBSIDIARIES", dfv) Then
        If dfv IsNot Nothing Then
          oValue = dfv.Value
         ' If the field has no value, we end up in here, as the value is DBNull.Value
          'Special case: the value of the property in an add form data model is always pre-initialized
          If (oValue IsNot Nothing) AndAlso (oValue IsNot DBNull.Value) Then
            If TypeOf (oValue) Is String Then
              Me.BUSINESS_NUMSUBSIDIARIES = DataListUtility.DataListStringValueToInt(CStr(oValue))
            Else
              Me.BUSINESS_NUMSUBSIDIARIES = oValue
            End If
          End If
        End If
      End If
      Dim oBUSINESS_PARENTCORPID As System.Guid = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("BUSINESS_PARENTCORPID", oBUSINESS_PARENTCORPID) Then
        Me.BUSINESS_PARENTCORPID = oBUSINESS_PARENTCORPID
      End If
      Dim oBUSINESS_PHONENUMBER As String = Nothing
      If dfi.TryGetValueForPropertyAssignment("BUSINESS_PHONENUMBER", oBUSINESS_PHONENUMBER) Then
        Me.BUSINESS_PHONENUMBER = oBUSINESS_PHONENUMBER
      End If
      Dim oBUSINESS_PHONE_COUNTRYID As System.Guid = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("BUSINESS_PHONE_COUNTRYID", oBUSINESS_PHONE_COUNTRYID) Then
        Me.BUSINESS_PHONE_COUNTRYID = oBUSINESS_PHONE_COUNTRYID
      End If
      Dim oBUSINESS_PHONETYPECODEID As System.Guid = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("BUSINESS_PHONETYPECODEID", oBUSINESS_PHONETYPECODEID) Then
        Me.BUSINESS_PHONETYPECODEID = oBUSINESS_PHONETYPECODEID
      End If
      Dim oBUSINESS_RELATIONSHIPTYPECODEID As System.Guid = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("BUSINESS_RELATIONSHIPTYPECODEID", oBUSINESS_RELATIONSHIPTYPECODEID) Then
        Me.BUSINESS_RELATIONSHIPTYPECODEID = oBUSINESS_RELATIONSHIPTYPECODEID
      End If
      Dim oBUSINESS_RECIPROCALTYPECODEID As System.Guid = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("BUSINESS_RECIPROCALTYPECODEID", oBUSINESS_RECIPROCALTYPECODEID) Then
        Me.BUSINESS_RECIPROCALTYPECODEID = oBUSINESS_RECIPROCALTYPECODEID
      End If
      Dim oBUSINESS_STATEID As System.Guid = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("BUSINESS_STATEID", oBUSINESS_STATEID) Then
        Me.BUSINESS_STATEID = oBUSINESS_STATEID
      End If
      Dim oBUSINESS_WEBADDRESS As String = Nothing
      If dfi.TryGetValueForPropertyAssignment("BUSINESS_WEBADDRESS", oBUSINESS_WEBADDRESS) Then
        Me.BUSINESS_WEBADDRESS = oBUSINESS_WEBADDRESS
      End If
      Dim oBUSINESS_POSTCODE As String = Nothing
      If dfi.TryGetValueForPropertyAssignment("BUSINESS_POSTCODE", oBUSINESS_POSTCODE) Then
        Me.BUSINESS_POSTCODE = oBUSINESS_POSTCODE
      End If
      ' SIMPLELIST keys are read on their own, with no fallback to the non-SIMPLELIST keys. An
      ' item that carries only one of the pair fills only that property.
      Dim oSPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST As System.Guid = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST", oSPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST) Then
        Me.SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST = oSPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST
      End If
      Dim oSPOUSE_RECIPROCALTYPECODEIDSIMPLELIST As System.Guid = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST", oSPOUSE_RECIPROCALTYPECODEIDSIMPLELIST) Then
        Me.SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST = oSPOUSE_RECIPROCALTYPECODEIDSIMPLELIST
      End If
      Dim oBUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST As System.Guid = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST", oBUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST) Then
        Me.BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST = oBUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST
      End If
      Dim oBUSINESS_RECIPROCALTYPECODEIDSIMPLELIST As System.Guid = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST", oBUSINESS_RECIPROCALTYPECODEIDSIMPLELIST) Then
        Me.BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST = oBUSINESS_RECIPROCALTYPECODEIDSIMPLELIST
      End If
      Dim oBUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS As System.Boolean = Nothing
      If dfi.TryGetValueForPropertyAssignment("BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS", oBUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS) Then
        Me.BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS = oBUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS
      End If

      oValue = Nothing
      dfv = Nothing
      ' Match factors are parsed with DataListStringValueToDec when they arrive as text, for
      ' example "50" becomes 50D. A missing or DBNull value keeps the default of 100.
      If dfi.TryGetValue("BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR", dfv) Then
        If dfv IsNot Nothing Then
          oValue = dfv.Value
          If (oValue IsNot Nothing) AndAlso (oValue IsNot DBNull.Value) Then
            If TypeOf (oValue) Is String Then
              Me.BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(CStr(oValue))
            Else
              Me.BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR = oValue
            End If
          End If
        End If
      End If

      Dim oBUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As System.Boolean = Nothing
      If dfi.TryGetValueForPropertyAssignment("BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", oBUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS) Then
        Me.BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = oBUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
      End If

      oValue = Nothing
      dfv = Nothing
      If dfi.TryGetValue("BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR", dfv) Then
        If dfv IsNot Nothing Then
          oValue = dfv.Value
          If (oValue IsNot Nothing) AndAlso (oValue IsNot DBNull.Value) Then
            If TypeOf (oValue) Is String Then
              Me.BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(CStr(oValue))
            Else
              Me.BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR = oValue
            End If
          End If
        End If
      End If
      Dim oBUSINESS_PRIMARYRECOGNITIONTYPECODEID As System.Guid = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("BUSINESS_PRIMARYRECOGNITIONTYPECODEID", oBUSINESS_PRIMARYRECOGNITIONTYPECODEID) Then
        Me.BUSINESS_PRIMARYRECOGNITIONTYPECODEID = oBUSINESS_PRIMARYRECOGNITIONTYPECODEID
      End If
      Dim oBUSINESS_RECIPROCALRECOGNITIONTYPECODEID As System.Guid = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("BUSINESS_RECIPROCALRECOGNITIONTYPECODEID", oBUSINESS_RECIPROCALRECOGNITIONTYPECODEID) Then
        Me.BUSINESS_RECIPROCALRECOGNITIONTYPECODEID = oBUSINESS_RECIPROCALRECOGNITIONTYPECODEID
      End If
      ' Uses the Nothing-initialized nullable date local, so a found key may set
      ' BUSINESS_EMAILADDRESSSTARTDATE to either a date or Nothing.
      Dim oBUSINESS_EMAILADDRESSSTARTDATE As System.Nullable(Of Date)
      If dfi.TryGetValueForPropertyAssignment("BUSINESS_EMAILADDRESSSTARTDATE", oBUSINESS_EMAILADDRESSSTARTDATE) Then
        Me.BUSINESS_EMAILADDRESSSTARTDATE = oBUSINESS_EMAILADDRESSSTARTDATE
      End If
      Dim oSPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS As System.Boolean = Nothing
      If dfi.TryGetValueForPropertyAssignment("SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS", oSPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS) Then
        Me.SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS = oSPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS
      End If

      oValue = Nothing
      dfv = Nothing
      If dfi.TryGetValue("SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR", dfv) Then
        If dfv IsNot Nothing Then
          oValue = dfv.Value
          If (oValue IsNot Nothing) AndAlso (oValue IsNot DBNull.Value) Then
            If TypeOf (oValue) Is String Then
              Me.SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(CStr(oValue))
            Else
              Me.SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR = oValue
            End If
          End If
        End If
      End If

      Dim oSPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As System.Boolean = Nothing
      If dfi.TryGetValueForPropertyAssignment("SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", oSPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS) Then
        Me.SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = oSPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
      End If

      oValue = Nothing
      dfv = Nothing
      If dfi.TryGetValue("SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR", dfv) Then
        If dfv IsNot Nothing Then
          oValue = dfv.Value
          If (oValue IsNot Nothing) AndAlso (oValue IsNot DBNull.Value) Then
            If TypeOf (oValue) Is String Then
              Me.SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(CStr(oValue))
            Else
              Me.SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR = oValue
            End If
          End If
        End If
      End If
      Dim oSPOUSE_PRIMARYRECOGNITIONTYPECODEID As System.Guid = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("SPOUSE_PRIMARYRECOGNITIONTYPECODEID", oSPOUSE_PRIMARYRECOGNITIONTYPECODEID) Then
        Me.SPOUSE_PRIMARYRECOGNITIONTYPECODEID = oSPOUSE_PRIMARYRECOGNITIONTYPECODEID
      End If
      Dim oSPOUSE_RECIPROCALRECOGNITIONTYPECODEID As System.Guid = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("SPOUSE_RECIPROCALRECOGNITIONTYPECODEID", oSPOUSE_RECIPROCALRECOGNITIONTYPECODEID) Then
        Me.SPOUSE_RECIPROCALRECOGNITIONTYPECODEID = oSPOUSE_RECIPROCALRECOGNITIONTYPECODEID
      End If

      oValue = Nothing
      dfv = Nothing
      ' CONSTITUENT_SITES are rebuilt as one CONSTITUENT_SITES_DATAITEM per incoming item, each
      ' holding only a SITEID.
      If dfi.TryGetValue("CONSTITUENT_SITES", dfv) Then
        If dfv IsNot Nothing Then
          oValue = dfv.Value
          If (oValue IsNot Nothing) AndAlso (oValue IsNot DBNull.Value) Then
            oValue = oValue.Items
            If oValue IsNot Nothing Then
              Dim newList As New List(Of CONSTITUENT_SITES_DATAITEM)
              For Each newItem As DataFormItem In oValue
                Dim newDataItem As New CONSTITUENT_SITES_DATAITEM
                newDataItem.SetValues(newItem)
                newList.Add(newDataItem)
              Next
              oValue = newList.ToArray
              Me.CONSTITUENT_SITES = oValue
            End If
          End If
        End If
      End If

      oValue = Nothing
      dfv = Nothing
      ' The spouse lookup IDs use their own nested type, so they never share an array with
      ' ALTERNATELOOKUPIDS even though the element fields match.
      If dfi.TryGetValue("SPOUSE_ALTERNATELOOKUPIDS", dfv) Then
        If dfv IsNot Nothing Then
          oValue = dfv.Value
          If (oValue IsNot Nothing) AndAlso (oValue IsNot DBNull.Value) Then
            oValue = oValue.Items
            If oValue IsNot Nothing Then
              Dim newList As New List(Of SPOUSE_ALTERNATELOOKUPIDS_DATAITEM)
              For Each newItem As DataFormItem In oValue
                Dim newDataItem As New SPOUSE_ALTERNATELOOKUPIDS_DATAITEM
                newDataItem.SetValues(newItem)
                newList.Add(newDataItem)
              Next
              oValue = newList.ToArray
              Me.SPOUSE_ALTERNATELOOKUPIDS = oValue
            End If
          End If
        End If
      End If
      ' The final key loaded. Nothing after it depends on earlier keys, so the blocks can be
      ' reordered safely as long as each keeps its own reset of oValue and dfv.
      Dim oSPOUSE_IMPORTLOOKUPID As String = Nothing
      If dfi.TryGetValueForPropertyAssignment("SPOUSE_IMPORTLOOKUPID", oSPOUSE_IMPORTLOOKUPID) Then
        Me.SPOUSE_IMPORTLOOKUPID = oSPOUSE_IMPORTLOOKUPID
      End If
    End Sub
    ''' <summary>
    ''' Override used by the base class to load from a parsed item. It forwards straight to
    ''' SetValues, so both entry points load with identical rules.
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As DataFormItem)
      SetValues(dataFormItem)
    End Sub
    ''' <summary>
    ''' Builds a new DataFormItem by writing every property under its key. Nested arrays are turned
    ''' into arrays of DataFormItem first. The keys and their order mirror SetValues, so loading the
    ''' result into a new instance reproduces the same values.
    ''' </summary>
    Private Function BuildDataFormItemForSave As DataFormItem
      Dim dfi As New DataFormItem
      ' oValue is reused for every key. Each value is boxed into it just before the matching
      ' SetValueIfNotNull call.
      Dim oValue As Object = Nothing
      ' Boxing a Nullable without a value yields Nothing, and one with a value yields the boxed
      ' underlying value. For example, SEQUENCE = 5 passes a boxed 5, while an unset SEQUENCE
      ' passes Nothing.
      oValue = SEQUENCE
      dfi.SetValueIfNotNull("SEQUENCE", oValue)
      oValue = PRIMARYRECORDID
      dfi.SetValueIfNotNull("PRIMARYRECORDID", oValue)
      ' Submit needs constituenttypecode
      oValue = CONSTITUENTTYPECODE
      ' An enum boxes to a non-Nothing value even at Individual, whose value is 0.
      ' CONSTITUENTTYPECODE is therefore always handed over with a value.
      dfi.SetValueIfNotNull("CONSTITUENTTYPECODE", oValue)

      ' The FuzzyDate is stored as its storage-string text. This mirrors the load path, whose
      ' String branch parses that text back with DataListStringValueToFuzzyDate.
      oValue = BIRTHDATE.ToStorageString
      dfi.SetValueIfNotNull("BIRTHDATE", oValue)
      oValue = FIRSTNAME
      dfi.SetValueIfNotNull("FIRSTNAME", oValue)

      oValue = GENDERCODE
      dfi.SetValueIfNotNull("GENDERCODE", oValue)
      ' Because the field starts as False, GIVESANONYMOUSLY passes a boxed False here unless a
      ' caller has set it to Nothing.
      oValue = GIVESANONYMOUSLY
      dfi.SetValueIfNotNull("GIVESANONYMOUSLY", oValue)
      oValue = KEYNAME
      dfi.SetValueIfNotNull("KEYNAME", oValue)
      oValue = LOOKUP_ID
      dfi.SetValueIfNotNull("LOOKUP_ID", oValue)
      oValue = MAIDENNAME
      dfi.SetValueIfNotNull("MAIDENNAME", oValue)
      oValue = MIDDLENAME
      dfi.SetValueIfNotNull("MIDDLENAME", oValue)
      oValue = NICKNAME
      dfi.SetValueIfNotNull("NICKNAME", oValue)
      oValue = SUFFIXCODEID
      dfi.SetValueIfNotNull("SUFFIXCODEID", oValue)
      oValue = TITLECODEID
      dfi.SetValueIfNotNull("TITLECODEID", oValue)
      oValue = WEBADDRESS
      dfi.SetValueIfNotNull("WEBADDRESS", oValue)
      ' A non-Nothing array is replaced in oValue by a DataFormItem array of the same length and
      ' order. Each element is produced by that item's own BuildDataFormItemForSave.
      oValue = ALTERNATELOOKUPIDS
      If oValue IsNot Nothing AndAlso oValue IsNot DBNull.Value Then
        Dim listOfDFI As New List(Of DataFormItem)
        Dim itemDFI As DataFormItem
        ' Every element must be a non-Nothing ALTERNATELOOKUPIDS_DATAITEM. A Nothing element would
        ' throw when its BuildDataFormItemForSave is called.
        For Each myDataItem As ALTERNATELOOKUPIDS_DATAITEM In oValue
          itemDFI = myDataItem.BuildDataFormItemForSave
          listOfDFI.Add(itemDFI)
        Next
        oValue = listOfDFI.ToArray
      End If
      ' Receives either the converted DataFormItem array or, when ALTERNATELOOKUPIDS was Nothing,
      ' Nothing itself. What happens with Nothing is left to SetValueIfNotNull.
      dfi.SetValueIfNotNull("ALTERNATELOOKUPIDS", oValue)
      oValue = SECURITYATTRIBUTES
      If oValue IsNot Nothing AndAlso oValue IsNot DBNull.Value Then
        Dim listOfDFI As New List(Of DataFormItem)
        Dim itemDFI As DataFormItem
        For Each myDataItem As SECURITYATTRIBUTES_DATAITEM In oValue
          itemDFI = myDataItem.BuildDataFormItemForSave
          listOfDFI.Add(itemDFI)
        Next
        oValue = listOfDFI.ToArray
      End If
      dfi.SetValueIfNotNull("SECURITYATTRIBUTES", oValue)
      ' DECEASED passes a boxed False by default, because its field starts with a value.
      oValue = DECEASED
      dfi.SetValueIfNotNull("DECEASED", oValue)
      ' DECEASEDDATE is converted to storage text just as BIRTHDATE is, so it round-trips through
      ' the FuzzyDate string parser on the next load.
      oValue = DECEASEDDATE.ToStorageString
      dfi.SetValueIfNotNull("DECEASEDDATE", oValue)
      oValue = CONSTITUENT_SITEID
      dfi.SetValueIfNotNull("CONSTITUENT_SITEID", oValue)
      oValue = INTERESTS
      If oValue IsNot Nothing AndAlso oValue IsNot DBNull.Value Then
        Dim listOfDFI As New List(Of DataFormItem)
        Dim itemDFI As DataFormItem
        For Each myDataItem As INTERESTS_DATAITEM In oValue
          itemDFI = myDataItem.BuildDataFormItemForSave
          listOfDFI.Add(itemDFI)
        Next
        oValue = listOfDFI.ToArray
      End If
      dfi.SetValueIfNotNull("INTERESTS", oValue)
      oValue = PROSPECTMANAGERFUNDRAISERID
      dfi.SetValueIfNotNull("PROSPECTMANAGERFUNDRAISERID", oValue)
      oValue = ADDRESSES
      If oValue IsNot Nothing AndAlso oValue IsNot DBNull.Value Then
        Dim listOfDFI As New List(Of DataFormItem)
        Dim itemDFI As DataFormItem
        For Each myDataItem As ADDRESSES_DATAITEM In oValue
          itemDFI = myDataItem.BuildDataFormItemForSave
          listOfDFI.Add(itemDFI)
        Next
        oValue = listOfDFI.ToArray
      End If
      dfi.SetValueIfNotNull("ADDRESSES", oValue)
      oValue = PHONES
      If oValue IsNot Nothing AndAlso oValue IsNot DBNull.Value Then
        Dim listOfDFI As New List(Of DataFormItem)
        Dim itemDFI As DataFormItem
        For Each myDataItem As PHONES_DATAITEM In oValue
          itemDFI = myDataItem.BuildDataFormItemForSave
          listOfDFI.Add(itemDFI)
        Next
        oValue = listOfDFI.ToArray
      End If
      dfi.SetValueIfNotNull("PHONES", oValue)
      oValue = EMAILADDRESSES
      If oValue IsNot Nothing AndAlso oValue IsNot DBNull.Value Then
        Dim listOfDFI As New List(Of DataFormItem)
        Dim itemDFI As DataFormItem
        For Each myDataItem As EMAILADDRESSES_DATAITEM In oValue
          itemDFI = myDataItem.BuildDataFormItemForSave
          listOfDFI.Add(itemDFI)
        Next
        oValue = listOfDFI.ToArray
      End If
      dfi.SetValueIfNotNull("EMAILADDRESSES", oValue)
      oValue = CONSTITUENCIES
      If oValue IsNot Nothing AndAlso oValue IsNot DBNull.Value Then
        Dim listOfDFI As New List(Of DataFormItem)
        Dim itemDFI As DataFormItem
        For Each myDataItem As CONSTITUENCIES_DATAITEM In oValue
          itemDFI = myDataItem.BuildDataFormItemForSave
          listOfDFI.Add(itemDFI)
        Next
        oValue = listOfDFI.ToArray
      End If
      dfi.SetValueIfNotNull("CONSTITUENCIES", oValue)
      oValue = GROUPTYPEID
      dfi.SetValueIfNotNull("GROUPTYPEID", oValue)
      oValue = GROUPDESCRIPTION
      dfi.SetValueIfNotNull("GROUPDESCRIPTION", oValue)
      oValue = GROUPSTARTDATE
      dfi.SetValueIfNotNull("GROUPSTARTDATE", oValue)
      oValue = ORG_INDUSTRYCODEID
      dfi.SetValueIfNotNull("ORG_INDUSTRYCODEID", oValue)
      ' The ORG_ counts default to 0, so they pass a boxed 0 rather than Nothing unless a caller
      ' clears them.
      oValue = ORG_NUMEMPLOYEES
      dfi.SetValueIfNotNull("ORG_NUMEMPLOYEES", oValue)
      oValue = ORG_NUMSUBSIDIARIES
      dfi.SetValueIfNotNull("ORG_NUMSUBSIDIARIES", oValue)
      oValue = ORG_PARENTCORPID
      dfi.SetValueIfNotNull("ORG_PARENTCORPID", oValue)
      oValue = MARITALSTATUSCODEID
      dfi.SetValueIfNotNull("MARITALSTATUSCODEID", oValue)
      oValue = SPOUSE_ID
      dfi.SetValueIfNotNull("SPOUSE_ID", oValue)
      oValue = SPOUSE_TITLECODEID
      dfi.SetValueIfNotNull("SPOUSE_TITLECODEID", oValue)
      oValue = SPOUSE_FIRSTNAME
      dfi.SetValueIfNotNull("SPOUSE_FIRSTNAME", oValue)
      oValue = SPOUSE_NICKNAME
      dfi.SetValueIfNotNull("SPOUSE_NICKNAME", oValue)
      oValue = SPOUSE_MIDDLENAME
      dfi.SetValueIfNotNull("SPOUSE_MIDDLENAME", oValue)
      oValue = SPOUSE_MAIDENNAME
      dfi.SetValueIfNotNull("SPOUSE_MAIDENNAME", oValue)
      oValue = SPOUSE_LASTNAME
      dfi.SetValueIfNotNull("SPOUSE_LASTNAME", oValue)
      oValue = SPOUSE_SUFFIXCODEID
      dfi.SetValueIfNotNull("SPOUSE_SUFFIXCODEID", oValue)

      ' The spouse birth date uses the same storage-string conversion as the primary birth date.
      ' Its pre-initialized value keeps this call from running on an empty field.
      oValue = SPOUSE_BIRTHDATE.ToStorageString
      dfi.SetValueIfNotNull("SPOUSE_BIRTHDATE", oValue)

      ' Boxed from a non-nullable enum, so a spouse gender is always supplied, Unknown (0) by
      ' default.
      oValue = SPOUSE_GENDERCODE
      dfi.SetValueIfNotNull("SPOUSE_GENDERCODE", oValue)
      oValue = SPOUSE_LOOKUPID
      dfi.SetValueIfNotNull("SPOUSE_LOOKUPID", oValue)
      oValue = SPOUSE_RELATIONSHIPTYPECODEID
      dfi.SetValueIfNotNull("SPOUSE_RELATIONSHIPTYPECODEID", oValue)
      oValue = SPOUSE_RECIPROCALTYPECODEID
      dfi.SetValueIfNotNull("SPOUSE_RECIPROCALTYPECODEID", oValue)
      oValue = BUSINESS_ID
      dfi.SetValueIfNotNull("BUSINESS_ID", oValue)
      oValue = BUSINESS_ADDRESSBLOCK
      dfi.SetValueIfNotNull("BUSINESS_ADDRESSBLOCK", oValue)
      oValue = BUSINESS_ADDRESSTYPECODEID
      dfi.SetValueIfNotNull("BUSINESS_ADDRESSTYPECODEID", oValue)
      oValue = BUSINESS_CART
      dfi.SetValueIfNotNull("BUSINESS_CART", oValue)
      oValue = BUSINESS_CITY
      dfi.SetValueIfNotNull("BUSINESS_CITY", oValue)
      oValue = BUSINESS_COUNTRYID
      dfi.SetValueIfNotNull("BUSINESS_COUNTRYID", oValue)
      oValue = BUSINESS_DONOTMAIL
      dfi.SetValueIfNotNull("BUSINESS_DONOTMAIL", oValue)
      oValue = BUSINESS_DONOTMAILREASONCODEID
      dfi.SetValueIfNotNull("BUSINESS_DONOTMAILREASONCODEID", oValue)
      oValue = BUSINESS_DPC
      dfi.SetValueIfNotNull("BUSINESS_DPC", oValue)
      oValue = BUSINESS_EMAILADDRESS
      dfi.SetValueIfNotNull("BUSINESS_EMAILADDRESS", oValue)
      oValue = BUSINESS_EMAILADDRESSTYPECODEID
      dfi.SetValueIfNotNull("BUSINESS_EMAILADDRESSTYPECODEID", oValue)
      oValue = BUSINESS_INDUSTRYCODEID
      dfi.SetValueIfNotNull("BUSINESS_INDUSTRYCODEID", oValue)
      oValue = BUSINESS_LOOKUPID
      dfi.SetValueIfNotNull("BUSINESS_LOOKUPID", oValue)
      oValue = BUSINESS_LOT
      dfi.SetValueIfNotNull("BUSINESS_LOT", oValue)
      oValue = BUSINESS_NAME
      dfi.SetValueIfNotNull("BUSINESS_NAME", oValue)
      oValue = BUSINESS_NUMEMPLOYEES
      dfi.SetValueIfNotNull("BUSINESS_NUMEMPLOYEES", oValue)
      oValue = BUSINESS_NUMSUBSIDIARIES
      dfi.SetValueIfNotNull("BUSINESS_NUMSUBSIDIARIES", oValue)
      oValue = BUSINESS_PARENTCORPID
      dfi.SetValueIfNotNull("BUSINESS_PARENTCORPID", oValue)
      oValue = BUSINESS_PHONENUMBER
      dfi.SetValueIfNotNull("BUSINESS_PHONENUMBER", oValue)
      oValue = BUSINESS_PHONE_COUNTRYID
      dfi.SetValueIfNotNull("BUSINESS_PHONE_COUNTRYID", oValue)
      oValue = BUSINESS_PHONETYPECODEID
      dfi.SetValueIfNotNull("BUSINESS_PHONETYPECODEID", oValue)
      oValue = BUSINESS_RELATIONSHIPTYPECODEID
      dfi.SetValueIfNotNull("BUSINESS_RELATIONSHIPTYPECODEID", oValue)
      oValue = BUSINESS_RECIPROCALTYPECODEID
      dfi.SetValueIfNotNull("BUSINESS_RECIPROCALTYPECODEID", oValue)
      oValue = BUSINESS_STATEID
      dfi.SetValueIfNotNull("BUSINESS_STATEID", oValue)
      oValue = BUSINESS_WEBADDRESS
      dfi.SetValueIfNotNull("BUSINESS_WEBADDRESS", oValue)
      oValue = BUSINESS_POSTCODE
      dfi.SetValueIfNotNull("BUSINESS_POSTCODE", oValue)
      oValue = SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST
      dfi.SetValueIfNotNull("SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST", oValue)
      oValue = SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST
      dfi.SetValueIfNotNull("SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST", oValue)
      oValue = BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST
      dfi.SetValueIfNotNull("BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST", oValue)
      oValue = BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST
      dfi.SetValueIfNotNull("BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST", oValue)
      oValue = BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS
      dfi.SetValueIfNotNull("BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS", oValue)
      ' A Decimal boxes to a value even at its default. BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR
      ' therefore always passes a number, 100 unless changed.
      oValue = BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR
      dfi.SetValueIfNotNull("BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR", oValue)
      oValue = BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
      dfi.SetValueIfNotNull("BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", oValue)
      oValue = BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR
      dfi.SetValueIfNotNull("BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR", oValue)
      oValue = BUSINESS_PRIMARYRECOGNITIONTYPECODEID
      dfi.SetValueIfNotNull("BUSINESS_PRIMARYRECOGNITIONTYPECODEID", oValue)
      oValue = BUSINESS_RECIPROCALRECOGNITIONTYPECODEID
      dfi.SetValueIfNotNull("BUSINESS_RECIPROCALRECOGNITIONTYPECODEID", oValue)
      oValue = BUSINESS_EMAILADDRESSSTARTDATE
      dfi.SetValueIfNotNull("BUSINESS_EMAILADDRESSSTARTDATE", oValue)
      oValue = SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS
      dfi.SetValueIfNotNull("SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS", oValue)
      oValue = SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR
      dfi.SetValueIfNotNull("SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR", oValue)
      oValue = SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
      dfi.SetValueIfNotNull("SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", oValue)
      oValue = SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR
      dfi.SetValueIfNotNull("SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR", oValue)
      oValue = SPOUSE_PRIMARYRECOGNITIONTYPECODEID
      dfi.SetValueIfNotNull("SPOUSE_PRIMARYRECOGNITIONTYPECODEID", oValue)
      oValue = SPOUSE_RECIPROCALRECOGNITIONTYPECODEID
      dfi.SetValueIfNotNull("SPOUSE_RECIPROCALRECOGNITIONTYPECODEID", oValue)
      ' Sites are converted like the other collections. A zero-length array converts to a
      ' zero-length DataFormItem array, not to Nothing.
      oValue = CONSTITUENT_SITES
      If oValue IsNot Nothing AndAlso oValue IsNot DBNull.Value Then
        Dim listOfDFI As New List(Of DataFormItem)
        Dim itemDFI As DataFormItem
        For Each myDataItem As CONSTITUENT_SITES_DATAITEM In oValue
          itemDFI = myDataItem.BuildDataFormItemForSave
          listOfDFI.Add(itemDFI)
        Next
        oValue = listOfDFI.ToArray
      End If
      dfi.SetValueIfNotNull("CONSTITUENT_SITES", oValue)
      oValue = SPOUSE_ALTERNATELOOKUPIDS
      If oValue IsNot Nothing AndAlso oValue IsNot DBNull.Value Then
        Dim listOfDFI As New List(Of DataFormItem)
        Dim itemDFI As DataFormItem
        For Each myDataItem As SPOUSE_ALTERNATELOOKUPIDS_DATAITEM In oValue
          itemDFI = myDataItem.BuildDataFormItemForSave
          listOfDFI.Add(itemDFI)
        Next
        oValue = listOfDFI.ToArray
      End If
      ' The spouse lookup IDs are written under their own key, separate from ALTERNATELOOKUPIDS,
      ' so a load routes them back to their own array.
      dfi.SetValueIfNotNull("SPOUSE_ALTERNATELOOKUPIDS", oValue)
      oValue = SPOUSE_IMPORTLOOKUPID
      dfi.SetValueIfNotNull("SPOUSE_IMPORTLOOKUPID", oValue)

      ' The caller receives a new item on each call. Later changes to this object do not reach an
      ' item that has already been returned.
      Return dfi
    End Function
    
    ''' <summary>
    ''' One alternate lookup ID for the primary constituent: a type code GUID, the lookup text and
    ''' an ORIGINALALTERNATELOOKUPID GUID. The parent creates and fills these only through SetValues
    ''' while loading.
    ''' </summary>
    Public NotInheritable Class ALTERNATELOOKUPIDS_DATAITEM   
      Private _ALTERNATELOOKUPIDTYPECODEID As System.Nullable(Of System.Guid)

      Private _ALTERNATELOOKUPID As String

      Private _ORIGINALALTERNATELOOKUPID As System.Nullable(Of System.Guid)

      Public Property ALTERNATELOOKUPIDTYPECODEID As System.Nullable(Of System.Guid)
        Get
          Return _ALTERNATELOOKUPIDTYPECODEID
        End Get
        Set
          _ALTERNATELOOKUPIDTYPECODEID = Value
        End Set
      End Property
      ''' <summary>
      ''' The setter names its parameter Value explicitly. It behaves the same as the implicit form
      ''' used by the other setters.
      ''' </summary>
      Public Property ALTERNATELOOKUPID As String
        Get
          Return _ALTERNATELOOKUPID
        End Get
        Set(Value As String)
          _ALTERNATELOOKUPID = Value
        End Set
      End Property
      Public Property ORIGINALALTERNATELOOKUPID As System.Nullable(Of System.Guid)
        Get
          Return _ORIGINALALTERNATELOOKUPID
        End Get
        Set
          _ORIGINALALTERNATELOOKUPID = Value
        End Set
      End Property
      ''' <summary>
      ''' Unlike the parent's SetValues, there is no guard against a Nothing item, so the caller
      ''' must pass a real DataFormItem. Each key that is not found leaves its property as Nothing.
      ''' </summary>
      Friend Sub SetValues(dfi As DataFormItem)
        Dim oValue As Object = Nothing
        Dim dfv As DataFormFieldValue = Nothing
        Dim sValue As String = Nothing

        Dim oALTERNATELOOKUPIDTYPECODEID As System.Guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("ALTERNATELOOKUPIDTYPECODEID", oALTERNATELOOKUPIDTYPECODEID) Then
          Me.ALTERNATELOOKUPIDTYPECODEID = oALTERNATELOOKUPIDTYPECODEID
        End If
        Dim oALTERNATELOOKUPID As String = Nothing
        If dfi.TryGetValueForPropertyAssignment("ALTERNATELOOKUPID", oALTERNATELOOKUPID) Then
          Me.ALTERNATELOOKUPID = oALTERNATELOOKUPID
        End If
        Dim oORIGINALALTERNATELOOKUPID As System.Guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("ORIGINALALTERNATELOOKUPID", oORIGINALALTERNATELOOKUPID) Then
          Me.ORIGINALALTERNATELOOKUPID = oORIGINALALTERNATELOOKUPID
        End If
      End Sub
      ''' <summary>
      ''' Friend visibility lets the parent's save loop call this method while keeping it off the
      ''' public surface. It writes the same three keys that SetValues reads.
      ''' </summary>
      Friend Function BuildDataFormItemForSave As DataFormItem
        Dim dfi As New DataFormItem
        Dim oValue As Object = Nothing
        oValue = ALTERNATELOOKUPIDTYPECODEID
        dfi.SetValueIfNotNull("ALTERNATELOOKUPIDTYPECODEID", oValue)
        oValue = ALTERNATELOOKUPID
        dfi.SetValueIfNotNull("ALTERNATELOOKUPID", oValue)
        oValue = ORIGINALALTERNATELOOKUPID
        dfi.SetValueIfNotNull("ORIGINALALTERNATELOOKUPID", oValue)
        Return dfi
      End Function
    End Class
    
    ''' <summary>
    ''' Wraps a single security attribute GUID. The parent keeps these in SECURITYATTRIBUTES and
    ''' converts them one to one in each direction.
    ''' </summary>
    Public NotInheritable Class SECURITYATTRIBUTES_DATAITEM   
      Private _CONSTIT_SECURITY_ATTRIBUTEID As System.Nullable(Of System.Guid)

      Public Property CONSTIT_SECURITY_ATTRIBUTEID As System.Nullable(Of System.Guid)
        Get
          Return _CONSTIT_SECURITY_ATTRIBUTEID
        End Get
        Set
          _CONSTIT_SECURITY_ATTRIBUTEID = Value
        End Set
      End Property
      ''' <summary>
      ''' Reads only CONSTIT_SECURITY_ATTRIBUTEID. The oValue and dfv locals are declared but never
      ''' needed for this single GUID key.
      ''' </summary>
      Friend Sub SetValues(dfi As DataFormItem)
        Dim oValue As Object = Nothing
        Dim dfv As DataFormFieldValue = Nothing


        Dim oCONSTIT_SECURITY_ATTRIBUTEID As System.Guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("CONSTIT_SECURITY_ATTRIBUTEID", oCONSTIT_SECURITY_ATTRIBUTEID) Then
          Me.CONSTIT_SECURITY_ATTRIBUTEID = oCONSTIT_SECURITY_ATTRIBUTEID
        End If
      End Sub
      Friend Function BuildDataFormItemForSave As DataFormItem
        Dim dfi As New DataFormItem
        Dim oValue As Object = Nothing
        oValue = CONSTIT_SECURITY_ATTRIBUTEID
        dfi.SetValueIfNotNull("CONSTIT_SECURITY_ATTRIBUTEID", oValue)
        Return dfi
      End Function
    End Class
    
    ''' <summary>
    ''' One interest entry: a code GUID plus a free-text NOTE. Both are optional, and both start as
    ''' Nothing.
    ''' </summary>
    Public NotInheritable Class INTERESTS_DATAITEM   
      Private _CONSTITUENTINTERESTCODEID As System.Nullable(Of System.Guid)

      Private _NOTE As String

      Public Property CONSTITUENTINTERESTCODEID As System.Nullable(Of System.Guid)
        Get
          Return _CONSTITUENTINTERESTCODEID
        End Get
        Set
          _CONSTITUENTINTERESTCODEID = Value
        End Set
      End Property
      Public Property NOTE As String
        Get
          Return _NOTE
        End Get
        Set(Value As String)
          _NOTE = Value
        End Set
      End Property
      ''' <summary>
      ''' Each key is read with TryGetValueForPropertyAssignment. A missing NOTE stays Nothing
      ''' instead of becoming an empty string.
      ''' </summary>
      Friend Sub SetValues(dfi As DataFormItem)
        Dim oValue As Object = Nothing
        Dim dfv As DataFormFieldValue = Nothing
        Dim sValue As String = Nothing

        Dim oCONSTITUENTINTERESTCODEID As System.Guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("CONSTITUENTINTERESTCODEID", oCONSTITUENTINTERESTCODEID) Then
          Me.CONSTITUENTINTERESTCODEID = oCONSTITUENTINTERESTCODEID
        End If
        Dim oNOTE As String = Nothing
        If dfi.TryGetValueForPropertyAssignment("NOTE", oNOTE) Then
          Me.NOTE = oNOTE
        End If
      End Sub
      ''' <summary>
      ''' Writes CONSTITUENTINTERESTCODEID and NOTE. An unset nullable boxes to Nothing before it is
      ''' passed on.
      ''' </summary>
      Friend Function BuildDataFormItemForSave As DataFormItem
        Dim dfi As New DataFormItem
        Dim oValue As Object = Nothing
        oValue = CONSTITUENTINTERESTCODEID
        dfi.SetValueIfNotNull("CONSTITUENTINTERESTCODEID", oValue)
        oValue = NOTE
        dfi.SetValueIfNotNull("NOTE", oValue)
        Return dfi
      End Function
    End Class
    
    ''' <summary>
    ''' One address with its type, location, mailing, validation and political-district values.
    ''' Unlike the parent's fields, most of its flags are nullable with no initial value, so they
    ''' stay Nothing until loaded.
    ''' </summary>
    Public NotInheritable Class ADDRESSES_DATAITEM   
      Private _ID As System.Nullable(Of System.Guid)

      Private _ADDRESSID As System.Nullable(Of System.Guid)

      Private _ADDRESSTYPECODEID As System.Nullable(Of System.Guid)

      Private _COUNTRYID As System.Nullable(Of System.Guid)

      Private _ADDRESSBLOCK As String

      Private _CITY As String

      Private _STATEID As System.Nullable(Of System.Guid)

      Private _POSTCODE As String

      Private _HISTORICALSTARTDATE As System.Nullable(Of Date)

      Private _HISTORICALENDDATE As System.Nullable(Of Date)

      Private _ISPRIMARY As System.Nullable(Of Boolean)

      Private _DONOTMAIL As System.Nullable(Of Boolean)

      Private _DONOTMAILREASONCODEID As System.Nullable(Of System.Guid)

      Private _UPDATEHOUSEHOLD As System.Nullable(Of Boolean)

      ''' <summary>
      ''' _STARTDATE and _ENDDATE have no initializer, unlike the seasonal dates in PHONES_DATAITEM.
      ''' They hold the MonthDay type's default until loaded or assigned, and that default is what
      ''' ToStorageString receives on save.
      ''' </summary>
      Private _STARTDATE As MonthDay

      Private _ENDDATE As MonthDay

      Private _INFOSOURCECODEID As System.Nullable(Of System.Guid)

      Private _COUNTYCODEID As System.Nullable(Of System.Guid)

      Private _DPC As String

      Private _CART As String

      Private _LOT As String

      Private _REGIONCODEID As System.Nullable(Of System.Guid)

      Private _CONGRESSIONALDISTRICTCODEID As System.Nullable(Of System.Guid)

      Private _STATEHOUSEDISTRICTCODEID As System.Nullable(Of System.Guid)

      Private _STATESENATEDISTRICTCODEID As System.Nullable(Of System.Guid)

      Private _LOCALPRECINCTCODEID As System.Nullable(Of System.Guid)

      ''' <summary>
      ''' The only address field with a numeric default. CERTIFICATIONDATA starts at 0, so an
      ''' unloaded address saves 0 for it.
      ''' </summary>
      Private _CERTIFICATIONDATA As System.Nullable(Of Integer) = 0

      Private _LASTVALIDATIONATTEMPTDATE As System.Nullable(Of Date)

      Private _OMITFROMVALIDATION As System.Nullable(Of Boolean)

      Private _VALIDATIONMESSAGE As String

      Private _SEQUENCE As System.Nullable(Of Integer)

      ''' <summary>
      ''' SEQUENCE and INFOSOURCECOMMENTS are declared last and read last. The save writes them in
      ''' the same order.
      ''' </summary>
      Private _INFOSOURCECOMMENTS As String
      Public Property ID As System.Nullable(Of System.Guid)
        Get
          Return _ID
        End Get
        Set
          _ID = Value
        End Set
      End Property
      Public Property ADDRESSID As System.Nullable(Of System.Guid)
        Get
          Return _ADDRESSID
        End Get
        Set
          _ADDRESSID = Value
        End Set
      End Property
      Public Property ADDRESSTYPECODEID As System.Nullable(Of System.Guid)
        Get
          Return _ADDRESSTYPECODEID
        End Get
        Set
          _ADDRESSTYPECODEID = Value
        End Set
      End Property
      Public Property COUNTRYID As System.Nullable(Of System.Guid)
        Get
          Return _COUNTRYID
        End Get
        Set
          _COUNTRYID = Value
        End Set
      End Property
      Public Property ADDRESSBLOCK As String
        Get
          Return _ADDRESSBLOCK
        End Get
        Set
          _ADDRESSBLOCK = Value
        End Set
      End Property
      Public Property CITY As String
        Get
          Return _CITY
        End Get
        Set
          _CITY = Value
        End Set
      End Property
      Public Property STATEID As System.Nullable(Of System.Guid)
        Get
          Return _STATEID
        End Get
        Set
          _STATEID = Value
        End Set
      End Property
      Public Property POSTCODE As String
        Get
          Return _POSTCODE
        End Get
        Set
          _POSTCODE = Value
        End Set
      End Property
      Public Property HISTORICALSTARTDATE As System.Nullable(Of Date)
        Get
          Return _HISTORICALSTARTDATE
        End Get
        Set
          _HISTORICALSTARTDATE = Value
        End Set
      End Property
      Public Property HISTORICALENDDATE As System.Nullable(Of Date)
        Get
          Return _HISTORICALENDDATE
        End Get
        Set
          _HISTORICALENDDATE = Value
        End Set
      End Property
      Public Property ISPRIMARY As System.Nullable(Of Boolean)
        Get
          Return _ISPRIMARY
        End Get
        Set
          _ISPRIMARY = Value
        End Set
      End Property
      Public Property DONOTMAIL As System.Nullable(Of Boolean)
        Get
          Return _DONOTMAIL
        End Get
        Set
          _DONOTMAIL = Value
        End Set
      End Property
      Public Property DONOTMAILREASONCODEID As System.Nullable(Of System.Guid)
        Get
          Return _DONOTMAILREASONCODEID
        End Get
        Set
          _DONOTMAILREASONCODEID = Value
        End Set
      End Property
      Public Property UPDATEHOUSEHOLD As System.Nullable(Of Boolean)
        Get
          Return _UPDATEHOUSEHOLD
        End Get
        Set
          _UPDATEHOUSEHOLD = Value
        End Set
      End Property
      Public Property STARTDATE As MonthDay
        Get
          Return _STARTDATE
        End Get
        Set
          _STARTDATE = Value
        End Set
      End Property
      Public Property ENDDATE As MonthDay
        Get
          Return _ENDDATE
        End Get
        Set
          _ENDDATE = Value
        End Set
      End Property
      Public Property INFOSOURCECODEID As System.Nullable(Of System.Guid)
        Get
          Return _INFOSOURCECODEID
        End Get
        Set
          _INFOSOURCECODEID = Value
        End Set
      End Property
      Public Property COUNTYCODEID As System.Nullable(Of System.Guid)
        Get
          Return _COUNTYCODEID
        End Get
        Set
          _COUNTYCODEID = Value
        End Set
      End Property
      Public Property DPC As String
        Get
          Return _DPC
        End Get
        Set
          _DPC = Value
        End Set
      End Property
      Public Property CART As String
        Get
          Return _CART
        End Get
        Set
          _CART = Value
        End Set
      End Property
      Public Property LOT As String
        Get
          Return _LOT
        End Get
        Set
          _LOT = Value
        End Set
      End Property
      Public Property REGIONCODEID As System.Nullable(Of System.Guid)
        Get
          Return _REGIONCODEID
        End Get
        Set
          _REGIONCODEID = Value
        End Set
      End Property
      Public Property CONGRESSIONALDISTRICTCODEID As System.Nullable(Of System.Guid)
        Get
          Return _CONGRESSIONALDISTRICTCODEID
        End Get
        Set
          _CONGRESSIONALDISTRICTCODEID = Value
        End Set
      End Property
      Public Property STATEHOUSEDISTRICTCODEID As System.Nullable(Of System.Guid)
        Get
          Return _STATEHOUSEDISTRICTCODEID
        End Get
        Set
          _STATEHOUSEDISTRICTCODEID = Value
        End Set
      End Property
      Public Property STATESENATEDISTRICTCODEID As System.Nullable(Of System.Guid)
        Get
          Return _STATESENATEDISTRICTCODEID
        End Get
        Set
          _STATESENATEDISTRICTCODEID = Value
        End Set
      End Property
      Public Property LOCALPRECINCTCODEID As System.Nullable(Of System.Guid)
        Get
          Return _LOCALPRECINCTCODEID
        End Get
        Set
          _LOCALPRECINCTCODEID = Value
        End Set
      End Property
      Public Property CERTIFICATIONDATA As System.Nullable(Of Integer)
        Get
          Return _CERTIFICATIONDATA
        End Get
        Set
          _CERTIFICATIONDATA = Value
        End Set
      End Property
      Public Property LASTVALIDATIONATTEMPTDATE As System.Nullable(Of Date)
        Get
          Return _LASTVALIDATIONATTEMPTDATE
        End Get
        Set
          _LASTVALIDATIONATTEMPTDATE = Value
        End Set
      End Property
      Public Property OMITFROMVALIDATION As System.Nullable(Of Boolean)
        Get
          Return _OMITFROMVALIDATION
        End Get
        Set
          _OMITFROMVALIDATION = Value
        End Set
      End Property
      Public Property VALIDATIONMESSAGE As String
        Get
          Return _VALIDATIONMESSAGE
        End Get
        Set
          _VALIDATIONMESSAGE = Value
        End Set
      End Property
      Public Property SEQUENCE As System.Nullable(Of Integer)
        Get
          Return _SEQUENCE
        End Get
        Set
          _SEQUENCE = Value
        End Set
      End Property
      Public Property INFOSOURCECOMMENTS As String
        Get
          Return _INFOSOURCECOMMENTS
        End Get
        Set
          _INFOSOURCECOMMENTS = Value
        End Set
      End Property
      ''' <summary>
      ''' Loads the address keys in declaration order. GUID, string, Boolean and Date keys use
      ''' TryGetValueForPropertyAssignment, while MonthDay and integer keys are hand-parsed so they
      ''' can accept either text or typed values.
      ''' </summary>
      Friend Sub SetValues(dfi As DataFormItem)
        Dim oValue As Object = Nothing
        Dim dfv As DataFormFieldValue = Nothing
        Dim sValue As String = Nothing

        Dim oID As System.Guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("ID", oID) Then
          Me.ID = oID
        End If
        Dim oADDRESSID As System.Guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("ADDRESSID", oADDRESSID) Then
          Me.ADDRESSID = oADDRESSID
        End If
        Dim oADDRESSTYPECODEID As System.Guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("ADDRESSTYPECODEID", oADDRESSTYPECODEID) Then
          Me.ADDRESSTYPECODEID = oADDRESSTYPECODEID
        End If
        Dim oCOUNTRYID As System.Guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("COUNTRYID", oCOUNTRYID) Then
          Me.COUNTRYID = oCOUNTRYID
        End If
        Dim oADDRESSBLOCK As String = Nothing
        If dfi.TryGetValueForPropertyAssignment("ADDRESSBLOCK", oADDRESSBLOCK) Then
          Me.ADDRESSBLOCK = oADDRESSBLOCK
        End If
        Dim oCITY As String = Nothing
        If dfi.TryGetValueForPropertyAssignment("CITY", oCITY) Then
          Me.CITY = oCITY
        End If
        Dim oSTATEID As System.Guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("STATEID", oSTATEID) Then
          Me.STATEID = oSTATEID
        End If
        Dim oPOSTCODE As String = Nothing
        If dfi.TryGetValueForPropertyAssignment("POSTCODE", oPOSTCODE) Then
          Me.POSTCODE = oPOSTCODE
        End If
        Dim oHISTORICALSTARTDATE As System.Nullable(Of Date)
        If dfi.TryGetValueForPropertyAssignment("HISTORICALSTARTDATE", oHISTORICALSTARTDATE) Then
          Me.HISTORICALSTARTDATE = oHISTORICALSTARTDATE
        End If
        Dim oHISTORICALENDDATE As System.Nullable(Of Date)
        If dfi.TryGetValueForPropertyAssignment("HISTORICALENDDATE", oHISTORICALENDDATE) Then
          Me.HISTORICALENDDATE = oHISTORICALENDDATE
        End If
        Dim oISPRIMARY As System.Boolean = Nothing
        If dfi.TryGetValueForPropertyAssignment("ISPRIMARY", oISPRIMARY) Then
          Me.ISPRIMARY = oISPRIMARY
        End If
        Dim oDONOTMAIL As System.Boolean = Nothing
        If dfi.TryGetValueForPropertyAssignment("DONOTMAIL", oDONOTMAIL) Then
          Me.DONOTMAIL = oDONOTMAIL
        End If
        Dim oDONOTMAILREASONCODEID As System.Guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("DONOTMAILREASONCODEID", oDONOTMAILREASONCODEID) Then
          Me.DONOTMAILREASONCODEID = oDONOTMAILREASONCODEID
        End If
        Dim oUPDATEHOUSEHOLD As System.Boolean = Nothing
        If dfi.TryGetValueForPropertyAssignment("UPDATEHOUSEHOLD", oUPDATEHOUSEHOLD) Then
          Me.UPDATEHOUSEHOLD = oUPDATEHOUSEHOLD
        End If

        ' A MonthDay arriving as text is parsed with DataListStringValueToMonthDay. A missing or
        ' DBNull value leaves STARTDATE at whatever it held before.
        oValue = Nothing
        dfv = Nothing
        If dfi.TryGetValue("STARTDATE", dfv) Then
          If dfv IsNot Nothing Then
            oValue = dfv.Value
           ' If the field has no value, we end up in here, as the value is DBNull.Value
            'Special case: the value of the property in an add form data model is always pre-initialized
            If (oValue IsNot Nothing) AndAlso (oValue IsNot DBNull.Value) Then
              If TypeOf (oValue) Is String Then
                Me.STARTDATE = DataListUtility.DataListStringValueToMonthDay(CStr(oValue))
              Else
                Me.STARTDATE = oValue
              End If
            End If
          End If
        End If

        oValue = Nothing
        dfv = Nothing
        If dfi.TryGetValue("ENDDATE", dfv) Then
          If dfv IsNot Nothing Then
            oValue = dfv.Value
           ' If the field has no value, we end up in here, as the value is DBNull.Value
            'Special case: the value of the property in an add form data model is always pre-initialized
            If (oValue IsNot Nothing) AndAlso (oValue IsNot DBNull.Value) Then
              If TypeOf (oValue) Is String Then
                Me.ENDDATE = DataListUtility.DataListStringValueToMonthDay(CStr(oValue))
              Else
                Me.ENDDATE = oValue
              End If
            End If
          End If
        End If
        Dim oINFOSOURCECODEID As System.Guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("INFOSOURCECODEID", oINFOSOURCECODEID) Then
          Me.INFOSOURCECODEID = oINFOSOURCECODEID
        End If
        Dim oCOUNTYCODEID As System.Guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("COUNTYCODEID", oCOUNTYCODEID) Then
          Me.COUNTYCODEID = oCOUNTYCODEID
        End If
        Dim oDPC As String = Nothing
        If dfi.TryGetValueForPropertyAssignment("DPC", oDPC) Then
          Me.DPC = oDPC
        End If
        Dim oCART As String = Nothing
        If dfi.TryGetValueForPropertyAssignment("CART", oCART) Then
          Me.CART = oCART
        End If
        Dim oLOT As String = Nothing
        If dfi.TryGetValueForPropertyAssignment("LOT", oLOT) Then
          Me.LOT = oLOT
        End If
        Dim oREGIONCODEID As System.Guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("REGIONCODEID", oREGIONCODEID) Then
          Me.REGIONCODEID = oREGIONCODEID
        End If
        Dim oCONGRESSIONALDISTRICTCODEID As System.Guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("CONGRESSIONALDISTRICTCODEID", oCONGRESSIONALDISTRICTCODEID) Then
          Me.CONGRESSIONALDISTRICTCODEID = oCONGRESSIONALDISTRICTCODEID
        End If
        Dim oSTATEHOUSEDISTRICTCODEID As System.Guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("STATEHOUSEDISTRICTCODEID", oSTATEHOUSEDISTRICTCODEID) Then
          Me.STATEHOUSEDISTRICTCODEID = oSTATEHOUSEDISTRICTCODEID
        End If
        Dim oSTATESENATEDISTRICTCODEID As System.Guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("STATESENATEDISTRICTCODEID", oSTATESENATEDISTRICTCODEID) Then
          Me.STATESENATEDISTRICTCODEID = oSTATESENATEDISTRICTCODEID
        End If
        Dim oLOCALPRECINCTCODEID As System.Guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("LOCALPRECINCTCODEID", oLOCALPRECINCTCODEID) Then
          Me.LOCALPRECINCTCODEID = oLOCALPRECINCTCODEID
        End If

        oValue = Nothing
        dfv = Nothing
        ' Parsed like the parent's counts. Text such as "2" becomes 2, and a missing value keeps
        ' the default of 0.
        If dfi.TryGetValue("CERTIFICATIONDATA", dfv) Then
          If dfv IsNot Nothing Then
            oValue = dfv.Value
           ' If the field has no value, we end up in here, as the value is DBNull.Value
            'Special case: the value of the property in an add form data model is always pre-initialized
            If (oValue IsNot Nothing) AndAlso (oValue IsNot DBNull.Value) Then
              If TypeOf (oValue) Is String Then
                Me.CERTIFICATIONDATA = DataListUtility.DataListStringValueToInt(CStr(oValue))
              Else
                Me.CERTIFICATIONDATA = oValue
              End If
            End If
          End If
        End If
        Dim oLASTVALIDATIONATTEMPTDATE As System.Nullable(Of Date)
        If dfi.TryGetValueForPropertyAssignment("LASTVALIDATIONATTEMPTDATE", oLASTVALIDATIONATTEMPTDATE) Then
          Me.LASTVALIDATIONATTEMPTDATE = oLASTVALIDATIONATTEMPTDATE
        End If
        Dim oOMITFROMVALIDATION As System.Boolean = Nothing
        If dfi.TryGetValueForPropertyAssignment("OMITFROMVALIDATION", oOMITFROMVALIDATION) Then
          Me.OMITFROMVALIDATION = oOMITFROMVALIDATION
        End If
        Dim oVALIDATIONMESSAGE As String = Nothing
        If dfi.TryGetValueForPropertyAssignment("VALIDATIONMESSAGE", oVALIDATIONMESSAGE) Then
          Me.VALIDATIONMESSAGE = oVALIDATIONMESSAGE
        End If

        oValue = Nothing
        dfv = Nothing
        ' The address's own SEQUENCE, separate from the parent row's SEQUENCE even though the key
        ' name is the same. Each is read from a different DataFormItem.
        If dfi.TryGetValue("SEQUENCE", dfv) Then
          If dfv IsNot Nothing Then
            oValue = dfv.Value
           ' If the field has no value, we end up in here, as the value is DBNull.Value
            'Special case: the value of the property in an add form data model is always pre-initialized
            If (oValue IsNot Nothing) AndAlso (oValue IsNot DBNull.Value) Then
              If TypeOf (oValue) Is String Then
                Me.SEQUENCE = DataListUtility.DataListStringValueToInt(CStr(oValue))
              Else
                Me.SEQUENCE = oValue
              End If
            End If
          End If
        End If
        Dim oINFOSOURCECOMMENTS As String = Nothing
        If dfi.TryGetValueForPropertyAssignment("INFOSOURCECOMMENTS", oINFOSOURCECOMMENTS) Then
          Me.INFOSOURCECOMMENTS = oINFOSOURCECOMMENTS
        End If
      End Sub
      ''' <summary>
      ''' Writes every address key, converting MonthDay values to storage strings. The result is one
      ''' element of the parent's ADDRESSES DataFormItem array.
      ''' </summary>
      Friend Function BuildDataFormItemForSave As DataFormItem
        Dim dfi As New DataFormItem
        Dim oValue As Object = Nothing
        oValue = ID
        dfi.SetValueIfNotNull("ID", oValue)
        oValue = ADDRESSID
        dfi.SetValueIfNotNull("ADDRESSID", oValue)
        oValue = ADDRESSTYPECODEID
        dfi.SetValueIfNotNull("ADDRESSTYPECODEID", oValue)
        oValue = COUNTRYID
        dfi.SetValueIfNotNull("COUNTRYID", oValue)
        oValue = ADDRESSBLOCK
        dfi.SetValueIfNotNull("ADDRESSBLOCK", oValue)
        oValue = CITY
        dfi.SetValueIfNotNull("CITY", oValue)
        oValue = STATEID
        dfi.SetValueIfNotNull("STATEID", oValue)
        oValue = POSTCODE
        dfi.SetValueIfNotNull("POSTCODE", oValue)
        oValue = HISTORICALSTARTDATE
        dfi.SetValueIfNotNull("HISTORICALSTARTDATE", oValue)
        oValue = HISTORICALENDDATE
        dfi.SetValueIfNotNull("HISTORICALENDDATE", oValue)
        oValue = ISPRIMARY
        dfi.SetValueIfNotNull("ISPRIMARY", oValue)
        oValue = DONOTMAIL
        dfi.SetValueIfNotNull("DONOTMAIL", oValue)
        oValue = DONOTMAILREASONCODEID
        dfi.SetValueIfNotNull("DONOTMAILREASONCODEID", oValue)
        oValue = UPDATEHOUSEHOLD
        dfi.SetValueIfNotNull("UPDATEHOUSEHOLD", oValue)
        ' STARTDATE and ENDDATE become text through ToStorageString, matching the String branch of
        ' the load path.
        oValue = STARTDATE.ToStorageString
        dfi.SetValueIfNotNull("STARTDATE", oValue)
        oValue = ENDDATE.ToStorageString
        dfi.SetValueIfNotNull("ENDDATE", oValue)
        oValue = INFOSOURCECODEID
        dfi.SetValueIfNotNull("INFOSOURCECODEID", oValue)
        oValue = COUNTYCODEID
        dfi.SetValueIfNotNull("COUNTYCODEID", oValue)
        oValue = DPC
        dfi.SetValueIfNotNull("DPC", oValue)
        oValue = CART
        dfi.SetValueIfNotNull("CART", oValue)
        oValue = LOT
        dfi.SetValueIfNotNull("LOT", oValue)
        oValue = REGIONCODEID
        dfi.SetValueIfNotNull("REGIONCODEID", oValue)
        oValue = CONGRESSIONALDISTRICTCODEID
        dfi.SetValueIfNotNull("CONGRESSIONALDISTRICTCODEID", oValue)
        oValue = STATEHOUSEDISTRICTCODEID
        dfi.SetValueIfNotNull("STATEHOUSEDISTRICTCODEID", oValue)
        oValue = STATESENATEDISTRICTCODEID
        dfi.SetValueIfNotNull("STATESENATEDISTRICTCODEID", oValue)
        oValue = LOCALPRECINCTCODEID
        dfi.SetValueIfNotNull("LOCALPRECINCTCODEID", oValue)
        oValue = CERTIFICATIONDATA
        dfi.SetValueIfNotNull("CERTIFICATIONDATA", oValue)
        oValue = LASTVALIDATIONATTEMPTDATE
        dfi.SetValueIfNotNull("LASTVALIDATIONATTEMPTDATE", oValue)
        oValue = OMITFROMVALIDATION
        dfi.SetValueIfNotNull("OMITFROMVALIDATION", oValue)
        oValue = VALIDATIONMESSAGE
        dfi.SetValueIfNotNull("VALIDATIONMESSAGE", oValue)
        oValue = SEQUENCE
        dfi.SetValueIfNotNull("SEQUENCE", oValue)
        oValue = INFOSOURCECOMMENTS
        dfi.SetValueIfNotNull("INFOSOURCECOMMENTS", oValue)
        Return dfi
      End Function
    End Class
    
    ''' <summary>
    ''' One phone entry. It has seasonal MonthDay dates, HourMinute call times and calendar start
    ''' and end dates, so a phone row carries three separate kinds of time value.
    ''' </summary>
    Public NotInheritable Class PHONES_DATAITEM   
      Private _PHONETYPECODEID As System.Nullable(Of System.Guid)

      Private _NUMBER As String

      Private _COUNTRYID As System.Nullable(Of System.Guid)

      Private _ISPRIMARY As System.Nullable(Of Boolean)

      ''' <summary>
      ''' The seasonal dates are pre-initialized from a fixed literal through CType. ToStorageString
      ''' therefore always has a value to convert, even for a phone that never loaded them.
      ''' </summary>
      Private _SEASONALSTARTDATE As MonthDay = CType("0000", MonthDay)

      Private _SEASONALENDDATE As MonthDay = CType("0000", MonthDay)

      Private _DONOTCALL As System.Nullable(Of Boolean)

      Private _UPDATEHOUSEHOLD As System.Nullable(Of Boolean)

      Private _SEQUENCE As System.Nullable(Of Integer)

      ''' <summary>
      ''' _STARTTIME and _ENDTIME have no initializer. Until they are loaded they hold the
      ''' HourMinute type's default, and a save converts that default with ToStorageString.
      ''' </summary>
      Private _STARTTIME As HourMinute

      Private _ENDTIME As HourMinute

      Private _STARTDATE As System.Nullable(Of Date)

      Private _ENDDATE As System.Nullable(Of Date)
      Public Property PHONETYPECODEID As System.Nullable(Of System.Guid)
        Get
          Return _PHONETYPECODEID
        End Get
        Set
          _PHONETYPECODEID = Value
        End Set
      End Property
      Public Property NUMBER As String
        Get
          Return _NUMBER
        End Get
        Set
          _NUMBER = Value
        End Set
      End Property
      Public Property COUNTRYID As System.Nullable(Of System.Guid)
        Get
          Return _COUNTRYID
        End Get
        Set
          _COUNTRYID = Value
        End Set
      End Property
      Public Property ISPRIMARY As System.Nullable(Of Boolean)
        Get
          Return _ISPRIMARY
        End Get
        Set
          _ISPRIMARY = Value
        End Set
      End Property
      Public Property SEASONALSTARTDATE As MonthDay
        Get
          Return _SEASONALSTARTDATE
        End Get
        Set
          _SEASONALSTARTDATE = Value
        End Set
      End Property
      Public Property SEASONALENDDATE As MonthDay
        Get
          Return _SEASONALENDDATE
        End Get
        Set
          _SEASONALENDDATE = Value
        End Set
      End Property
      Public Property DONOTCALL As System.Nullable(Of Boolean)
        Get
          Return _DONOTCALL
        End Get
        Set
          _DONOTCALL = Value
        End Set
      End Property
      Public Property UPDATEHOUSEHOLD As System.Nullable(Of Boolean)
        Get
          Return _UPDATEHOUSEHOLD
        End Get
        Set
          _UPDATEHOUSEHOLD = Value
        End Set
      End Property
      Public Property SEQUENCE As System.Nullable(Of Integer)
        Get
          Return _SEQUENCE
        End Get
        Set
          _SEQUENCE = Value
        End Set
      End Property
      Public Property STARTTIME As HourMinute
        Get
          Return _STARTTIME
        End Get
        Set
          _STARTTIME = Value
        End Set
      End Property
      Public Property ENDTIME As HourMinute
        Get
          Return _ENDTIME
        End Get
        Set
          _ENDTIME = Value
        End Set
      End Property
      Public Property STARTDATE As System.Nullable(Of Date)
        Get
          Return _STARTDATE
        End Get
        Set
          _STARTDATE = Value
        End Set
      End Property
      Public Property ENDDATE As System.Nullable(Of Date)
        Get
          Return _ENDDATE
        End Get
        Set
          _ENDDATE = Value
        End Set
      End Property
      ''' <summary>
      ''' Reads the phone keys. MonthDay, integer and HourMinute keys are hand-parsed, and the
      ''' remaining keys go through TryGetValueForPropertyAssignment. A missing key never replaces
      ''' an existing value.
      ''' </summary>
      Friend Sub SetValues(dfi As DataFormItem)
        Dim oValue As Object = Nothing
        Dim dfv As DataFormFieldValue = Nothing
        Dim sValue As String = Nothing

        Dim oPHONETYPECODEID As System.Guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("PHONETYPECODEID", oPHONETYPECODEID) Then
          Me.PHONETYPECODEID = oPHONETYPECODEID
        End If
        Dim oNUMBER As String = Nothing
        If dfi.TryGetValueForPropertyAssignment("NUMBER", oNUMBER) Then
          Me.NUMBER = oNUMBER
        End If
        Dim oCOUNTRYID As System.Guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("COUNTRYID", oCOUNTRYID) Then
          Me.COUNTRYID = oCOUNTRYID
        End If
        Dim oISPRIMARY As System.Boolean = Nothing
        If dfi.TryGetValueForPropertyAssignment("ISPRIMARY", oISPRIMARY) Then
          Me.ISPRIMARY = oISPRIMARY
        End If

        oValue = Nothing
        dfv = Nothing
        ' Keeps the pre-initialized seasonal start when the key is absent or DBNull. Text is
        ' parsed with DataListStringValueToMonthDay.
        If dfi.TryGetValue("SEASONALSTARTDATE", dfv) Then
          If dfv IsNot Nothing Then
            oValue = dfv.Value
           ' If the field has no value, we end up in here, as the value is DBNull.Value
            'Special case: the value of the property in an add form data model is always pre-initialized
            If (oValue IsNot Nothing) AndAlso (oValue IsNot DBNull.Value) Then
              If TypeOf (oValue) Is String Then
                Me.SEASONALSTARTDATE = DataListUtility.DataListStringValueToMonthDay(CStr(oValue))
              Else
                Me.SEASONALSTARTDATE = oValue
              End If
            End If
          End If
        End If

        oValue = Nothing
        dfv = Nothing
        If dfi.TryGetValue("SEASONALENDDATE", dfv) Then
          If dfv IsNot Nothing Then
            oValue = dfv.Value
           ' If the field has no value, we end up in here, as the value is DBNull.Value
            'Special case: the value of the property in an add form data model is always pre-initialized
            If (oValue IsNot Nothing) AndAlso (oValue IsNot DBNull.Value) Then
              If TypeOf (oValue) Is String Then
                Me.SEASONALENDDATE = DataListUtility.DataListStringValueToMonthDay(CStr(oValue))
              Else
                Me.SEASONALENDDATE = oValue
              End If
            End If
          End If
        End If
        Dim oDONOTCALL As System.Boolean = Nothing
        If dfi.TryGetValueForPropertyAssignment("DONOTCALL", oDONOTCALL) Then
          Me.DONOTCALL = oDONOTCALL
        End If
        Dim oUPDATEHOUSEHOLD As System.Boolean = Nothing
        If dfi.TryGetValueForPropertyAssignment("UPDATEHOUSEHOLD", oUPDATEHOUSEHOLD) Then
          Me.UPDATEHOUSEHOLD = oUPDATEHOUSEHOLD
        End If

        oValue = Nothing
        dfv = Nothing
        If dfi.TryGetValue("SEQUENCE", dfv) Then
          If dfv IsNot Nothing Then
            oValue = dfv.Value
           ' If the field has no value, we end up in here, as the value is DBNull.Value
            'Special case: the value of the property in an add form data model is always pre-initialized
            If (oValue IsNot Nothing) AndAlso (oValue IsNot DBNull.Value) Then
              If TypeOf (oValue) Is String Then
                Me.SEQUENCE = DataListUtility.DataListStringValueToInt(CStr(oValue))
              Else
                Me.SEQUENCE = oValue
              End If
            End If
          End If
        End If

        oValue = Nothing
        dfv = Nothing
        ' Call times arriving as text are parsed with DataListStringValueToHourMinute. Any other
        ' non-DBNull value must convert to HourMinute late-bound.
        If dfi.TryGetValue("STARTTIME", dfv) Then
          If dfv IsNot Nothing Then
            oValue = dfv.Value
           ' If the field has no value, we end up in here, as the value is DBNull.Value
            'Special case: the value of the property in an add form data model is always pre-initialized
            If (oValue IsNot Nothing) AndAlso (oValue IsNot DBNull.Value) Then
              If TypeOf (oValue) Is String Then
                Me.STARTTIME = DataListUtility.DataListStringValueToHourMinute(CStr(oValue))
              Else
                Me.STARTTIME = oValue
              End If
            End If
          End If
        End If

        oValue = Nothing
        dfv = Nothing
        If dfi.TryGetValue("ENDTIME", dfv) Then
          If dfv IsNot Nothing Then
            oValue = dfv.Value
           ' If the field has no value, we end up in here, as the value is DBNull.Value
            'Special case: the value of the property in an add form data model is always pre-initialized
            If (oValue IsNot Nothing) AndAlso (oValue IsNot DBNull.Value) Then
              If TypeOf (oValue) Is String Then
                Me.ENDTIME = DataListUtility.DataListStringValueToHourMinute(CStr(oValue))
              Else
                Me.ENDTIME = oValue
              End If
            End If
          End If
        End If
        ' In PHONES_DATAITEM, STARTDATE and ENDDATE are nullable Date values. The same key names
        ' in ADDRESSES_DATAITEM hold MonthDay values, so each nested type reads the key by its own
        ' rules.
        Dim oSTARTDATE As System.Nullable(Of Date)
        If dfi.TryGetValueForPropertyAssignment("STARTDATE", oSTARTDATE) Then
          Me.STARTDATE = oSTARTDATE
        End If
        Dim oENDDATE As System.Nullable(Of Date)
        If dfi.TryGetValueForPropertyAssignment("ENDDATE", oENDDATE) Then
          Me.ENDDATE = oENDDATE
        End If
      End Sub
      ''' <summary>
      ''' Builds the phone item. The seasonal dates and call times become storage strings, and the
      ''' nullable values are boxed, with Nothing for any that are unset.
      ''' </summary>
      Friend Function BuildDataFormItemForSave As DataFormItem
        Dim dfi As New DataFormItem
        Dim oValue As Object = Nothing
        oValue = PHONETYPECODEID
        dfi.SetValueIfNotNull("PHONETYPECODEID", oValue)
        oValue = NUMBER
        dfi.SetValueIfNotNull("NUMBER", oValue)
        oValue = COUNTRYID
        dfi.SetValueIfNotNull("COUNTRYID", oValue)
        oValue = ISPRIMARY
        dfi.SetValueIfNotNull("ISPRIMARY", oValue)
        oValue = SEASONALSTARTDATE.ToStorageString
        dfi.SetValueIfNotNull("SEASONALSTARTDATE", oValue)
        oValue = SEASONALENDDATE.ToStorageString
        dfi.SetValueIfNotNull("SEASONALENDDATE", oValue)
        oValue = DONOTCALL
        dfi.SetValueIfNotNull("DONOTCALL", oValue)
        oValue = UPDATEHOUSEHOLD
        dfi.SetValueIfNotNull("UPDATEHOUSEHOLD", oValue)
        oValue = SEQUENCE
        dfi.SetValueIfNotNull("SEQUENCE", oValue)
        ' STARTTIME and ENDTIME use ToStorageString, so the next load takes the String branch and
        ' parses them with DataListStringValueToHourMinute.
        oValue = STARTTIME.ToStorageString
        dfi.SetValueIfNotNull("STARTTIME", oValue)
        oValue = ENDTIME.ToStorageString
        dfi.SetValueIfNotNull("ENDTIME", oValue)
        oValue = STARTDATE
        dfi.SetValueIfNotNull("STARTDATE", oValue)
        oValue = ENDDATE
        dfi.SetValueIfNotNull("ENDDATE", oValue)
        Return dfi
      End Function
    End Class
    
    ''' <summary>
    ''' One email entry: type, address, primary and do-not-email flags, household update flag,
    ''' sequence and a date range. Every field starts as Nothing.
    ''' </summary>
    Public NotInheritable Class EMAILADDRESSES_DATAITEM   
      Private _EMAILADDRESSTYPECODEID As System.Nullable(Of System.Guid)

      Private _EMAILADDRESS As String

      Private _ISPRIMARY As System.Nullable(Of Boolean)

      Private _DONOTEMAIL As System.Nullable(Of Boolean)

      Private _UPDATEHOUSEHOLD As System.Nullable(Of Boolean)

      Private _SEQUENCE As System.Nullable(Of Integer)

      Private _STARTDATE As System.Nullable(Of Date)

      Private _ENDDATE As System.Nullable(Of Date)

      Public Property EMAILADDRESSTYPECODEID As System.Nullable(Of System.Guid)
        Get
          Return _EMAILADDRESSTYPECODEID
        End Get
        Set
          _EMAILADDRESSTYPECODEID = Value
        End Set
      End Property
      Public Property EMAILADDRESS As String
        Get
          Return _EMAILADDRESS
        End Get
        Set
          _EMAILADDRESS = Value
        End Set
      End Property
      Public Property ISPRIMARY As System.Nullable(Of Boolean)
        Get
          Return _ISPRIMARY
        End Get
        Set
          _ISPRIMARY = Value
        End Set
      End Property
      Public Property DONOTEMAIL As System.Nullable(Of Boolean)
        Get
          Return _DONOTEMAIL
        End Get
        Set
          _DONOTEMAIL = Value
        End Set
      End Property
      Public Property UPDATEHOUSEHOLD As System.Nullable(Of Boolean)
        Get
          Return _UPDATEHOUSEHOLD
        End Get
        Set
          _UPDATEHOUSEHOLD = Value
        End Set
      End Property
      Public Property SEQUENCE As System.Nullable(Of Integer)
        Get
          Return _SEQUENCE
        End Get
        Set
          _SEQUENCE = Value
        End Set
      End Property
      Public Property STARTDATE As System.Nullable(Of Date)
        Get
          Return _STARTDATE
        End Get
        Set
          _STARTDATE = Value
        End Set
      End Property
      Public Property ENDDATE As System.Nullable(Of Date)
        Get
          Return _ENDDATE
        End Get
        Set
          _ENDDATE = Value
        End Set
      End Property
      ''' <summary>
      ''' Reads the email keys. Only SEQUENCE is hand-parsed, so that it can accept either text or a
      ''' typed number. Found Boolean keys always yield True or False.
      ''' </summary>
      Friend Sub SetValues(dfi As DataFormItem)
        Dim oValue As Object = Nothing
        Dim dfv As DataFormFieldValue = Nothing
        Dim sValue As String = Nothing

        Dim oEMAILADDRESSTYPECODEID As System.Guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("EMAILADDRESSTYPECODEID", oEMAILADDRESSTYPECODEID) Then
          Me.EMAILADDRESSTYPECODEID = oEMAILADDRESSTYPECODEID
        End If
        Dim oEMAILADDRESS As String = Nothing
        If dfi.TryGetValueForPropertyAssignment("EMAILADDRESS", oEMAILADDRESS) Then
          Me.EMAILADDRESS = oEMAILADDRESS
        End If
        Dim oISPRIMARY As System.Boolean = Nothing
        If dfi.TryGetValueForPropertyAssignment("ISPRIMARY", oISPRIMARY) Then
          Me.ISPRIMARY = oISPRIMARY
        End If
        Dim oDONOTEMAIL As System.Boolean = Nothing
        If dfi.TryGetValueForPropertyAssignment("DONOTEMAIL", oDONOTEMAIL) Then
          Me.DONOTEMAIL = oDONOTEMAIL
        End If
        Dim oUPDATEHOUSEHOLD As System.Boolean = Nothing
        If dfi.TryGetValueForPropertyAssignment("UPDATEHOUSEHOLD", oUPDATEHOUSEHOLD) Then
          Me.UPDATEHOUSEHOLD = oUPDATEHOUSEHOLD
        End If

        oValue = Nothing
        dfv = Nothing
        ' Text such as "1" becomes SEQUENCE = 1 through DataListStringValueToInt. A missing or
        ' DBNull value leaves SEQUENCE unchanged.
        If dfi.TryGetValue("SEQUENCE", dfv) Then
          If dfv IsNot Nothing Then
            oValue = dfv.Value
           ' If the field has no value, we end up in here, as the value is DBNull.Value
            'Special case: the value of the property in an add form data model is always pre-initialized
            If (oValue IsNot Nothing) AndAlso (oValue IsNot DBNull.Value) Then
              If TypeOf (oValue) Is String Then
                Me.SEQUENCE = DataListUtility.DataListStringValueToInt(CStr(oValue))
              Else
                Me.SEQUENCE = oValue
              End If
            End If
          End If
        End If
        Dim oSTARTDATE As System.Nullable(Of Date)
        If dfi.TryGetValueForPropertyAssignment("STARTDATE", oSTARTDATE) Then
          Me.STARTDATE = oSTARTDATE
        End If
        Dim oENDDATE As System.Nullable(Of Date)
        If dfi.TryGetValueForPropertyAssignment("ENDDATE", oENDDATE) Then
          Me.ENDDATE = oENDDATE
        End If
      End Sub
      ''' <summary>
      ''' Writes the eight email keys in the order they are declared. Each unset nullable is passed
      ''' as Nothing.
      ''' </summary>
      Friend Function BuildDataFormItemForSave As DataFormItem
        Dim dfi As New DataFormItem
        Dim oValue As Object = Nothing
        oValue = EMAILADDRESSTYPECODEID
        dfi.SetValueIfNotNull("EMAILADDRESSTYPECODEID", oValue)
        oValue = EMAILADDRESS
        dfi.SetValueIfNotNull("EMAILADDRESS", oValue)
        oValue = ISPRIMARY
        dfi.SetValueIfNotNull("ISPRIMARY", oValue)
        oValue = DONOTEMAIL
        dfi.SetValueIfNotNull("DONOTEMAIL", oValue)
        oValue = UPDATEHOUSEHOLD
        dfi.SetValueIfNotNull("UPDATEHOUSEHOLD", oValue)
        oValue = SEQUENCE
        dfi.SetValueIfNotNull("SEQUENCE", oValue)
        oValue = STARTDATE
        dfi.SetValueIfNotNull("STARTDATE", oValue)
        oValue = ENDDATE
        dfi.SetValueIfNotNull("ENDDATE", oValue)
        Return dfi
      End Function
    End Class
    
    ''' <summary>
    ''' One constituency with a code and an optional DATEFROM to DATETO range. This class does not
    ''' check the order of the two dates.
    ''' </summary>
    Public NotInheritable Class CONSTITUENCIES_DATAITEM   
      Private _CONSTITUENCYCODEID As System.Nullable(Of System.Guid)

      Private _DATEFROM As System.Nullable(Of Date)

      Private _DATETO As System.Nullable(Of Date)

      Public Property CONSTITUENCYCODEID As System.Nullable(Of System.Guid)
        Get
          Return _CONSTITUENCYCODEID
        End Get
        Set
          _CONSTITUENCYCODEID = Value
        End Set
      End Property
      Public Property DATEFROM As System.Nullable(Of Date)
        Get
          Return _DATEFROM
        End Get
        Set
          _DATEFROM = Value
        End Set
      End Property
      Public Property DATETO As System.Nullable(Of Date)
        Get
          Return _DATETO
        End Get
        Set
          _DATETO = Value
        End Set
      End Property
      ''' <summary>
      ''' Reads all three keys through TryGetValueForPropertyAssignment. The date locals start as
      ''' Nothing, so a found key can assign either a date or Nothing.
      ''' </summary>
      Friend Sub SetValues(dfi As DataFormItem)
        Dim oValue As Object = Nothing
        Dim dfv As DataFormFieldValue = Nothing
        Dim sValue As String = Nothing

        Dim oCONSTITUENCYCODEID As System.Guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("CONSTITUENCYCODEID", oCONSTITUENCYCODEID) Then
          Me.CONSTITUENCYCODEID = oCONSTITUENCYCODEID
        End If
        ' DATEFROM and DATETO are read independently. Supplying one does not clear or default the
        ' other.
        Dim oDATEFROM As System.Nullable(Of Date)
        If dfi.TryGetValueForPropertyAssignment("DATEFROM", oDATEFROM) Then
          Me.DATEFROM = oDATEFROM
        End If
        Dim oDATETO As System.Nullable(Of Date)
        If dfi.TryGetValueForPropertyAssignment("DATETO", oDATETO) Then
          Me.DATETO = oDATETO
        End If
      End Sub
      ''' <summary>
      ''' Writes the code and both dates. A missing date boxes to Nothing and is passed on as
      ''' Nothing.
      ''' </summary>
      Friend Function BuildDataFormItemForSave As DataFormItem
        Dim dfi As New DataFormItem
        Dim oValue As Object = Nothing
        oValue = CONSTITUENCYCODEID
        dfi.SetValueIfNotNull("CONSTITUENCYCODEID", oValue)
        oValue = DATEFROM
        dfi.SetValueIfNotNull("DATEFROM", oValue)
        oValue = DATETO
        dfi.SetValueIfNotNull("DATETO", oValue)
        Return dfi
      End Function
    End Class
    
    ''' <summary>
    ''' Holds a single SITEID. The parent keeps a list of these in CONSTITUENT_SITES.
    ''' </summary>
    Public NotInheritable Class CONSTITUENT_SITES_DATAITEM   
      Private _SITEID As System.Nullable(Of System.Guid)

      Public Property SITEID As System.Nullable(Of System.Guid)
        Get
          Return _SITEID
        End Get
        Set
          _SITEID = Value
        End Set
      End Property
      ''' <summary>
      ''' Reads only SITEID. A found key stores its GUID with HasValue set, including Guid.Empty.
      ''' </summary>
      Friend Sub SetValues(dfi As DataFormItem)
        Dim oValue As Object = Nothing
        Dim dfv As DataFormFieldValue = Nothing


        Dim oSITEID As System.Guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("SITEID", oSITEID) Then
          Me.SITEID = oSITEID
        End If
      End Sub
      Friend Function BuildDataFormItemForSave As DataFormItem
        Dim dfi As New DataFormItem
        Dim oValue As Object = Nothing
        oValue = SITEID
        dfi.SetValueIfNotNull("SITEID", oValue)
        Return dfi
      End Function
    End Class
    
    ''' <summary>
    ''' Same shape as ALTERNATELOOKUPIDS_DATAITEM, but a distinct type used only for
    ''' SPOUSE_ALTERNATELOOKUPIDS. The two arrays therefore cannot be assigned to each other.
    ''' </summary>
    Public NotInheritable Class SPOUSE_ALTERNATELOOKUPIDS_DATAITEM   
      Private _ALTERNATELOOKUPIDTYPECODEID As System.Nullable(Of System.Guid)

      Private _ALTERNATELOOKUPID As String

      Private _ORIGINALALTERNATELOOKUPID As System.Nullable(Of System.Guid)

      Public Property ALTERNATELOOKUPIDTYPECODEID As System.Nullable(Of System.Guid)
        Get
          Return _ALTERNATELOOKUPIDTYPECODEID
        End Get
        Set
          _ALTERNATELOOKUPIDTYPECODEID = Value
        End Set
      End Property
      Public Property ALTERNATELOOKUPID As String
        Get
          Return _ALTERNATELOOKUPID
        End Get
        Set(Value As String)
          _ALTERNATELOOKUPID = Value
        End Set
      End Property
      Public Property ORIGINALALTERNATELOOKUPID As System.Nullable(Of System.Guid)
        Get
          Return _ORIGINALALTERNATELOOKUPID
        End Get
        Set
          _ORIGINALALTERNATELOOKUPID = Value
        End Set
      End Property
      ''' <summary>
      ''' Loads the three spouse lookup keys with the same rules as the primary lookup ID item.
      ''' There is no Nothing guard, so the parent must pass a real item.
      ''' </summary>
      Friend Sub SetValues(dfi As DataFormItem)
        Dim oValue As Object = Nothing
        Dim dfv As DataFormFieldValue = Nothing
        Dim sValue As String = Nothing

        Dim oALTERNATELOOKUPIDTYPECODEID As System.Guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("ALTERNATELOOKUPIDTYPECODEID", oALTERNATELOOKUPIDTYPECODEID) Then
          Me.ALTERNATELOOKUPIDTYPECODEID = oALTERNATELOOKUPIDTYPECODEID
        End If
        Dim oALTERNATELOOKUPID As String = Nothing
        If dfi.TryGetValueForPropertyAssignment("ALTERNATELOOKUPID", oALTERNATELOOKUPID) Then
          Me.ALTERNATELOOKUPID = oALTERNATELOOKUPID
        End If
        Dim oORIGINALALTERNATELOOKUPID As System.Guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("ORIGINALALTERNATELOOKUPID", oORIGINALALTERNATELOOKUPID) Then
          Me.ORIGINALALTERNATELOOKUPID = oORIGINALALTERNATELOOKUPID
        End If
      End Sub
      ''' <summary>
      ''' Produces the DataFormItem for one spouse lookup ID. The parent gathers these into the
      ''' SPOUSE_ALTERNATELOOKUPIDS array it saves.
      ''' </summary>
      Friend Function BuildDataFormItemForSave As DataFormItem
        Dim dfi As New DataFormItem
        Dim oValue As Object = Nothing
        oValue = ALTERNATELOOKUPIDTYPECODEID
        dfi.SetValueIfNotNull("ALTERNATELOOKUPIDTYPECODEID", oValue)
        oValue = ALTERNATELOOKUPID
        dfi.SetValueIfNotNull("ALTERNATELOOKUPID", oValue)
        oValue = ORIGINALALTERNATELOOKUPID
        dfi.SetValueIfNotNull("ORIGINALALTERNATELOOKUPID", oValue)
        Return dfi
      End Function
    End Class
    
    ''' <summary>
    ''' Members take implicit values from 0. Individual is 0, Organization 1, Household 2 and
    ''' Constituent_Group 3, and these are the byte values SetValues casts from. Reordering the
    ''' members would change how stored codes map.
    ''' </summary>
    Public Enum CONSTITUENTTYPECODEVALUES
      Individual
      Organization
      Household
      Constituent_Group
    End Enum
    ''' <summary>
    ''' Unknown is 0, Male 1 and Female 2. The default of Unknown for _GENDERCODE relies on Unknown
    ''' being the first member.
    ''' </summary>
    Public Enum GENDERCODEVALUES
      Unknown
      Male
      Female
    End Enum
    ''' <summary>
    ''' Mirrors GENDERCODEVALUES member for member, so the same byte stored for either gender key
    ''' decodes to the same name.
    ''' </summary>
    Public Enum SPOUSE_GENDERCODEVALUES
      Unknown
      Male
      Female
    End Enum
  End Class
  
End Namespace

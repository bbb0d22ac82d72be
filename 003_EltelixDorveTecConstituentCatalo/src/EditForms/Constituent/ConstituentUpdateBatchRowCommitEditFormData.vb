Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports eltelix.DorveTec.WebAPI.ServiceProxy

Namespace EditForms.Constituent

''' <summary>
''' Client-side holder for the fields of the constituent update batch row commit edit form. Values
''' come in from a DataFormItem and go back out as a new DataFormItem. The upper-case key strings in
''' SetValues and BuildDataFormItemForSave must match the form's field IDs exactly, and both methods
''' must use the same key for a field, or a value that loads will not save under the same name.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentUpdateBatchRowCommitEditFormData
  Inherits Eltelix.DorveTec.WebApi.EditFormData

  ' property fields
  Public Enum CONSTITUENTTYPECODEVALUES As Integer
    ''' <summary>
    ''' These integers are what SetValues reads and what BuildDataFormItemForSave passes.
    ''' Renumbering a member changes the meaning of stored values, and any member must stay within 0
    ''' to 255 because loading goes through a Byte.
    ''' </summary>
    Individual = 0
    Organization = 1
    Household = 2
    Constituent_Group = 3
  End Enum
  ''' <summary>
  ''' Enum fields start at their 0 member rather than Nothing.
  ''' </summary>
  Private _CONSTITUENTTYPECODE As CONSTITUENTTYPECODEVALUES
  Private _BIRTHDATE As FuzzyDate
  Private _FIRSTNAME As String
  ''' <summary>
  ''' Unknown is 0, so a gender that was never loaded or set is passed as Unknown.
  ''' </summary>
  Public Enum GENDERCODEVALUES As Integer
    Unknown = 0
    Male = 1
    Female = 2
  End Enum
  Private _GENDERCODE As GENDERCODEVALUES
  Private _GIVESANONYMOUSLY As Boolean?
  Private _KEYNAME As String
  Private _LOOKUP_ID As String
  Private _MAIDENNAME As String
  Private _MIDDLENAME As String
  Private _NICKNAME As String
  Private _SUFFIXCODEID As System.Guid?
  Private _TITLECODEID As System.Guid?
  Private _WEBADDRESS As String
  Private _DECEASED As Boolean?
  Private _DECEASEDDATE As FuzzyDate
  Private _CONSTITUENT_SITEID As System.Guid?
  Private _PROSPECTMANAGERFUNDRAISERID As System.Guid?
  Private _GROUPTYPEID As System.Guid?
  Private _GROUPDESCRIPTION As String
  Private _GROUPSTARTDATE As DateTime?
  Private _ORG_INDUSTRYCODEID As System.Guid?
  Private _ORG_NUMEMPLOYEES As Integer?
  Private _ORG_NUMSUBSIDIARIES As Integer?
  Private _ORG_PARENTCORPID As System.Guid?
  Private _MARITALSTATUSCODEID As System.Guid?
  Private _SPOUSE_ID As System.Guid?
  Private _SPOUSE_TITLECODEID As System.Guid?
  Private _SPOUSE_FIRSTNAME As String
  Private _SPOUSE_NICKNAME As String
  Private _SPOUSE_MIDDLENAME As String
  Private _SPOUSE_MAIDENNAME As String
  Private _SPOUSE_LASTNAME As String
  Private _SPOUSE_SUFFIXCODEID As System.Guid?
  Private _SPOUSE_BIRTHDATE As FuzzyDate
  ''' <summary>
  ''' This is a separate type from GENDERCODEVALUES, though its values are the same, so the two
  ''' properties cannot be assigned to each other without a cast.
  ''' </summary>
  Public Enum SPOUSE_GENDERCODEVALUES As Integer
    Unknown = 0
    Male = 1
    Female = 2
  End Enum
  Private _SPOUSE_GENDERCODE As SPOUSE_GENDERCODEVALUES
  Private _SPOUSE_LOOKUPID As String
  Private _SPOUSE_RELATIONSHIPTYPECODEID As System.Guid?
  Private _SPOUSE_RECIPROCALTYPECODEID As System.Guid?
  Private _BUSINESS_ID As System.Guid?
  Private _BUSINESS_ADDRESSBLOCK As String
  Private _BUSINESS_ADDRESSTYPECODEID As System.Guid?
  Private _BUSINESS_CART As String
  Private _BUSINESS_CITY As String
  Private _BUSINESS_COUNTRYID As System.Guid?
  Private _BUSINESS_DONOTMAIL As Boolean?
  Private _BUSINESS_DONOTMAILREASONCODEID As System.Guid?
  Private _BUSINESS_DPC As String
  Private _BUSINESS_EMAILADDRESS As String
  Private _BUSINESS_EMAILADDRESSTYPECODEID As System.Guid?
  Private _BUSINESS_INDUSTRYCODEID As System.Guid?
  Private _BUSINESS_LOOKUPID As String
  Private _BUSINESS_LOT As String
  Private _BUSINESS_NAME As String
  Private _BUSINESS_NUMEMPLOYEES As Integer?
  Private _BUSINESS_NUMSUBSIDIARIES As Integer?
  Private _BUSINESS_PARENTCORPID As System.Guid?
  Private _BUSINESS_PHONENUMBER As String
  Private _BUSINESS_PHONE_COUNTRYID As System.Guid?
  Private _BUSINESS_PHONETYPECODEID As System.Guid?
  Private _BUSINESS_RELATIONSHIPTYPECODEID As System.Guid?
  Private _BUSINESS_RECIPROCALTYPECODEID As System.Guid?
  Private _BUSINESS_STATEID As System.Guid?
  Private _BUSINESS_WEBADDRESS As String
  Private _BUSINESS_POSTCODE As String
  Private _VALIDATEONLY As Boolean?
  ''' <summary>
  ''' The SIMPLELIST fields are loaded and saved apart from the matching type code fields. Nothing
  ''' in this class keeps the two in step.
  ''' </summary>
  Private _SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST As System.Guid?
  Private _SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST As System.Guid?
  Private _BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST As System.Guid?
  Private _BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST As System.Guid?
  Private _BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS As Boolean?
  ''' <summary>
  ''' The match factors are non-nullable, unlike the other numeric fields, so "no value" cannot be
  ''' represented and reads as 0.
  ''' </summary>
  Private _BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR As Decimal
  Private _BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As Boolean?
  Private _BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR As Decimal
  Private _BUSINESS_PRIMARYRECOGNITIONTYPECODEID As System.Guid?
  Private _BUSINESS_RECIPROCALRECOGNITIONTYPECODEID As System.Guid?
  Private _BUSINESS_EMAILADDRESSSTARTDATE As DateTime?
  Private _SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS As Boolean?
  Private _SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR As Decimal
  Private _SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As Boolean?
  Private _SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR As Decimal
  Private _SPOUSE_PRIMARYRECOGNITIONTYPECODEID As System.Guid?
  Private _SPOUSE_RECIPROCALRECOGNITIONTYPECODEID As System.Guid?
  Private _BATCHOWNERID As System.Guid?
  Private _BATCHROWID As System.Guid?
  Private _SPOUSE_IMPORTLOOKUPID As String

  ' child dataform declarations
  Public ALTERNATELOOKUPIDS As ALTERNATELOOKUPIDS_DATAITEM()
  ''' <summary>
  ''' The child lists are public fields, not properties. Each stays Nothing until it is loaded or
  ''' assigned, and it is then passed as Nothing on save.
  ''' </summary>
  Public SECURITYATTRIBUTES As SECURITYATTRIBUTES_DATAITEM()
  Public INTERESTS As INTERESTS_DATAITEM()
  Public ADDRESSES As ADDRESSES_DATAITEM()
  Public PHONES As PHONES_DATAITEM()
  Public EMAILADDRESSES As EMAILADDRESSES_DATAITEM()
  Public CONSTITUENCIES As CONSTITUENCIES_DATAITEM()
  Public CONSTITUENT_SITES As CONSTITUENT_SITES_DATAITEM()
  Public SPOUSE_ALTERNATELOOKUPIDS As SPOUSE_ALTERNATELOOKUPIDS_DATAITEM()

  ''' <summary>
  ''' The cast pins the call to the base constructor that takes a string, and it passes no record
  ''' ID. All fields keep their defaults until they are set or loaded.
  ''' </summary>
  Public Sub New()
    MyBase.New(CType(Nothing, String))
  End Sub

  ''' <summary>
  ''' The request must not be Nothing, because its RecordID is read before any check. A Nothing
  ''' reply, or a reply with no DataFormItem, leaves every field at its default.
  ''' </summary>
  Friend Sub New(reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
    MyBase.New(request.RecordID)
    If reply IsNot Nothing Then
      If reply.DataFormItem IsNot Nothing Then SetValues(reply.DataFormItem)
    End If
  End Sub

  ''' <summary>
  ''' A Nothing item leaves every field at its default.
  ''' </summary>
  Public Sub New(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
    MyBase.New()
    If (dfi IsNot Nothing) Then SetValues(dfi)
  End Sub

  ''' <summary>
  ''' The base's parameterless constructor runs implicitly here, so no record ID is given. The
  ''' fields come only from the XML passed in.
  ''' </summary>
  Public Sub New(dataFormItemXml As String)
    SetValuesFromDataFormItem(dataFormItemXml)
  End Sub

  ' this property provides direct access to the public fields of the object
  Public Property CONSTITUENTTYPECODE As CONSTITUENTTYPECODEVALUES
    Get
      Return Me._CONSTITUENTTYPECODE
    End Get
    Set(value As CONSTITUENTTYPECODEVALUES)
      Me._CONSTITUENTTYPECODE = value
    End Set
  End Property

  Public Property BIRTHDATE As FuzzyDate
    Get
      Return Me._BIRTHDATE
    End Get
    Set(value As FuzzyDate)
      Me._BIRTHDATE = value
    End Set
  End Property

  Public Property FIRSTNAME As String
    Get
      Return Me._FIRSTNAME
    End Get
    Set(value As String)
      Me._FIRSTNAME = value
    End Set
  End Property

  Public Property GENDERCODE As GENDERCODEVALUES
    Get
      Return Me._GENDERCODE
    End Get
    Set(value As GENDERCODEVALUES)
      Me._GENDERCODE = value
    End Set
  End Property

  Public Property GIVESANONYMOUSLY As Boolean?
    Get
      Return Me._GIVESANONYMOUSLY
    End Get
    Set(value As Boolean?)
      Me._GIVESANONYMOUSLY = value
    End Set
  End Property

  Public Property KEYNAME As String
    Get
      Return Me._KEYNAME
    End Get
    Set(value As String)
      Me._KEYNAME = value
    End Set
  End Property

  Public Property LOOKUP_ID As String
    Get
      Return Me._LOOKUP_ID
    End Get
    Set(value As String)
      Me._LOOKUP_ID = value
    End Set
  End Property

  Public Property MAIDENNAME As String
    Get
      Return Me._MAIDENNAME
    End Get
    Set(value As String)
      Me._MAIDENNAME = value
    End Set
  End Property

  Public Property MIDDLENAME As String
    Get
      Return Me._MIDDLENAME
    End Get
    Set(value As String)
      Me._MIDDLENAME = value
    End Set
  End Property

  Public Property NICKNAME As String
    Get
      Return Me._NICKNAME
    End Get
    Set(value As String)
      Me._NICKNAME = value
    End Set
  End Property

  Public Property SUFFIXCODEID As System.Guid?
    Get
      Return Me._SUFFIXCODEID
    End Get
    Set(value As System.Guid?)
      Me._SUFFIXCODEID = value
    End Set
  End Property

  Public Property TITLECODEID As System.Guid?
    Get
      Return Me._TITLECODEID
    End Get
    Set(value As System.Guid?)
      Me._TITLECODEID = value
    End Set
  End Property

  Public Property WEBADDRESS As String
    Get
      Return Me._WEBADDRESS
    End Get
    Set(value As String)
      Me._WEBADDRESS = value
    End Set
  End Property

  Public Property DECEASED As Boolean?
    Get
      Return Me._DECEASED
    End Get
    Set(value As Boolean?)
      Me._DECEASED = value
    End Set
  End Property

  Public Property DECEASEDDATE As FuzzyDate
    Get
      Return Me._DECEASEDDATE
    End Get
    Set(value As FuzzyDate)
      Me._DECEASEDDATE = value
    End Set
  End Property

  Public Property CONSTITUENT_SITEID As System.Guid?
    Get
      Return Me._CONSTITUENT_SITEID
    End Get
    Set(value As System.Guid?)
      Me._CONSTITUENT_SITEID = value
    End Set
  End Property

  Public Property PROSPECTMANAGERFUNDRAISERID As System.Guid?
    Get
      Return Me._PROSPECTMANAGERFUNDRAISERID
    End Get
    Set(value As System.Guid?)
      Me._PROSPECTMANAGERFUNDRAISERID = value
    End Set
  End Property

  Public Property GROUPTYPEID As System.Guid?
    Get
      Return Me._GROUPTYPEID
    End Get
    Set(value As System.Guid?)
      Me._GROUPTYPEID = value
    End Set
  End Property

  Public Property GROUPDESCRIPTION As String
    Get
      Return Me._GROUPDESCRIPTION
    End Get
    Set(value As String)
      Me._GROUPDESCRIPTION = value
    End Set
  End Property

  Public Property GROUPSTARTDATE As DateTime?
    Get
      Return Me._GROUPSTARTDATE
    End Get
    Set(value As DateTime?)
      Me._GROUPSTARTDATE = value
    End Set
  End Property

  Public Property ORG_INDUSTRYCODEID As System.Guid?
    Get
      Return Me._ORG_INDUSTRYCODEID
    End Get
    Set(value As System.Guid?)
      Me._ORG_INDUSTRYCODEID = value
    End Set
  End Property

  Public Property ORG_NUMEMPLOYEES As Integer?
    Get
      Return Me._ORG_NUMEMPLOYEES
    End Get
    Set(value As Integer?)
      Me._ORG_NUMEMPLOYEES = value
    End Set
  End Property

  Public Property ORG_NUMSUBSIDIARIES As Integer?
    Get
      Return Me._ORG_NUMSUBSIDIARIES
    End Get
    Set(value As Integer?)
      Me._ORG_NUMSUBSIDIARIES = value
    End Set
  End Property

  Public Property ORG_PARENTCORPID As System.Guid?
    Get
      Return Me._ORG_PARENTCORPID
    End Get
    Set(value As System.Guid?)
      Me._ORG_PARENTCORPID = value
    End Set
  End Property

  Public Property MARITALSTATUSCODEID As System.Guid?
    Get
      Return Me._MARITALSTATUSCODEID
    End Get
    Set(value As System.Guid?)
      Me._MARITALSTATUSCODEID = value
    End Set
  End Property

  Public Property SPOUSE_ID As System.Guid?
    Get
      Return Me._SPOUSE_ID
    End Get
    Set(value As System.Guid?)
      Me._SPOUSE_ID = value
    End Set
  End Property

  Public Property SPOUSE_TITLECODEID As System.Guid?
    Get
      Return Me._SPOUSE_TITLECODEID
    End Get
    Set(value As System.Guid?)
      Me._SPOUSE_TITLECODEID = value
    End Set
  End Property

  Public Property SPOUSE_FIRSTNAME As String
    Get
      Return Me._SPOUSE_FIRSTNAME
    End Get
    Set(value As String)
      Me._SPOUSE_FIRSTNAME = value
    End Set
  End Property

  Public Property SPOUSE_NICKNAME As String
    Get
      Return Me._SPOUSE_NICKNAME
    End Get
    Set(value As String)
      Me._SPOUSE_NICKNAME = value
    End Set
  End Property

  Public Property SPOUSE_MIDDLENAME As String
    Get
      Return Me._SPOUSE_MIDDLENAME
    End Get
    Set(value As String)
      Me._SPOUSE_MIDDLENAME = value
    End Set
  End Property

  Public Property SPOUSE_MAIDENNAME As String
    Get
      Return Me._SPOUSE_MAIDENNAME
    End Get
    Set(value As String)
      Me._SPOUSE_MAIDENNAME = value
    End Set
  End Property

  Public Property SPOUSE_LASTNAME As String
    Get
      Return Me._SPOUSE_LASTNAME
    End Get
    Set(value As String)
      Me._SPOUSE_LASTNAME = value
    End Set
  End Property

  Public Property SPOUSE_SUFFIXCODEID As System.Guid?
    Get
      Return Me._SPOUSE_SUFFIXCODEID
    End Get
    Set(value As System.Guid?)
      Me._SPOUSE_SUFFIXCODEID = value
    End Set
  End Property

  Public Property SPOUSE_BIRTHDATE As FuzzyDate
    Get
      Return Me._SPOUSE_BIRTHDATE
    End Get
    Set(value As FuzzyDate)
      Me._SPOUSE_BIRTHDATE = value
    End Set
  End Property

  Public Property SPOUSE_GENDERCODE As SPOUSE_GENDERCODEVALUES
    Get
      Return Me._SPOUSE_GENDERCODE
    End Get
    Set(value As SPOUSE_GENDERCODEVALUES)
      Me._SPOUSE_GENDERCODE = value
    End Set
  End Property

  Public Property SPOUSE_LOOKUPID As String
    Get
      Return Me._SPOUSE_LOOKUPID
    End Get
    Set(value As String)
      Me._SPOUSE_LOOKUPID = value
    End Set
  End Property

  Public Property SPOUSE_RELATIONSHIPTYPECODEID As System.Guid?
    Get
      Return Me._SPOUSE_RELATIONSHIPTYPECODEID
    End Get
    Set(value As System.Guid?)
      Me._SPOUSE_RELATIONSHIPTYPECODEID = value
    End Set
  End Property

  Public Property SPOUSE_RECIPROCALTYPECODEID As System.Guid?
    Get
      Return Me._SPOUSE_RECIPROCALTYPECODEID
    End Get
    Set(value As System.Guid?)
      Me._SPOUSE_RECIPROCALTYPECODEID = value
    End Set
  End Property

  Public Property BUSINESS_ID As System.Guid?
    Get
      Return Me._BUSINESS_ID
    End Get
    Set(value As System.Guid?)
      Me._BUSINESS_ID = value
    End Set
  End Property

  Public Property BUSINESS_ADDRESSBLOCK As String
    Get
      Return Me._BUSINESS_ADDRESSBLOCK
    End Get
    Set(value As String)
      Me._BUSINESS_ADDRESSBLOCK = value
    End Set
  End Property

  Public Property BUSINESS_ADDRESSTYPECODEID As System.Guid?
    Get
      Return Me._BUSINESS_ADDRESSTYPECODEID
    End Get
    Set(value As System.Guid?)
      Me._BUSINESS_ADDRESSTYPECODEID = value
    End Set
  End Property

  Public Property BUSINESS_CART As String
    Get
      Return Me._BUSINESS_CART
    End Get
    Set(value As String)
      Me._BUSINESS_CART = value
    End Set
  End Property

  Public Property BUSINESS_CITY As String
    Get
      Return Me._BUSINESS_CITY
    End Get
    Set(value As String)
      Me._BUSINESS_CITY = value
    End Set
  End Property

  Public Property BUSINESS_COUNTRYID As System.Guid?
    Get
      Return Me._BUSINESS_COUNTRYID
    End Get
    Set(value As System.Guid?)
      Me._BUSINESS_COUNTRYID = value
    End Set
  End Property

  Public Property BUSINESS_DONOTMAIL As Boolean?
    Get
      Return Me._BUSINESS_DONOTMAIL
    End Get
    Set(value As Boolean?)
      Me._BUSINESS_DONOTMAIL = value
    End Set
  End Property

  Public Property BUSINESS_DONOTMAILREASONCODEID As System.Guid?
    Get
      Return Me._BUSINESS_DONOTMAILREASONCODEID
    End Get
    Set(value As System.Guid?)
      Me._BUSINESS_DONOTMAILREASONCODEID = value
    End Set
  End Property

  Public Property BUSINESS_DPC As String
    Get
      Return Me._BUSINESS_DPC
    End Get
    Set(value As String)
      Me._BUSINESS_DPC = value
    End Set
  End Property

  Public Property BUSINESS_EMAILADDRESS As String
    Get
      Return Me._BUSINESS_EMAILADDRESS
    End Get
    Set(value As String)
      Me._BUSINESS_EMAILADDRESS = value
    End Set
  End Property

  Public Property BUSINESS_EMAILADDRESSTYPECODEID As System.Guid?
    Get
      Return Me._BUSINESS_EMAILADDRESSTYPECODEID
    End Get
    Set(value As System.Guid?)
      Me._BUSINESS_EMAILADDRESSTYPECODEID = value
    End Set
  End Property

  Public Property BUSINESS_INDUSTRYCODEID As System.Guid?
    Get
      Return Me._BUSINESS_INDUSTRYCODEID
    End Get
    Set(value As System.Guid?)
      Me._BUSINESS_INDUSTRYCODEID = value
    End Set
  End Property

  Public Property BUSINESS_LOOKUPID As String
    Get
      Return Me._BUSINESS_LOOKUPID
    End Get
    Set(value As String)
      Me._BUSINESS_LOOKUPID = value
    End Set
  End Property

  Public Property BUSINESS_LOT As String
    Get
      Return Me._BUSINESS_LOT
    End Get
    Set(value As String)
      Me._BUSINESS_LOT = value
    End Set
  End Property

  Public Property BUSINESS_NAME As String
    Get
      Return Me._BUSINESS_NAME
    End Get
    Set(value As String)
      Me._BUSINESS_NAME = value
    End Set
  End Property

  Public Property BUSINESS_NUMEMPLOYEES As Integer?
    Get
      Return Me._BUSINESS_NUMEMPLOYEES
    End Get
    Set(value As Integer?)
      Me._BUSINESS_NUMEMPLOYEES = value
    End Set
  End Property

  Public Property BUSINESS_NUMSUBSIDIARIES As Integer?
    Get
      Return Me._BUSINESS_NUMSUBSIDIARIES
    End Get
    Set(value As Integer?)
      Me._BUSINESS_NUMSUBSIDIARIES = value
    End Set
  End Property

  Public Property BUSINESS_PARENTCORPID As System.Guid?
    Get
      Return Me._BUSINESS_PARENTCORPID
    End Get
    Set(value As System.Guid?)
      Me._BUSINESS_PARENTCORPID = value
    End Set
  End Property

  Public Property BUSINESS_PHONENUMBER As String
    Get
      Return Me._BUSINESS_PHONENUMBER
    End Get
    Set(value As String)
      Me._BUSINESS_PHONENUMBER = value
    End Set
  End Property

  Public Property BUSINESS_PHONE_COUNTRYID As System.Guid?
    Get
      Return Me._BUSINESS_PHONE_COUNTRYID
    End Get
    Set(value As System.Guid?)
      Me._BUSINESS_PHONE_COUNTRYID = value
    End Set
  End Property

  Public Property BUSINESS_PHONETYPECODEID As System.Guid?
    Get
      Return Me._BUSINESS_PHONETYPECODEID
    End Get
    Set(value As System.Guid?)
      Me._BUSINESS_PHONETYPECODEID = value
    End Set
  End Property

  Public Property BUSINESS_RELATIONSHIPTYPECODEID As System.Guid?
    Get
      Return Me._BUSINESS_RELATIONSHIPTYPECODEID
    End Get
    Set(value As System.Guid?)
      Me._BUSINESS_RELATIONSHIPTYPECODEID = value
    End Set
  End Property

  Public Property BUSINESS_RECIPROCALTYPECODEID As System.Guid?
    Get
      Return Me._BUSINESS_RECIPROCALTYPECODEID
    End Get
    Set(value As System.Guid?)
      Me._BUSINESS_RECIPROCALTYPECODEID = value
    End Set
  End Property

  Public Property BUSINESS_STATEID As System.Guid?
    Get
      Return Me._BUSINESS_STATEID
    End Get
    Set(value As System.Guid?)
      Me._BUSINESS_STATEID = value
    End Set
  End Property

  Public Property BUSINESS_WEBADDRESS As String
    Get
      Return Me._BUSINESS_WEBADDRESS
    End Get
    Set(value As String)
      Me._BUSINESS_WEBADDRESS = value
    End Set
  End Property

  Public Property BUSINESS_POSTCODE As String
    Get
      Return Me._BUSINESS_POSTCODE
    End Get
    Set(value As String)
      Me._BUSINESS_POSTCODE = value
    End Set
  End Property

  Public Property VALIDATEONLY As Boolean?
    Get
      Return Me._VALIDATEONLY
    End Get
    Set(value As Boolean?)
      Me._VALIDATEONLY = value
    End Set
  End Property

  ''' <summary>
  ''' This is separate from SPOUSE_RELATIONSHIPTYPECODEID. Setting one does not change the other.
  ''' </summary>
  Public Property SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST As System.Guid?
    Get
      Return Me._SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST
    End Get
    Set(value As System.Guid?)
      Me._SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST = value
    End Set
  End Property

  Public Property SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST As System.Guid?
    Get
      Return Me._SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST
    End Get
    Set(value As System.Guid?)
      Me._SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST = value
    End Set
  End Property

  Public Property BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST As System.Guid?
    Get
      Return Me._BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST
    End Get
    Set(value As System.Guid?)
      Me._BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST = value
    End Set
  End Property

  Public Property BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST As System.Guid?
    Get
      Return Me._BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST
    End Get
    Set(value As System.Guid?)
      Me._BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST = value
    End Set
  End Property

  Public Property BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS As Boolean?
    Get
      Return Me._BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS
    End Get
    Set(value As Boolean?)
      Me._BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS = value
    End Set
  End Property

  Public Property BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR As Decimal
    Get
      Return Me._BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR
    End Get
    Set(value As Decimal)
      Me._BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR = value
    End Set
  End Property

  Public Property BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As Boolean?
    Get
      Return Me._BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
    End Get
    Set(value As Boolean?)
      Me._BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = value
    End Set
  End Property

  Public Property BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR As Decimal
    Get
      Return Me._BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR
    End Get
    Set(value As Decimal)
      Me._BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR = value
    End Set
  End Property

  Public Property BUSINESS_PRIMARYRECOGNITIONTYPECODEID As System.Guid?
    Get
      Return Me._BUSINESS_PRIMARYRECOGNITIONTYPECODEID
    End Get
    Set(value As System.Guid?)
      Me._BUSINESS_PRIMARYRECOGNITIONTYPECODEID = value
    End Set
  End Property

  Public Property BUSINESS_RECIPROCALRECOGNITIONTYPECODEID As System.Guid?
    Get
      Return Me._BUSINESS_RECIPROCALRECOGNITIONTYPECODEID
    End Get
    Set(value As System.Guid?)
      Me._BUSINESS_RECIPROCALRECOGNITIONTYPECODEID = value
    End Set
  End Property

  Public Property BUSINESS_EMAILADDRESSSTARTDATE As DateTime?
    Get
      Return Me._BUSINESS_EMAILADDRESSSTARTDATE
    End Get
    Set(value As DateTime?)
      Me._BUSINESS_EMAILADDRESSSTARTDATE = value
    End Set
  End Property

  Public Property SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS As Boolean?
    Get
      Return Me._SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS
    End Get
    Set(value As Boolean?)
      Me._SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS = value
    End Set
  End Property

  Public Property SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR As Decimal
    Get
      Return Me._SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR
    End Get
    Set(value As Decimal)
      Me._SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR = value
    End Set
  End Property

  Public Property SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As Boolean?
    Get
      Return Me._SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
    End Get
    Set(value As Boolean?)
      Me._SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = value
    End Set
  End Property

  Public Property SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR As Decimal
    Get
      Return Me._SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR
    End Get
    Set(value As Decimal)
      Me._SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR = value
    End Set
  End Property

  Public Property SPOUSE_PRIMARYRECOGNITIONTYPECODEID As System.Guid?
    Get
      Return Me._SPOUSE_PRIMARYRECOGNITIONTYPECODEID
    End Get
    Set(value As System.Guid?)
      Me._SPOUSE_PRIMARYRECOGNITIONTYPECODEID = value
    End Set
  End Property

  Public Property SPOUSE_RECIPROCALRECOGNITIONTYPECODEID As System.Guid?
    Get
      Return Me._SPOUSE_RECIPROCALRECOGNITIONTYPECODEID
    End Get
    Set(value As System.Guid?)
      Me._SPOUSE_RECIPROCALRECOGNITIONTYPECODEID = value
    End Set
  End Property

  Public Property BATCHOWNERID As System.Guid?
    Get
      Return Me._BATCHOWNERID
    End Get
    Set(value As System.Guid?)
      Me._BATCHOWNERID = value
    End Set
  End Property

  Public Property BATCHROWID As System.Guid?
    Get
      Return Me._BATCHROWID
    End Get
    Set(value As System.Guid?)
      Me._BATCHROWID = value
    End Set
  End Property

  Public Property SPOUSE_IMPORTLOOKUPID As String
    Get
      Return Me._SPOUSE_IMPORTLOOKUPID
    End Get
    Set(value As String)
      Me._SPOUSE_IMPORTLOOKUPID = value
    End Set
  End Property

  ' implement base class
  Public Overrides ReadOnly Property DataFormInstanceID As Guid
    Get
      ' This ties the data to the spec of ConstituentUpdateBatchRowCommitEditForm. Returning
      ' another ID would pair these field keys with a different form.
      Return ConstituentUpdateBatchRowCommitEditForm.SpecId
    End Get
  End Property

  ' build DataFormItem used for save operations
  Public Overrides Function ToDataFormItem() As DataFormItem
    ' No item is cached. Each call reflects the properties as they stand at that moment.
    Return BuildDataFormItemForSave()
  End Function

  ' this code populates the properties from a DataFormItem
  Friend Sub SetValues(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
    ' Each field is looked up by its key and assigned only when the lookup succeeds. A field the
    ' item does not carry leaves its property as it was, so calling this on an object that is
    ' already filled merges the values rather than replacing all of them. The reads do not depend
    ' on one another, so their order carries no meaning.
    Dim dfv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing ' field value; late bind in case field is temporarily removed from form 
    Dim strVal As String = Nothing ' string value

    Dim tempObj As Object = Nothing ' used to handle special SmartParts, late binding values such as lists of dataform items, combos, etc.
    Dim tempByte As Byte = 0 ' used to convert enum values
    Dim tempGuid As Guid = Nothing ' used to convert guid values
    Dim tempDate As Date? = Nothing
    tempObj = Nothing
    dfv = Nothing
    strVal = Nothing
    tempByte = 0
    ' The type code is read through a Byte and then cast. Only values 0 to 255 can arrive this
    ' way, and the cast does not check membership, so a byte outside 0 to 3 gives an enum value
    ' with no named member.
    If (dfi.TryGetValueForPropertyAssignment("CONSTITUENTTYPECODE", tempByte)) Then Me.CONSTITUENTTYPECODE = CType(tempByte, CONSTITUENTTYPECODEVALUES)

    tempObj = Nothing
    dfv = Nothing
    If dfi.TryGetValue("BIRTHDATE", dfv) Then
      If (Not (dfv Is Nothing)) Then
        tempObj = dfv.Value
        ' Nothing and DBNull are skipped rather than assigned. A cleared date in the incoming item
        ' therefore leaves an earlier loaded date in place, and it does not reset the property.
        If (Not (tempObj Is Nothing)) AndAlso (tempObj IsNot System.DBNull.Value) Then
          ' Two shapes are accepted: a string goes through DataListUtility to become a FuzzyDate,
          ' and any other value is cast straight to FuzzyDate.
          If TypeOf tempObj Is String Then
            Me.BIRTHDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(tempObj, String))
          Else : Me.BIRTHDATE = CType(tempObj, FuzzyDate)
          End If
        End If
      End If
    End If
    strVal = Nothing
    If (dfi.TryGetValueForPropertyAssignment("FIRSTNAME", strVal)) Then Me.FIRSTNAME = strVal

    tempByte = 0
    If (dfi.TryGetValueForPropertyAssignment("GENDERCODE", tempByte)) Then Me.GENDERCODE = CType(tempByte, GENDERCODEVALUES)

    Dim tempBoolean As Boolean = False
    ' Read through a non-nullable Boolean, so this path sets the property to True or False and
    ' never to Nothing. The property is Nothing only while it has never been loaded or set, or
    ' after a caller sets it so.
    If (dfi.TryGetValueForPropertyAssignment("GIVESANONYMOUSLY", tempBoolean)) Then Me.GIVESANONYMOUSLY = tempBoolean

    strVal = Nothing
    If (dfi.TryGetValueForPropertyAssignment("KEYNAME", strVal)) Then Me.KEYNAME = strVal

    strVal = Nothing
    If (dfi.TryGetValueForPropertyAssignment("LOOKUP_ID", strVal)) Then Me.LOOKUP_ID = strVal

    strVal = Nothing
    If (dfi.TryGetValueForPropertyAssignment("MAIDENNAME", strVal)) Then Me.MAIDENNAME = strVal

    strVal = Nothing
    If (dfi.TryGetValueForPropertyAssignment("MIDDLENAME", strVal)) Then Me.MIDDLENAME = strVal

    strVal = Nothing
    If (dfi.TryGetValueForPropertyAssignment("NICKNAME", strVal)) Then Me.NICKNAME = strVal

    tempGuid = Guid.Empty
    ' Read through a non-nullable Guid, so this path always gives the property a value and never
    ' Nothing. The same holds for every Guid field read this way in this class and its item
    ' classes.
    If (dfi.TryGetValueForPropertyAssignment("SUFFIXCODEID", tempGuid)) Then Me.SUFFIXCODEID = tempGuid

    tempGuid = Guid.Empty
    If (dfi.TryGetValueForPropertyAssignment("TITLECODEID", tempGuid)) Then Me.TITLECODEID = tempGuid

    strVal = Nothing
    If (dfi.TryGetValueForPropertyAssignment("WEBADDRESS", strVal)) Then Me.WEBADDRESS = strVal

    tempObj = Nothing
    dfv = Nothing
    If dfi.TryGetValue("ALTERNATELOOKUPIDS", dfv) Then
      If (Not (dfv Is Nothing)) Then
        tempObj = dfv.Value
        If (Not (tempObj Is Nothing)) AndAlso (tempObj IsNot System.DBNull.Value) Then
          ' Late-bound: the field value must expose an Items member, and every entry in it must be
          ' a DataFormItem, or the For Each cast fails.
          tempObj = tempObj.Items
          If Not tempObj Is Nothing Then
            Dim list As New System.Collections.Generic.List(Of ALTERNATELOOKUPIDS_DATAITEM)
            Dim item As ALTERNATELOOKUPIDS_DATAITEM
            For Each fi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In tempObj
              item = New ALTERNATELOOKUPIDS_DATAITEM()
              item.SetValues(fi)
              list.Add(item)
            Next
            ' The array is rebuilt in the order of the incoming items and then replaces the whole
            ' existing array, with no merging. If the field is absent or its value is Nothing or
            ' DBNull, the previous array stays as it was.
            tempObj = list.ToArray()
            Me.ALTERNATELOOKUPIDS = CType(tempObj, ALTERNATELOOKUPIDS_DATAITEM())
          End If
        End If
      End If
    End If

    tempObj = Nothing
    dfv = Nothing
    If dfi.TryGetValue("SECURITYATTRIBUTES", dfv) Then
      If (Not (dfv Is Nothing)) Then
        tempObj = dfv.Value
        If (Not (tempObj Is Nothing)) AndAlso (tempObj IsNot System.DBNull.Value) Then
          tempObj = tempObj.Items
          If Not tempObj Is Nothing Then
            Dim list As New System.Collections.Generic.List(Of SECURITYATTRIBUTES_DATAITEM)
            Dim item As SECURITYATTRIBUTES_DATAITEM
            For Each fi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In tempObj
              item = New SECURITYATTRIBUTES_DATAITEM()
              item.SetValues(fi)
              list.Add(item)
            Next
            tempObj = list.ToArray()
            Me.SECURITYATTRIBUTES = CType(tempObj, SECURITYATTRIBUTES_DATAITEM())
          End If
        End If
      End If
    End If

    ' tempBoolean is cleared before each reuse so that every Boolean read starts from False.
    tempBoolean = False
    If (dfi.TryGetValueForPropertyAssignment("DECEASED", tempBoolean)) Then Me.DECEASED = tempBoolean

    tempObj = Nothing
    dfv = Nothing
    ' A null in the incoming item leaves an earlier deceased date in place. This read cannot clear
    ' it.
    If dfi.TryGetValue("DECEASEDDATE", dfv) Then
      If (Not (dfv Is Nothing)) Then
        tempObj = dfv.Value
        If (Not (tempObj Is Nothing)) AndAlso (tempObj IsNot System.DBNull.Value) Then
          If TypeOf tempObj Is String Then
            Me.DECEASEDDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(tempObj, String))
          Else : Me.DECEASEDDATE = CType(tempObj, FuzzyDate)
          End If
        End If
      End If
    End If
    tempGuid = Guid.Empty
    If (dfi.TryGetValueForPropertyAssignment("CONSTITUENT_SITEID", tempGuid)) Then Me.CONSTITUENT_SITEID = tempGuid

    tempObj = Nothing
    dfv = Nothing
    If dfi.TryGetValue("INTERESTS", dfv) Then
      If (Not (dfv Is Nothing)) Then
        tempObj = dfv.Value
        If (Not (tempObj Is Nothing)) AndAlso (tempObj IsNot System.DBNull.Value) Then
          tempObj = tempObj.Items
          If Not tempObj Is Nothing Then
            Dim list As New System.Collections.Generic.List(Of INTERESTS_DATAITEM)
            Dim item As INTERESTS_DATAITEM
            For Each fi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In tempObj
              item = New INTERESTS_DATAITEM()
              item.SetValues(fi)
              list.Add(item)
            Next
            tempObj = list.ToArray()
            Me.INTERESTS = CType(tempObj, INTERESTS_DATAITEM())
          End If
        End If
      End If
    End If

    tempGuid = Guid.Empty
    If (dfi.TryGetValueForPropertyAssignment("PROSPECTMANAGERFUNDRAISERID", tempGuid)) Then Me.PROSPECTMANAGERFUNDRAISERID = tempGuid

    tempObj = Nothing
    dfv = Nothing
    If dfi.TryGetValue("ADDRESSES", dfv) Then
      If (Not (dfv Is Nothing)) Then
        tempObj = dfv.Value
        If (Not (tempObj Is Nothing)) AndAlso (tempObj IsNot System.DBNull.Value) Then
          tempObj = tempObj.Items
          If Not tempObj Is Nothing Then
            Dim list As New System.Collections.Generic.List(Of ADDRESSES_DATAITEM)
            Dim item As ADDRESSES_DATAITEM
            For Each fi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In tempObj
              item = New ADDRESSES_DATAITEM()
              item.SetValues(fi)
              list.Add(item)
            Next
            tempObj = list.ToArray()
            Me.ADDRESSES = CType(tempObj, ADDRESSES_DATAITEM())
          End If
        End If
      End If
    End If

    tempObj = Nothing
    dfv = Nothing
    If dfi.TryGetValue("PHONES", dfv) Then
      If (Not (dfv Is Nothing)) Then
        tempObj = dfv.Value
        If (Not (tempObj Is Nothing)) AndAlso (tempObj IsNot System.DBNull.Value) Then
          tempObj = tempObj.Items
          If Not tempObj Is Nothing Then
            Dim list As New System.Collections.Generic.List(Of PHONES_DATAITEM)
            Dim item As PHONES_DATAITEM
            For Each fi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In tempObj
              item = New PHONES_DATAITEM()
              item.SetValues(fi)
              list.Add(item)
            Next
            tempObj = list.ToArray()
            Me.PHONES = CType(tempObj, PHONES_DATAITEM())
          End If
        End If
      End If
    End If

    tempObj = Nothing
    dfv = Nothing
    If dfi.TryGetValue("EMAILADDRESSES", dfv) Then
      If (Not (dfv Is Nothing)) Then
        tempObj = dfv.Value
        If (Not (tempObj Is Nothing)) AndAlso (tempObj IsNot System.DBNull.Value) Then
          tempObj = tempObj.Items
          If Not tempObj Is Nothing Then
            Dim list As New System.Collections.Generic.List(Of EMAILADDRESSES_DATAITEM)
            Dim item As EMAILADDRESSES_DATAITEM
            For Each fi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In tempObj
              item = New EMAILADDRESSES_DATAITEM()
              item.SetValues(fi)
              list.Add(item)
            Next
            tempObj = list.ToArray()
            Me.EMAILADDRESSES = CType(tempObj, EMAILADDRESSES_DATAITEM())
          End If
        End If
      End If
    End If

    tempObj = Nothing
    dfv = Nothing
    If dfi.TryGetValue("CONSTITUENCIES", dfv) Then
      If (Not (dfv Is Nothing)) Then
        tempObj = dfv.Value
        If (Not (tempObj Is Nothing)) AndAlso (tempObj IsNot System.DBNull.Value) Then
          tempObj = tempObj.Items
          If Not tempObj Is Nothing Then
            Dim list As New System.Collections.Generic.List(Of CONSTITUENCIES_DATAITEM)
            Dim item As CONSTITUENCIES_DATAITEM
            For Each fi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In tempObj
              item = New CONSTITUENCIES_DATAITEM()
              item.SetValues(fi)
              list.Add(item)
            Next
            tempObj = list.ToArray()
            Me.CONSTITUENCIES = CType(tempObj, CONSTITUENCIES_DATAITEM())
          End If
        End If
      End If
    End If

    tempGuid = Guid.Empty
    If (dfi.TryGetValueForPropertyAssignment("GROUPTYPEID", tempGuid)) Then Me.GROUPTYPEID = tempGuid

    strVal = Nothing
    If (dfi.TryGetValueForPropertyAssignment("GROUPDESCRIPTION", strVal)) Then Me.GROUPDESCRIPTION = strVal

    ' Read through a nullable Date, so unlike the Boolean and Guid reads, this path can set the
    ' property to Nothing.
    If (dfi.TryGetValueForPropertyAssignment("GROUPSTARTDATE", tempDate)) Then Me.GROUPSTARTDATE = tempDate

    tempGuid = Guid.Empty
    If (dfi.TryGetValueForPropertyAssignment("ORG_INDUSTRYCODEID", tempGuid)) Then Me.ORG_INDUSTRYCODEID = tempGuid

    tempObj = Nothing
    dfv = Nothing
    Dim tempNullableInt32 As Integer?
    If dfi.TryGetValue("ORG_NUMEMPLOYEES", dfv) Then
      If (Not (dfv Is Nothing)) Then
        tempObj = dfv.Value
        If (Not (tempObj Is Nothing)) AndAlso (tempObj IsNot System.DBNull.Value) Then
          ' A string goes through DataListUtility to become an Integer. Any other value is cast to
          ' Integer? as it stands.
          If TypeOf tempObj Is String Then
            Me.ORG_NUMEMPLOYEES = DataListUtility.DataListStringValueToInt(CType(tempObj, String))
          Else : Me.ORG_NUMEMPLOYEES = CType(tempObj, Integer?)
          End If
        End If
      End If
    End If
    tempObj = Nothing
    dfv = Nothing
    If dfi.TryGetValue("ORG_NUMSUBSIDIARIES", dfv) Then
      If (Not (dfv Is Nothing)) Then
        tempObj = dfv.Value
        If (Not (tempObj Is Nothing)) AndAlso (tempObj IsNot System.DBNull.Value) Then
          If TypeOf tempObj Is String Then
            Me.ORG_NUMSUBSIDIARIES = DataListUtility.DataListStringValueToInt(CType(tempObj, String))
          Else : Me.ORG_NUMSUBSIDIARIES = CType(tempObj, Integer?)
          End If
        End If
      End If
    End If

    tempGuid = Guid.Empty
    If (dfi.TryGetValueForPropertyAssignment("ORG_PARENTCORPID", tempGuid)) Then Me.ORG_PARENTCORPID = tempGuid

    tempGuid = Guid.Empty
    If (dfi.TryGetValueForPropertyAssignment("MARITALSTATUSCODEID", tempGuid)) Then Me.MARITALSTATUSCODEID = tempGuid

    tempGuid = Guid.Empty
    If (dfi.TryGetValueForPropertyAssignment("SPOUSE_ID", tempGuid)) Then Me.SPOUSE_ID = tempGuid

    tempGuid = Guid.Empty
    If (dfi.TryGetValueForPropertyAssignment("SPOUSE_TITLECODEID", tempGuid)) Then Me.SPOUSE_TITLECODEID = tempGuid

    strVal = Nothing
    If (dfi.TryGetValueForPropertyAssignment("SPOUSE_FIRSTNAME", strVal)) Then Me.SPOUSE_FIRSTNAME = strVal

    strVal = Nothing
    If (dfi.TryGetValueForPropertyAssignment("SPOUSE_NICKNAME", strVal)) Then Me.SPOUSE_NICKNAME = strVal

    strVal = Nothing
    If (dfi.TryGetValueForPropertyAssignment("SPOUSE_MIDDLENAME", strVal)) Then Me.SPOUSE_MIDDLENAME = strVal

    strVal = Nothing
    If (dfi.TryGetValueForPropertyAssignment("SPOUSE_MAIDENNAME", strVal)) Then Me.SPOUSE_MAIDENNAME = strVal

    strVal = Nothing
    If (dfi.TryGetValueForPropertyAssignment("SPOUSE_LASTNAME", strVal)) Then Me.SPOUSE_LASTNAME = strVal

    tempGuid = Guid.Empty
    If (dfi.TryGetValueForPropertyAssignment("SPOUSE_SUFFIXCODEID", tempGuid)) Then Me.SPOUSE_SUFFIXCODEID = tempGuid

    tempObj = Nothing
    dfv = Nothing
    If dfi.TryGetValue("SPOUSE_BIRTHDATE", dfv) Then
      If (Not (dfv Is Nothing)) Then
        tempObj = dfv.Value
        If (Not (tempObj Is Nothing)) AndAlso (tempObj IsNot System.DBNull.Value) Then
          If TypeOf tempObj Is String Then
            Me.SPOUSE_BIRTHDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(tempObj, String))
          Else : Me.SPOUSE_BIRTHDATE = CType(tempObj, FuzzyDate)
          End If
        End If
      End If
    End If
    tempByte = 0
    If (dfi.TryGetValueForPropertyAssignment("SPOUSE_GENDERCODE", tempByte)) Then Me.SPOUSE_GENDERCODE = CType(tempByte, SPOUSE_GENDERCODEVALUES)

    strVal = Nothing
    If (dfi.TryGetValueForPropertyAssignment("SPOUSE_LOOKUPID", strVal)) Then Me.SPOUSE_LOOKUPID = strVal

    tempGuid = Guid.Empty
    If (dfi.TryGetValueForPropertyAssignment("SPOUSE_RELATIONSHIPTYPECODEID", tempGuid)) Then Me.SPOUSE_RELATIONSHIPTYPECODEID = tempGuid

    tempGuid = Guid.Empty
    If (dfi.TryGetValueForPropertyAssignment("SPOUSE_RECIPROCALTYPECODEID", tempGuid)) Then Me.SPOUSE_RECIPROCALTYPECODEID = tempGuid

    tempGuid = Guid.Empty
    If (dfi.TryGetValueForPropertyAssignment("BUSINESS_ID", tempGuid)) Then Me.BUSINESS_ID = tempGuid

    strVal = Nothing
    If (dfi.TryGetValueForPropertyAssignment("BUSINESS_ADDRESSBLOCK", strVal)) Then Me.BUSINESS_ADDRESSBLOCK = strVal

    tempGuid = Guid.Empty
    If (dfi.TryGetValueForPropertyAssignment("BUSINESS_ADDRESSTYPECODEID", tempGuid)) Then Me.BUSINESS_ADDRESSTYPECODEID = tempGuid

    strVal = Nothing
    If (dfi.TryGetValueForPropertyAssignment("BUSINESS_CART", strVal)) Then Me.BUSINESS_CART = strVal

    strVal = Nothing
    If (dfi.TryGetValueForPropertyAssignment("BUSINESS_CITY", strVal)) Then Me.BUSINESS_CITY = strVal

    tempGuid = Guid.Empty
    If (dfi.TryGetValueForPropertyAssignment("BUSINESS_COUNTRYID", tempGuid)) Then Me.BUSINESS_COUNTRYID = tempGuid

    tempBoolean = False
    If (dfi.TryGetValueForPropertyAssignment("BUSINESS_DONOTMAIL", tempBoolean)) Then Me.BUSINESS_DONOTMAIL = tempBoolean

    tempGuid = Guid.Empty
    If (dfi.TryGetValueForPropertyAssignment("BUSINESS_DONOTMAILREASONCODEID", tempGuid)) Then Me.BUSINESS_DONOTMAILREASONCODEID = tempGuid

    strVal = Nothing
    If (dfi.TryGetValueForPropertyAssignment("BUSINESS_DPC", strVal)) Then Me.BUSINESS_DPC = strVal

    strVal = Nothing
    If (dfi.TryGetValueForPropertyAssignment("BUSINESS_EMAILADDRESS", strVal)) Then Me.BUSINESS_EMAILADDRESS = strVal

    tempGuid = Guid.Empty
    If (dfi.TryGetValueForPropertyAssignment("BUSINESS_EMAILADDRESSTYPECODEID", tempGuid)) Then Me.BUSINESS_EMAILADDRESSTYPECODEID = tempGuid

    tempGuid = Guid.Empty
    If (dfi.TryGetValueForPropertyAssignment("BUSINESS_INDUSTRYCODEID", tempGuid)) Then Me.BUSINESS_INDUSTRYCODEID = tempGuid

    strVal = Nothing
    If (dfi.TryGetValueForPropertyAssignment("BUSINESS_LOOKUPID", strVal)) Then Me.BUSINESS_LOOKUPID = strVal

    strVal = Nothing
    If (dfi.TryGetValueForPropertyAssignment("BUSINESS_LOT", strVal)) Then Me.BUSINESS_LOT = strVal

    strVal = Nothing
    If (dfi.TryGetValueForPropertyAssignment("BUSINESS_NAME", strVal)) Then Me.BUSINESS_NAME = strVal

    tempObj = Nothing
    dfv = Nothing
    ' The same string-or-cast rule as the other integer fields applies here. A null value leaves
    ' the earlier count in place.
    If dfi.TryGetValue("BUSINESS_NUMEMPLOYEES", dfv) Then
      If (Not (dfv Is Nothing)) Then
        tempObj = dfv.Value
        If (Not (tempObj Is Nothing)) AndAlso (tempObj IsNot System.DBNull.Value) Then
          If TypeOf tempObj Is String Then
            Me.BUSINESS_NUMEMPLOYEES = DataListUtility.DataListStringValueToInt(CType(tempObj, String))
          Else : Me.BUSINESS_NUMEMPLOYEES = CType(tempObj, Integer?)
          End If
        End If
      End If
    End If

    tempObj = Nothing
    dfv = Nothing
    If dfi.TryGetValue("BUSINESS_NUMSUBSIDIARIES", dfv) Then
      If (Not (dfv Is Nothing)) Then
        tempObj = dfv.Value
        If (Not (tempObj Is Nothing)) AndAlso (tempObj IsNot System.DBNull.Value) Then
          If TypeOf tempObj Is String Then
            Me.BUSINESS_NUMSUBSIDIARIES = DataListUtility.DataListStringValueToInt(CType(tempObj, String))
          Else : Me.BUSINESS_NUMSUBSIDIARIES = CType(tempObj, Integer?)
          End If
        End If
      End If
    End If

    tempGuid = Guid.Empty
    If (dfi.TryGetValueForPropertyAssignment("BUSINESS_PARENTCORPID", tempGuid)) Then Me.BUSINESS_PARENTCORPID = tempGuid

    strVal = Nothing
    If (dfi.TryGetValueForPropertyAssignment("BUSINESS_PHONENUMBER", strVal)) Then Me.BUSINESS_PHONENUMBER = strVal

    tempGuid = Guid.Empty
    If (dfi.TryGetValueForPropertyAssignment("BUSINESS_PHONE_COUNTRYID", tempGuid)) Then Me.BUSINESS_PHONE_COUNTRYID = tempGuid

    tempGuid = Guid.Empty
    If (dfi.TryGetValueForPropertyAssignment("BUSINESS_PHONETYPECODEID", tempGuid)) Then Me.BUSINESS_PHONETYPECODEID = tempGuid

    tempGuid = Guid.Empty
    If (dfi.TryGetValueForPropertyAssignment("BUSINESS_RELATIONSHIPTYPECODEID", tempGuid)) Then Me.BUSINESS_RELATIONSHIPTYPECODEID = tempGuid

    tempGuid = Guid.Empty
    If (dfi.TryGetValueForPropertyAssignment("BUSINESS_RECIPROCALTYPECODEID", tempGuid)) Then Me.BUSINESS_RECIPROCALTYPECODEID = tempGuid

    tempGuid = Guid.Empty
    If (dfi.TryGetValueForPropertyAssignment("BUSINESS_STATEID", tempGuid)) Then Me.BUSINESS_STATEID = tempGuid

    strVal = Nothing
    If (dfi.TryGetValueForPropertyAssignment("BUSINESS_WEBADDRESS", strVal)) Then Me.BUSINESS_WEBADDRESS = strVal

    strVal = Nothing
    If (dfi.TryGetValueForPropertyAssignment("BUSINESS_POSTCODE", strVal)) Then Me.BUSINESS_POSTCODE = strVal

    tempBoolean = False
    If (dfi.TryGetValueForPropertyAssignment("VALIDATEONLY", tempBoolean)) Then Me.VALIDATEONLY = tempBoolean

    tempGuid = Guid.Empty
    If (dfi.TryGetValueForPropertyAssignment("SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST", tempGuid)) Then Me.SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST = tempGuid

    tempGuid = Guid.Empty
    If (dfi.TryGetValueForPropertyAssignment("SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST", tempGuid)) Then Me.SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST = tempGuid

    tempGuid = Guid.Empty
    If (dfi.TryGetValueForPropertyAssignment("BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST", tempGuid)) Then Me.BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST = tempGuid

    tempGuid = Guid.Empty
    If (dfi.TryGetValueForPropertyAssignment("BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST", tempGuid)) Then Me.BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST = tempGuid

    tempBoolean = False
    If (dfi.TryGetValueForPropertyAssignment("BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS", tempBoolean)) Then Me.BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS = tempBoolean

    tempObj = Nothing
    dfv = Nothing
    If dfi.TryGetValue("BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR", dfv) Then
      If (Not (dfv Is Nothing)) Then
        tempObj = dfv.Value
        If (Not (tempObj Is Nothing)) AndAlso (tempObj IsNot System.DBNull.Value) Then
          If TypeOf tempObj Is String Then
            Me.BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(CType(tempObj, String))
          Else : Me.BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR = CDec(tempObj)
          End If
        End If
      End If
    End If

    tempBoolean = False
    If (dfi.TryGetValueForPropertyAssignment("BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", tempBoolean)) Then Me.BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = tempBoolean

    tempObj = Nothing
    dfv = Nothing
    If dfi.TryGetValue("BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR", dfv) Then
      If (Not (dfv Is Nothing)) Then
        tempObj = dfv.Value
        If (Not (tempObj Is Nothing)) AndAlso (tempObj IsNot System.DBNull.Value) Then
          If TypeOf tempObj Is String Then
            Me.BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(CType(tempObj, String))
          Else : Me.BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR = CDec(tempObj)
          End If
        End If
      End If
    End If

    tempGuid = Guid.Empty
    If (dfi.TryGetValueForPropertyAssignment("BUSINESS_PRIMARYRECOGNITIONTYPECODEID", tempGuid)) Then Me.BUSINESS_PRIMARYRECOGNITIONTYPECODEID = tempGuid

    tempGuid = Guid.Empty
    If (dfi.TryGetValueForPropertyAssignment("BUSINESS_RECIPROCALRECOGNITIONTYPECODEID", tempGuid)) Then Me.BUSINESS_RECIPROCALRECOGNITIONTYPECODEID = tempGuid

    ' Read through the nullable Date temporary, so a null from this path can clear the property.
    If (dfi.TryGetValueForPropertyAssignment("BUSINESS_EMAILADDRESSSTARTDATE", tempDate)) Then Me.BUSINESS_EMAILADDRESSSTARTDATE = tempDate

    tempBoolean = False
    If (dfi.TryGetValueForPropertyAssignment("SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS", tempBoolean)) Then Me.SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS = tempBoolean

    tempObj = Nothing
    dfv = Nothing
    If dfi.TryGetValue("SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR", dfv) Then
      If (Not (dfv Is Nothing)) Then
        tempObj = dfv.Value
        If (Not (tempObj Is Nothing)) AndAlso (tempObj IsNot System.DBNull.Value) Then
          If TypeOf tempObj Is String Then
            Me.SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(CType(tempObj, String))
          Else : Me.SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR = CDec(tempObj)
          End If
        End If
      End If
    End If

    tempBoolean = False
    If (dfi.TryGetValueForPropertyAssignment("SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", tempBoolean)) Then Me.SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = tempBoolean

    tempObj = Nothing
    dfv = Nothing
    If dfi.TryGetValue("SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR", dfv) Then
      If (Not (dfv Is Nothing)) Then
        tempObj = dfv.Value
        If (Not (tempObj Is Nothing)) AndAlso (tempObj IsNot System.DBNull.Value) Then
          If TypeOf tempObj Is String Then
            Me.SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(CType(tempObj, String))
          Else : Me.SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR = CDec(tempObj)
          End If
        End If
      End If
    End If

    tempGuid = Guid.Empty
    If (dfi.TryGetValueForPropertyAssignment("SPOUSE_PRIMARYRECOGNITIONTYPECODEID", tempGuid)) Then Me.SPOUSE_PRIMARYRECOGNITIONTYPECODEID = tempGuid

    tempGuid = Guid.Empty
    If (dfi.TryGetValueForPropertyAssignment("SPOUSE_RECIPROCALRECOGNITIONTYPECODEID", tempGuid)) Then Me.SPOUSE_RECIPROCALRECOGNITIONTYPECODEID = tempGuid

    tempObj = Nothing
    dfv = Nothing
    If dfi.TryGetValue("CONSTITUENT_SITES", dfv) Then
      If (Not (dfv Is Nothing)) Then
        tempObj = dfv.Value
        If (Not (tempObj Is Nothing)) AndAlso (tempObj IsNot System.DBNull.Value) Then
          tempObj = tempObj.Items
          If Not tempObj Is Nothing Then
            Dim list As New System.Collections.Generic.List(Of CONSTITUENT_SITES_DATAITEM)
            Dim item As CONSTITUENT_SITES_DATAITEM
            For Each fi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In tempObj
              item = New CONSTITUENT_SITES_DATAITEM()
              item.SetValues(fi)
              list.Add(item)
            Next
            tempObj = list.ToArray()
            Me.CONSTITUENT_SITES = CType(tempObj, CONSTITUENT_SITES_DATAITEM())
          End If
        End If
      End If
    End If

    tempGuid = Guid.Empty
    If (dfi.TryGetValueForPropertyAssignment("BATCHOWNERID", tempGuid)) Then Me.BATCHOWNERID = tempGuid

    tempGuid = Guid.Empty
    If (dfi.TryGetValueForPropertyAssignment("BATCHROWID", tempGuid)) Then Me.BATCHROWID = tempGuid

    tempObj = Nothing
    dfv = Nothing
    ' The spouse's alternate lookup IDs are loaded under their own key. Filling ALTERNATELOOKUPIDS
    ' does not touch this array.
    If dfi.TryGetValue("SPOUSE_ALTERNATELOOKUPIDS", dfv) Then
      If (Not (dfv Is Nothing)) Then
        tempObj = dfv.Value
        If (Not (tempObj Is Nothing)) AndAlso (tempObj IsNot System.DBNull.Value) Then
          tempObj = tempObj.Items
          If Not tempObj Is Nothing Then
            Dim list As New System.Collections.Generic.List(Of SPOUSE_ALTERNATELOOKUPIDS_DATAITEM)
            Dim item As SPOUSE_ALTERNATELOOKUPIDS_DATAITEM
            For Each fi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In tempObj
              item = New SPOUSE_ALTERNATELOOKUPIDS_DATAITEM()
              item.SetValues(fi)
              list.Add(item)
            Next
            tempObj = list.ToArray()
            Me.SPOUSE_ALTERNATELOOKUPIDS = CType(tempObj, SPOUSE_ALTERNATELOOKUPIDS_DATAITEM())
          End If
        End If
      End If
    End If
    strVal = Nothing
    If (dfi.TryGetValueForPropertyAssignment("SPOUSE_IMPORTLOOKUPID", strVal)) Then Me.SPOUSE_IMPORTLOOKUPID = strVal

  End Sub

  ' this code builds up a dfi to save the data
  Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
    ' Builds a fresh item from the current property values on every call. Each key is written
    ' once, and fields whose value is Nothing are handed to SetValueIfNotNull as Nothing.
    Dim dataFormItem As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem() ' final dataformitem to be returned
    Dim tempObj As Object = Nothing ' used for handling special SmartParts, late binding situations, etc.
    ' ConstituentTypeCode is not a special SmartPart, a simple typed property is set instead

    tempObj = Me.CONSTITUENTTYPECODE
    ' A boxed enum is never Nothing, so this field is always passed with a value. A form that was
    ' never loaded or set passes Individual (0).
    dataFormItem.SetValueIfNotNull("CONSTITUENTTYPECODE", tempObj)

    ' The date is passed as its storage string rather than as the typed value. Load accepts that
    ' string form through the String branch of SetValues, so a saved item can be read back.
    tempObj = Me.BIRTHDATE.ToStorageString() ' FuzzyDatePart is not a special SmartPart, and a storage string is used instead

    dataFormItem.SetValueIfNotNull("BIRTHDATE", tempObj)

    ' FirstName is not a special SmartPart, a simple typed property is set instead

    tempObj = Me.FIRSTNAME
    dataFormItem.SetValueIfNotNull("FIRSTNAME", tempObj)

    ' GenderCode is not a special SmartPart, a simple typed property is set instead

    tempObj = Me.GENDERCODE
    dataFormItem.SetValueIfNotNull("GENDERCODE", tempObj)

    ' GivesAnonymously is not a special SmartPart, a simple typed property is set instead

    tempObj = Me.GIVESANONYMOUSLY
    dataFormItem.SetValueIfNotNull("GIVESANONYMOUSLY", tempObj)

    ' KeyName is not a special SmartPart, a simple typed property is set instead

    tempObj = Me.KEYNAME
    dataFormItem.SetValueIfNotNull("KEYNAME", tempObj)

    ' LookupId is not a special SmartPart, a simple typed property is set instead

    tempObj = Me.LOOKUP_ID
    dataFormItem.SetValueIfNotNull("LOOKUP_ID", tempObj)

    ' MaidenName is not a special SmartPart, a simple typed property is set instead

    tempObj = Me.MAIDENNAME
    dataFormItem.SetValueIfNotNull("MAIDENNAME", tempObj)

    ' MiddleName is not a special SmartPart, a simple typed property is set instead

    tempObj = Me.MIDDLENAME
    dataFormItem.SetValueIfNotNull("MIDDLENAME", tempObj)

    ' NickName is not a special SmartPart, a simple typed property is set instead

    tempObj = Me.NICKNAME
    dataFormItem.SetValueIfNotNull("NICKNAME", tempObj)

    ' SuffixCodeId is not a special SmartPart, a simple typed property is set instead

    tempObj = Me.SUFFIXCODEID
    dataFormItem.SetValueIfNotNull("SUFFIXCODEID", tempObj)

    ' TitleCodeId is not a special SmartPart, a simple typed property is set instead

    tempObj = Me.TITLECODEID
    dataFormItem.SetValueIfNotNull("TITLECODEID", tempObj)

    ' WebAddress is not a special SmartPart, a simple typed property is set instead

    tempObj = Me.WEBADDRESS
    dataFormItem.SetValueIfNotNull("WEBADDRESS", tempObj)

    ' AlternateLookupIds is a special SmartPart, a list of child dataform items is set instead
    tempObj = Me.ALTERNATELOOKUPIDS
    ' Nothing and an empty array are passed differently. Nothing goes to SetValueIfNotNull as
    ' Nothing, while an empty array becomes an empty DataFormItem array. Every element must be
    ' non-Nothing, because each one is asked to build its own item.
    If Not tempObj Is Nothing AndAlso Not tempObj Is System.DBNull.Value Then
      Dim list As New System.Collections.Generic.List(Of DataFormItem)
      Dim item As DataFormItem
      For Each cdi As ALTERNATELOOKUPIDS_DATAITEM In tempObj
        item = cdi.BuildDataFormItemForSave()
        list.Add(item)
      Next
      ' The child items keep the order of the array they came from.
      tempObj = list.ToArray()
    End If
    dataFormItem.SetValueIfNotNull("ALTERNATELOOKUPIDS", tempObj)

    ' SecurityAttributes is a special SmartPart, a list of child dataform items is set instead
    tempObj = Me.SECURITYATTRIBUTES
    If Not tempObj Is Nothing AndAlso Not tempObj Is System.DBNull.Value Then
      Dim list As New System.Collections.Generic.List(Of DataFormItem)
      Dim item As DataFormItem
      For Each cdi As SECURITYATTRIBUTES_DATAITEM In tempObj
        item = cdi.BuildDataFormItemForSave()
        list.Add(item)
      Next
      tempObj = list.ToArray()
    End If
    dataFormItem.SetValueIfNotNull("SECURITYATTRIBUTES", tempObj)

    ' Deceased is not a special SmartPart, a simple typed property is set instead

    tempObj = Me.DECEASED
    dataFormItem.SetValueIfNotNull("DECEASED", tempObj)

    ' The deceased date follows the same storage-string rule as BIRTHDATE.
    tempObj = Me.DECEASEDDATE.ToStorageString() ' FuzzyDatePart is not a special SmartPart, and a storage string is used instead

    dataFormItem.SetValueIfNotNull("DECEASEDDATE", tempObj)

    ' Constituent_SiteId is not a special SmartPart, a simple typed property is set instead

    tempObj = Me.CONSTITUENT_SITEID
    dataFormItem.SetValueIfNotNull("CONSTITUENT_SITEID", tempObj)

    ' Interests is a special SmartPart, a list of child dataform items is set instead
    tempObj = Me.INTERESTS
    If Not tempObj Is Nothing AndAlso Not tempObj Is System.DBNull.Value Then
      Dim list As New System.Collections.Generic.List(Of DataFormItem)
      Dim item As DataFormItem
      For Each cdi As INTERESTS_DATAITEM In tempObj
        item = cdi.BuildDataFormItemForSave()
        list.Add(item)
      Next
      tempObj = list.ToArray()
    End If
    dataFormItem.SetValueIfNotNull("INTERESTS", tempObj)

    ' ProspectManagerFundraiserId is not a special SmartPart, a simple typed property is set instead

    tempObj = Me.PROSPECTMANAGERFUNDRAISERID
    dataFormItem.SetValueIfNotNull("PROSPECTMANAGERFUNDRAISERID", tempObj)

    ' Addresses is a special SmartPart, a list of child dataform items is set instead
    tempObj = Me.ADDRESSES
    If Not tempObj Is Nothing AndAlso Not tempObj Is System.DBNull.Value Then
      Dim list As New System.Collections.Generic.List(Of DataFormItem)
      Dim item As DataFormItem
      For Each cdi As ADDRESSES_DATAITEM In tempObj
        item = cdi.BuildDataFormItemForSave()
        list.Add(item)
      Next
      tempObj = list.ToArray()
    End If
    dataFormItem.SetValueIfNotNull("ADDRESSES", tempObj)

    ' Phones is a special SmartPart, a list of child dataform items is set instead
    tempObj = Me.PHONES
    If Not tempObj Is Nothing AndAlso Not tempObj Is System.DBNull.Value Then
      Dim list As New System.Collections.Generic.List(Of DataFormItem)
      Dim item As DataFormItem
      For Each cdi As PHONES_DATAITEM In tempObj
        item = cdi.BuildDataFormItemForSave()
        list.Add(item)
      Next
      tempObj = list.ToArray()
    End If
    dataFormItem.SetValueIfNotNull("PHONES", tempObj)

    ' EMailAddresses is a special SmartPart, a list of child dataform items is set instead
    tempObj = Me.EMAILADDRESSES
    If Not tempObj Is Nothing AndAlso Not tempObj Is System.DBNull.Value Then
      Dim list As New System.Collections.Generic.List(Of DataFormItem)
      Dim item As DataFormItem
      For Each cdi As EMAILADDRESSES_DATAITEM In tempObj
        item = cdi.BuildDataFormItemForSave()
        list.Add(item)
      Next
      tempObj = list.ToArray()
    End If
    dataFormItem.SetValueIfNotNull("EMAILADDRESSES", tempObj)

    ' Constituencies is a special SmartPart, a list of child dataform items is set instead
    tempObj = Me.CONSTITUENCIES
    If Not tempObj Is Nothing AndAlso Not tempObj Is System.DBNull.Value Then
      Dim list As New System.Collections.Generic.List(Of DataFormItem)
      Dim item As DataFormItem
      For Each cdi As CONSTITUENCIES_DATAITEM In tempObj
        item = cdi.BuildDataFormItemForSave()
        list.Add(item)
      Next
      tempObj = list.ToArray()
    End If
    dataFormItem.SetValueIfNotNull("CONSTITUENCIES", tempObj)

    ' GroupTypeId is not a special SmartPart, a simple typed property is set instead

    tempObj = Me.GROUPTYPEID
    dataFormItem.SetValueIfNotNull("GROUPTYPEID", tempObj)

    ' GroupDescription is not a special SmartPart, a simple typed property is set instead

    tempObj = Me.GROUPDESCRIPTION
    dataFormItem.SetValueIfNotNull("GROUPDESCRIPTION", tempObj)

    ' GroupStartDate is not a special SmartPart, a simple typed property is set instead

    tempObj = Me.GROUPSTARTDATE
    dataFormItem.SetValueIfNotNull("GROUPSTARTDATE", tempObj)

    ' Org_IndustryCodeId is not a special SmartPart, a simple typed property is set instead

    tempObj = Me.ORG_INDUSTRYCODEID
    dataFormItem.SetValueIfNotNull("ORG_INDUSTRYCODEID", tempObj)

    ' Org_NumEmployees is not a special SmartPart, a simple typed property is set instead

    tempObj = Me.ORG_NUMEMPLOYEES
    dataFormItem.SetValueIfNotNull("ORG_NUMEMPLOYEES", tempObj)

    ' Org_NumSubsidiaries is not a special SmartPart, a simple typed property is set instead

    tempObj = Me.ORG_NUMSUBSIDIARIES
    dataFormItem.SetValueIfNotNull("ORG_NUMSUBSIDIARIES", tempObj)

    ' Org_ParentCorpId is not a special SmartPart, a simple typed property is set instead

    tempObj = Me.ORG_PARENTCORPID
    dataFormItem.SetValueIfNotNull("ORG_PARENTCORPID", tempObj)

    ' MaritalStatusCodeId is not a special SmartPart, a simple typed property is set instead

    tempObj = Me.MARITALSTATUSCODEID
    dataFormItem.SetValueIfNotNull("MARITALSTATUSCODEID", tempObj)

    ' Spouse_Id is not a special SmartPart, a simple typed property is set instead

    tempObj = Me.SPOUSE_ID
    dataFormItem.SetValueIfNotNull("SPOUSE_ID", tempObj)

    ' Spouse_TitleCodeId is not a special SmartPart, a simple typed property is set instead

    tempObj = Me.SPOUSE_TITLECODEID
    dataFormItem.SetValueIfNotNull("SPOUSE_TITLECODEID", tempObj)

    ' Spouse_FirstName is not a special SmartPart, a simple typed property is set instead

    tempObj = Me.SPOUSE_FIRSTNAME
    dataFormItem.SetValueIfNotNull("SPOUSE_FIRSTNAME", tempObj)

    ' Spouse_NickName is not a special SmartPart, a simple typed property is set instead

    tempObj = Me.SPOUSE_NICKNAME
    dataFormItem.SetValueIfNotNull("SPOUSE_NICKNAME", tempObj)

    ' Spouse_MiddleName is not a special SmartPart, a simple typed property is set instead

    tempObj = Me.SPOUSE_MIDDLENAME
    dataFormItem.SetValueIfNotNull("SPOUSE_MIDDLENAME", tempObj)

    ' Spouse_MaidenName is not a special SmartPart, a simple typed property is set instead

    tempObj = Me.SPOUSE_MAIDENNAME
    dataFormItem.SetValueIfNotNull("SPOUSE_MAIDENNAME", tempObj)

    ' Spouse_LastName is not a special SmartPart, a simple typed property is set instead

    tempObj = Me.SPOUSE_LASTNAME
    dataFormItem.SetValueIfNotNull("SPOUSE_LASTNAME", tempObj)

    ' Spouse_SuffixCodeId is not a special SmartPart, a simple typed property is set instead

    tempObj = Me.SPOUSE_SUFFIXCODEID
    dataFormItem.SetValueIfNotNull("SPOUSE_SUFFIXCODEID", tempObj)

    ' The spouse's birth date follows the same storage-string rule as BIRTHDATE.
    tempObj = Me.SPOUSE_BIRTHDATE.ToStorageString() ' FuzzyDatePart is not a special SmartPart, and a storage string is used instead

    dataFormItem.SetValueIfNotNull("SPOUSE_BIRTHDATE", tempObj)

    ' Spouse_GenderCode is not a special SmartPart, a simple typed property is set instead

    tempObj = Me.SPOUSE_GENDERCODE
    dataFormItem.SetValueIfNotNull("SPOUSE_GENDERCODE", tempObj)

    ' Spouse_LookupId is not a special SmartPart, a simple typed property is set instead

    tempObj = Me.SPOUSE_LOOKUPID
    dataFormItem.SetValueIfNotNull("SPOUSE_LOOKUPID", tempObj)

    ' Spouse_RelationshipTypeCodeId is not a special SmartPart, a simple typed property is set instead

    tempObj = Me.SPOUSE_RELATIONSHIPTYPECODEID
    dataFormItem.SetValueIfNotNull("SPOUSE_RELATIONSHIPTYPECODEID", tempObj)

    ' Spouse_ReciprocalTypeCodeId is not a special SmartPart, a simple typed property is set instead

    tempObj = Me.SPOUSE_RECIPROCALTYPECODEID
    dataFormItem.SetValueIfNotNull("SPOUSE_RECIPROCALTYPECODEID", tempObj)

    ' Business_Id is not a special SmartPart, a simple typed property is set instead

    tempObj = Me.BUSINESS_ID
    dataFormItem.SetValueIfNotNull("BUSINESS_ID", tempObj)

    ' Business_AddressBlock is not a special SmartPart, a simple typed property is set instead

    tempObj = Me.BUSINESS_ADDRESSBLOCK
    dataFormItem.SetValueIfNotNull("BUSINESS_ADDRESSBLOCK", tempObj)

    ' Business_AddressTypeCodeId is not a special SmartPart, a simple typed property is set instead

    tempObj = Me.BUSINESS_ADDRESSTYPECODEID
    dataFormItem.SetValueIfNotNull("BUSINESS_ADDRESSTYPECODEID", tempObj)

    ' Business_Cart is not a special SmartPart, a simple typed property is set instead

    tempObj = Me.BUSINESS_CART
    dataFormItem.SetValueIfNotNull("BUSINESS_CART", tempObj)

    ' Business_City is not a special SmartPart, a simple typed property is set instead

    tempObj = Me.BUSINESS_CITY
    dataFormItem.SetValueIfNotNull("BUSINESS_CITY", tempObj)

    ' Business_CountryId is not a special SmartPart, a simple typed property is set instead

    tempObj = Me.BUSINESS_COUNTRYID
    dataFormItem.SetValueIfNotNull("BUSINESS_COUNTRYID", tempObj)

    ' Business_DoNotMail is not a special SmartPart, a simple typed property is set instead

    tempObj = Me.BUSINESS_DONOTMAIL
    dataFormItem.SetValueIfNotNull("BUSINESS_DONOTMAIL", tempObj)

    ' Business_DoNotMailReasonCodeId is not a special SmartPart, a simple typed property is set instead

    tempObj = Me.BUSINESS_DONOTMAILREASONCODEID
    dataFormItem.SetValueIfNotNull("BUSINESS_DONOTMAILREASONCODEID", tempObj)

    ' Business_Dpc is not a special SmartPart, a simple typed property is set instead

    tempObj = Me.BUSINESS_DPC
    dataFormItem.SetValueIfNotNull("BUSINESS_DPC", tempObj)

    ' Business_EMailAddress is not a special SmartPart, a simple typed property is set instead

    tempObj = Me.BUSINESS_EMAILADDRESS
    dataFormItem.SetValueIfNotNull("BUSINESS_EMAILADDRESS", tempObj)

    ' Business_EMailAddressTypeCodeId is not a special SmartPart, a simple typed property is set instead

    tempObj = Me.BUSINESS_EMAILADDRESSTYPECODEID
    dataFormItem.SetValueIfNotNull("BUSINESS_EMAILADDRESSTYPECODEID", tempObj)

    ' Business_IndustryCodeId is not a special SmartPart, a simple typed property is set instead

    tempObj = Me.BUSINESS_INDUSTRYCODEID
    dataFormItem.SetValueIfNotNull("BUSINESS_INDUSTRYCODEID", tempObj)

    ' Business_LookupId is not a special SmartPart, a simple typed property is set instead

    tempObj = Me.BUSINESS_LOOKUPID
    dataFormItem.SetValueIfNotNull("BUSINESS_LOOKUPID", tempObj)

    ' Business_Lot is not a special SmartPart, a simple typed property is set instead

    tempObj = Me.BUSINESS_LOT
    dataFormItem.SetValueIfNotNull("BUSINESS_LOT", tempObj)

    ' Business_Name is not a special SmartPart, a simple typed property is set instead

    tempObj = Me.BUSINESS_NAME
    dataFormItem.SetValueIfNotNull("BUSINESS_NAME", tempObj)

    ' Business_NumEmployees is not a special SmartPart, a simple typed property is set instead

    tempObj = Me.BUSINESS_NUMEMPLOYEES
    dataFormItem.SetValueIfNotNull("BUSINESS_NUMEMPLOYEES", tempObj)

    ' Business_NumSubsidiaries is not a special SmartPart, a simple typed property is set instead

    tempObj = Me.BUSINESS_NUMSUBSIDIARIES
    dataFormItem.SetValueIfNotNull("BUSINESS_NUMSUBSIDIARIES", tempObj)

    ' Business_ParentCorpId is not a special SmartPart, a simple typed property is set instead

    tempObj = Me.BUSINESS_PARENTCORPID
    dataFormItem.SetValueIfNotNull("BUSINESS_PARENTCORPID", tempObj)

    ' Business_PhoneNumber is not a special SmartPart, a simple typed property is set instead

    tempObj = Me.BUSINESS_PHONENUMBER
    dataFormItem.SetValueIfNotNull("BUSINESS_PHONENUMBER", tempObj)

    ' Business_Phone_CountryId is not a special SmartPart, a simple typed property is set instead

    tempObj = Me.BUSINESS_PHONE_COUNTRYID
    dataFormItem.SetValueIfNotNull("BUSINESS_PHONE_COUNTRYID", tempObj)

    ' Business_PhoneTypeCodeId is not a special SmartPart, a simple typed property is set instead

    tempObj = Me.BUSINESS_PHONETYPECODEID
    dataFormItem.SetValueIfNotNull("BUSINESS_PHONETYPECODEID", tempObj)

    ' Business_RelationshipTypeCodeId is not a special SmartPart, a simple typed property is set instead

    tempObj = Me.BUSINESS_RELATIONSHIPTYPECODEID
    dataFormItem.SetValueIfNotNull("BUSINESS_RELATIONSHIPTYPECODEID", tempObj)

    ' Business_ReciprocalTypeCodeId is not a special SmartPart, a simple typed property is set instead

    tempObj = Me.BUSINESS_RECIPROCALTYPECODEID
    dataFormItem.SetValueIfNotNull("BUSINESS_RECIPROCALTYPECODEID", tempObj)

    ' Business_StateId is not a special SmartPart, a simple typed property is set instead

    tempObj = Me.BUSINESS_STATEID
    dataFormItem.SetValueIfNotNull("BUSINESS_STATEID", tempObj)

    ' Business_WebAddress is not a special SmartPart, a simple typed property is set instead

    tempObj = Me.BUSINESS_WEBADDRESS
    dataFormItem.SetValueIfNotNull("BUSINESS_WEBADDRESS", tempObj)

    ' Business_PostCode is not a special SmartPart, a simple typed property is set instead

    tempObj = Me.BUSINESS_POSTCODE
    dataFormItem.SetValueIfNotNull("BUSINESS_POSTCODE", tempObj)

    ' ValidateOnly is not a special SmartPart, a simple typed property is set instead

    tempObj = Me.VALIDATEONLY
    dataFormItem.SetValueIfNotNull("VALIDATEONLY", tempObj)

    ' Spouse_RelationshipTypeCodeIdSimpleList is not a special SmartPart, a simple typed property is set instead

    tempObj = Me.SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST
    dataFormItem.SetValueIfNotNull("SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST", tempObj)

    ' Spouse_ReciprocalTypeCodeIdSimpleList is not a special SmartPart, a simple typed property is set instead

    tempObj = Me.SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST
    dataFormItem.SetValueIfNotNull("SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST", tempObj)

    ' Business_RelationshipTypeCodeIdSimpleList is not a special SmartPart, a simple typed property is set instead

    tempObj = Me.BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST
    dataFormItem.SetValueIfNotNull("BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST", tempObj)

    ' Business_ReciprocalTypeCodeIdSimpleList is not a special SmartPart, a simple typed property is set instead

    tempObj = Me.BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST
    dataFormItem.SetValueIfNotNull("BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST", tempObj)

    ' Business_PrimarySoftCreditRelationshipExists is not a special SmartPart, a simple typed property is set instead

    tempObj = Me.BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS
    dataFormItem.SetValueIfNotNull("BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS", tempObj)

    ' Business_PrimarySoftCreditMatchFactor is not a special SmartPart, a simple typed property is set instead

    tempObj = Me.BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR
    ' A boxed Decimal is never Nothing, so this factor is always passed, as 0 when it was never
    ' loaded or set.
    dataFormItem.SetValueIfNotNull("BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR", tempObj)

    ' Business_ReciprocalSoftCreditRelationshipExists is not a special SmartPart, a simple typed property is set instead

    tempObj = Me.BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
    dataFormItem.SetValueIfNotNull("BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", tempObj)

    ' Business_ReciprocalSoftCreditMatchFactor is not a special SmartPart, a simple typed property is set instead

    tempObj = Me.BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR
    dataFormItem.SetValueIfNotNull("BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR", tempObj)

    ' Business_PrimaryRecognitionTypeCodeId is not a special SmartPart, a simple typed property is set instead

    tempObj = Me.BUSINESS_PRIMARYRECOGNITIONTYPECODEID
    dataFormItem.SetValueIfNotNull("BUSINESS_PRIMARYRECOGNITIONTYPECODEID", tempObj)

    ' Business_ReciprocalRecognitionTypeCodeId is not a special SmartPart, a simple typed property is set instead

    tempObj = Me.BUSINESS_RECIPROCALRECOGNITIONTYPECODEID
    dataFormItem.SetValueIfNotNull("BUSINESS_RECIPROCALRECOGNITIONTYPECODEID", tempObj)

    ' Business_EMailAddressStartDate is not a special SmartPart, a simple typed property is set instead

    tempObj = Me.BUSINESS_EMAILADDRESSSTARTDATE
    dataFormItem.SetValueIfNotNull("BUSINESS_EMAILADDRESSSTARTDATE", tempObj)

    ' Spouse_PrimarySoftCreditRelationshipExists is not a special SmartPart, a simple typed property is set instead

    tempObj = Me.SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS
    dataFormItem.SetValueIfNotNull("SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS", tempObj)

    ' Spouse_PrimarySoftCreditMatchFactor is not a special SmartPart, a simple typed property is set instead

    tempObj = Me.SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR
    dataFormItem.SetValueIfNotNull("SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR", tempObj)

    ' Spouse_ReciprocalSoftCreditRelationshipExists is not a special SmartPart, a simple typed property is set instead

    tempObj = Me.SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
    dataFormItem.SetValueIfNotNull("SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", tempObj)

    ' Spouse_ReciprocalSoftCreditMatchFactor is not a special SmartPart, a simple typed property is set instead

    tempObj = Me.SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR
    dataFormItem.SetValueIfNotNull("SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR", tempObj)

    ' Spouse_PrimaryRecognitionTypeCodeId is not a special SmartPart, a simple typed property is set instead

    tempObj = Me.SPOUSE_PRIMARYRECOGNITIONTYPECODEID
    dataFormItem.SetValueIfNotNull("SPOUSE_PRIMARYRECOGNITIONTYPECODEID", tempObj)

    ' Spouse_ReciprocalRecognitionTypeCodeId is not a special SmartPart, a simple typed property is set instead

    tempObj = Me.SPOUSE_RECIPROCALRECOGNITIONTYPECODEID
    dataFormItem.SetValueIfNotNull("SPOUSE_RECIPROCALRECOGNITIONTYPECODEID", tempObj)

    ' Constituent_Sites is a special SmartPart, a list of child dataform items is set instead
    tempObj = Me.CONSTITUENT_SITES
    If Not tempObj Is Nothing AndAlso Not tempObj Is System.DBNull.Value Then
      Dim list As New System.Collections.Generic.List(Of DataFormItem)
      Dim item As DataFormItem
      For Each cdi As CONSTITUENT_SITES_DATAITEM In tempObj
        item = cdi.BuildDataFormItemForSave()
        list.Add(item)
      Next
      tempObj = list.ToArray()
    End If
    dataFormItem.SetValueIfNotNull("CONSTITUENT_SITES", tempObj)

    ' BatchOwnerId is not a special SmartPart, a simple typed property is set instead

    tempObj = Me.BATCHOWNERID
    dataFormItem.SetValueIfNotNull("BATCHOWNERID", tempObj)

    ' BatchRowId is not a special SmartPart, a simple typed property is set instead

    tempObj = Me.BATCHROWID
    dataFormItem.SetValueIfNotNull("BATCHROWID", tempObj)

    ' Spouse_AlternateLookupIds is a special SmartPart, a list of child dataform items is set instead
    tempObj = Me.SPOUSE_ALTERNATELOOKUPIDS
    ' This is saved under its own key in the same way as ALTERNATELOOKUPIDS: Nothing stays
    ' Nothing, and an empty array becomes an empty list.
    If Not tempObj Is Nothing AndAlso Not tempObj Is System.DBNull.Value Then
      Dim list As New System.Collections.Generic.List(Of DataFormItem)
      Dim item As DataFormItem
      For Each cdi As SPOUSE_ALTERNATELOOKUPIDS_DATAITEM In tempObj
        item = cdi.BuildDataFormItemForSave()
        list.Add(item)
      Next
      tempObj = list.ToArray()
    End If
    dataFormItem.SetValueIfNotNull("SPOUSE_ALTERNATELOOKUPIDS", tempObj)

    ' Spouse_ImportLookupId is not a special SmartPart, a simple typed property is set instead

    tempObj = Me.SPOUSE_IMPORTLOOKUPID
    dataFormItem.SetValueIfNotNull("SPOUSE_IMPORTLOOKUPID", tempObj)

    ' return the created DataFormItem
    Return dataFormItem
  End Function

  ' this method reads values into the object from a DataFormItem
  Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
    ' Base-class load paths that reach this override go through SetValues, so the same merge rule
    ' applies: fields missing from the item keep their current values.
    SetValues(dataFormItem)
  End Sub

  ' dataform fields as assigned to child data form item sub types

  Public NotInheritable Class ALTERNATELOOKUPIDS_DATAITEM

    ' field properties
    Private _ALTERNATELOOKUPIDTYPECODEID As System.Guid?
    ''' <summary>
    ''' One alternate lookup ID row. Its shape matches SPOUSE_ALTERNATELOOKUPIDS_DATAITEM, but the
    ''' two are separate types, so an array of one cannot stand in for the other.
    ''' </summary>
    Private _ALTERNATELOOKUPID As String
    Private _ORIGINALALTERNATELOOKUPID As System.Guid?

    ' this property provides direct access to the public fields of the object
    Public Property ALTERNATELOOKUPIDTYPECODEID As System.Guid?
      Get
        Return Me._ALTERNATELOOKUPIDTYPECODEID
      End Get
      Set(value As System.Guid?)
        Me._ALTERNATELOOKUPIDTYPECODEID = value
      End Set
    End Property

    Public Property ALTERNATELOOKUPID As String
      Get
        Return Me._ALTERNATELOOKUPID
      End Get
      Set(value As String)
        Me._ALTERNATELOOKUPID = value
      End Set
    End Property

    Public Property ORIGINALALTERNATELOOKUPID As System.Guid?
      Get
        Return Me._ORIGINALALTERNATELOOKUPID
      End Get
      Set(value As System.Guid?)
        Me._ORIGINALALTERNATELOOKUPID = value
      End Set
    End Property

    ' this code populates the properties from a DataFormItem
    Friend Sub SetValues(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      ' The same rules as the parent's SetValues apply: fields the item does not carry keep their
      ' current values, and Guid reads never produce Nothing.
      Dim dfv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing ' field value; late bind in case field is temporarily removed from form 
      Dim strVal As String = Nothing ' string value

      Dim tempObj As Object = Nothing ' used to handle special SmartParts, late binding values such as lists of dataform items, combos, etc.
      Dim tempByte As Byte = 0 ' used to convert enum values
      Dim tempGuid As Guid = Nothing ' used to convert guid values
      Dim tempDate As Date? = Nothing
      tempObj = Nothing
      dfv = Nothing
      strVal = Nothing
      tempGuid = Guid.Empty
      If (dfi.TryGetValueForPropertyAssignment("ALTERNATELOOKUPIDTYPECODEID", tempGuid)) Then Me.ALTERNATELOOKUPIDTYPECODEID = tempGuid

      strVal = Nothing
      If (dfi.TryGetValueForPropertyAssignment("ALTERNATELOOKUPID", strVal)) Then Me.ALTERNATELOOKUPID = strVal

      tempGuid = Guid.Empty
      If (dfi.TryGetValueForPropertyAssignment("ORIGINALALTERNATELOOKUPID", tempGuid)) Then Me.ORIGINALALTERNATELOOKUPID = tempGuid

    End Sub

    ' this code builds up a dfi to save the data
    Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
      ' Friend, and called by the parent's save loop once per array element, in array order.
      Dim dataFormItem As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem() ' final dataformitem to be returned
      Dim tempObj As Object = Nothing ' used for handling special SmartParts, late binding situations, etc.
      ' AlternateLookupIdTypeCodeId is not a special SmartPart, a simple typed property is set instead

      tempObj = Me.ALTERNATELOOKUPIDTYPECODEID
      dataFormItem.SetValueIfNotNull("ALTERNATELOOKUPIDTYPECODEID", tempObj)

      ' AlternateLookupId is not a special SmartPart, a simple typed property is set instead

      tempObj = Me.ALTERNATELOOKUPID
      dataFormItem.SetValueIfNotNull("ALTERNATELOOKUPID", tempObj)

      ' OriginalAlternateLookupId is not a special SmartPart, a simple typed property is set instead

      tempObj = Me.ORIGINALALTERNATELOOKUPID
      dataFormItem.SetValueIfNotNull("ORIGINALALTERNATELOOKUPID", tempObj)

      ' return the created DataFormItem
      Return dataFormItem
    End Function
  End Class

  ''' <summary>
  ''' One security attribute row, carrying only an attribute ID.
  ''' </summary>
  Public NotInheritable Class SECURITYATTRIBUTES_DATAITEM

    ' field properties
    Private _CONSTIT_SECURITY_ATTRIBUTEID As System.Guid?

    ' this property provides direct access to the public fields of the object
    Public Property CONSTIT_SECURITY_ATTRIBUTEID As System.Guid?
      Get
        Return Me._CONSTIT_SECURITY_ATTRIBUTEID
      End Get
      Set(value As System.Guid?)
        Me._CONSTIT_SECURITY_ATTRIBUTEID = value
      End Set
    End Property

    ' this code populates the properties from a DataFormItem
    Friend Sub SetValues(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      Dim dfv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing ' field value; late bind in case field is temporarily removed from form 
      Dim strVal As String = Nothing ' string value

      Dim tempObj As Object = Nothing ' used to handle special SmartParts, late binding values such as lists of dataform items, combos, etc.
      Dim tempByte As Byte = 0 ' used to convert enum values
      Dim tempGuid As Guid = Nothing ' used to convert guid values
      Dim tempDate As Date? = Nothing
      tempObj = Nothing
      dfv = Nothing
      tempGuid = Guid.Empty
      If (dfi.TryGetValueForPropertyAssignment("CONSTIT_SECURITY_ATTRIBUTEID", tempGuid)) Then Me.CONSTIT_SECURITY_ATTRIBUTEID = tempGuid

    End Sub

    ' this code builds up a dfi to save the data
    Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
      Dim dataFormItem As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem() ' final dataformitem to be returned
      Dim tempObj As Object = Nothing ' used for handling special SmartParts, late binding situations, etc.
      ' Constit_Security_AttributeId is not a special SmartPart, a simple typed property is set instead

      tempObj = Me.CONSTIT_SECURITY_ATTRIBUTEID
      dataFormItem.SetValueIfNotNull("CONSTIT_SECURITY_ATTRIBUTEID", tempObj)

      ' return the created DataFormItem
      Return dataFormItem
    End Function
  End Class

  ''' <summary>
  ''' One interest row: a code ID and a free-text note.
  ''' </summary>
  Public NotInheritable Class INTERESTS_DATAITEM

    ' field properties
    Private _CONSTITUENTINTERESTCODEID As System.Guid?
    Private _NOTE As String

    ' this property provides direct access to the public fields of the object
    Public Property CONSTITUENTINTERESTCODEID As System.Guid?
      Get
        Return Me._CONSTITUENTINTERESTCODEID
      End Get
      Set(value As System.Guid?)
        Me._CONSTITUENTINTERESTCODEID = value
      End Set
    End Property

    Public Property NOTE As String
      Get
        Return Me._NOTE
      End Get
      Set(value As String)
        Me._NOTE = value
      End Set
    End Property

    ' this code populates the properties from a DataFormItem
    Friend Sub SetValues(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      Dim dfv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing ' field value; late bind in case field is temporarily removed from form 
      Dim strVal As String = Nothing ' string value

      Dim tempObj As Object = Nothing ' used to handle special SmartParts, late binding values such as lists of dataform items, combos, etc.
      Dim tempByte As Byte = 0 ' used to convert enum values
      Dim tempGuid As Guid = Nothing ' used to convert guid values
      Dim tempDate As Date? = Nothing
      tempObj = Nothing
      dfv = Nothing
      strVal = Nothing
      tempGuid = Guid.Empty
      If (dfi.TryGetValueForPropertyAssignment("CONSTITUENTINTERESTCODEID", tempGuid)) Then Me.CONSTITUENTINTERESTCODEID = tempGuid

      strVal = Nothing
      If (dfi.TryGetValueForPropertyAssignment("NOTE", strVal)) Then Me.NOTE = strVal

    End Sub

    ' this code builds up a dfi to save the data
    Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
      Dim dataFormItem As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem() ' final dataformitem to be returned
      Dim tempObj As Object = Nothing ' used for handling special SmartParts, late binding situations, etc.
      ' ConstituentInterestCodeId is not a special SmartPart, a simple typed property is set instead

      tempObj = Me.CONSTITUENTINTERESTCODEID
      dataFormItem.SetValueIfNotNull("CONSTITUENTINTERESTCODEID", tempObj)

      ' Note is not a special SmartPart, a simple typed property is set instead

      tempObj = Me.NOTE
      dataFormItem.SetValueIfNotNull("NOTE", tempObj)

      ' return the created DataFormItem
      Return dataFormItem
    End Function
  End Class

  ''' <summary>
  ''' One address row. Its ID, ADDRESSID and the other values are carried as loaded and passed back
  ''' unchanged unless a caller sets them.
  ''' </summary>
  Public NotInheritable Class ADDRESSES_DATAITEM

    ' field properties
    Private _ID As System.Guid?
    Private _ADDRESSID As System.Guid?
    Private _ADDRESSTYPECODEID As System.Guid?
    Private _COUNTRYID As System.Guid?
    Private _ADDRESSBLOCK As String
    Private _CITY As String
    Private _STATEID As System.Guid?
    Private _POSTCODE As String
    Private _HISTORICALSTARTDATE As DateTime?
    Private _HISTORICALENDDATE As DateTime?
    Private _ISPRIMARY As Boolean?
    Private _DONOTMAIL As Boolean?
    Private _DONOTMAILREASONCODEID As System.Guid?
    Private _UPDATEHOUSEHOLD As Boolean?
    Private _STARTDATE As MonthDay
    Private _ENDDATE As MonthDay
    Private _INFOSOURCECODEID As System.Guid?
    Private _COUNTYCODEID As System.Guid?
    Private _DPC As String
    Private _CART As String
    Private _LOT As String
    Private _REGIONCODEID As System.Guid?
    Private _CONGRESSIONALDISTRICTCODEID As System.Guid?
    Private _STATEHOUSEDISTRICTCODEID As System.Guid?
    Private _STATESENATEDISTRICTCODEID As System.Guid?
    Private _LOCALPRECINCTCODEID As System.Guid?
    ''' <summary>
    ''' This field starts at 0 rather than Nothing, so a new address item passes 0 on save unless a
    ''' caller sets it to Nothing.
    ''' </summary>
    Private _CERTIFICATIONDATA As Integer? = 0
    Private _LASTVALIDATIONATTEMPTDATE As DateTime?
    Private _OMITFROMVALIDATION As Boolean?
    Private _VALIDATIONMESSAGE As String
    Private _SEQUENCE As Integer?
    Private _INFOSOURCECOMMENTS As String

    ' this property provides direct access to the public fields of the object
    Public Property ID As System.Guid?
      Get
        Return Me._ID
      End Get
      Set(value As System.Guid?)
        Me._ID = value
      End Set
    End Property

    Public Property ADDRESSID As System.Guid?
      Get
        Return Me._ADDRESSID
      End Get
      Set(value As System.Guid?)
        Me._ADDRESSID = value
      End Set
    End Property

    Public Property ADDRESSTYPECODEID As System.Guid?
      Get
        Return Me._ADDRESSTYPECODEID
      End Get
      Set(value As System.Guid?)
        Me._ADDRESSTYPECODEID = value
      End Set
    End Property

    Public Property COUNTRYID As System.Guid?
      Get
        Return Me._COUNTRYID
      End Get
      Set(value As System.Guid?)
        Me._COUNTRYID = value
      End Set
    End Property

    Public Property ADDRESSBLOCK As String
      Get
        Return Me._ADDRESSBLOCK
      End Get
      Set(value As String)
        Me._ADDRESSBLOCK = value
      End Set
    End Property

    Public Property CITY As String
      Get
        Return Me._CITY
      End Get
      Set(value As String)
        Me._CITY = value
      End Set
    End Property

    Public Property STATEID As System.Guid?
      Get
        Return Me._STATEID
      End Get
      Set(value As System.Guid?)
        Me._STATEID = value
      End Set
    End Property

    Public Property POSTCODE As String
      Get
        Return Me._POSTCODE
      End Get
      Set(value As String)
        Me._POSTCODE = value
      End Set
    End Property

    Public Property HISTORICALSTARTDATE As DateTime?
      Get
        Return Me._HISTORICALSTARTDATE
      End Get
      Set(value As DateTime?)
        Me._HISTORICALSTARTDATE = value
      End Set
    End Property

    Public Property HISTORICALENDDATE As DateTime?
      Get
        Return Me._HISTORICALENDDATE
      End Get
      Set(value As DateTime?)
        Me._HISTORICALENDDATE = value
      End Set
    End Property

    Public Property ISPRIMARY As Boolean?
      Get
        Return Me._ISPRIMARY
      End Get
      Set(value As Boolean?)
        Me._ISPRIMARY = value
      End Set
    End Property

    Public Property DONOTMAIL As Boolean?
      Get
        Return Me._DONOTMAIL
      End Get
      Set(value As Boolean?)
        Me._DONOTMAIL = value
      End Set
    End Property

    Public Property DONOTMAILREASONCODEID As System.Guid?
      Get
        Return Me._DONOTMAILREASONCODEID
      End Get
      Set(value As System.Guid?)
        Me._DONOTMAILREASONCODEID = value
      End Set
    End Property

    Public Property UPDATEHOUSEHOLD As Boolean?
      Get
        Return Me._UPDATEHOUSEHOLD
      End Get
      Set(value As Boolean?)
        Me._UPDATEHOUSEHOLD = value
      End Set
    End Property

    Public Property STARTDATE As MonthDay
      Get
        Return Me._STARTDATE
      End Get
      Set(value As MonthDay)
        Me._STARTDATE = value
      End Set
    End Property

    Public Property ENDDATE As MonthDay
      Get
        Return Me._ENDDATE
      End Get
      Set(value As MonthDay)
        Me._ENDDATE = value
      End Set
    End Property

    Public Property INFOSOURCECODEID As System.Guid?
      Get
        Return Me._INFOSOURCECODEID
      End Get
      Set(value As System.Guid?)
        Me._INFOSOURCECODEID = value
      End Set
    End Property

    Public Property COUNTYCODEID As System.Guid?
      Get
        Return Me._COUNTYCODEID
      End Get
      Set(value As System.Guid?)
        Me._COUNTYCODEID = value
      End Set
    End Property

    Public Property DPC As String
      Get
        Return Me._DPC
      End Get
      Set(value As String)
        Me._DPC = value
      End Set
    End Property

    Public Property CART As String
      Get
        Return Me._CART
      End Get
      Set(value As String)
        Me._CART = value
      End Set
    End Property

    Public Property LOT As String
      Get
        Return Me._LOT
      End Get
      Set(value As String)
        Me._LOT = value
      End Set
    End Property

    Public Property REGIONCODEID As System.Guid?
      Get
        Return Me._REGIONCODEID
      End Get
      Set(value As System.Guid?)
        Me._REGIONCODEID = value
      End Set
    End Property

    Public Property CONGRESSIONALDISTRICTCODEID As System.Guid?
      Get
        Return Me._CONGRESSIONALDISTRICTCODEID
      End Get
      Set(value As System.Guid?)
        Me._CONGRESSIONALDISTRICTCODEID = value
      End Set
    End Property

    Public Property STATEHOUSEDISTRICTCODEID As System.Guid?
      Get
        Return Me._STATEHOUSEDISTRICTCODEID
      End Get
      Set(value As System.Guid?)
        Me._STATEHOUSEDISTRICTCODEID = value
      End Set
    End Property

    Public Property STATESENATEDISTRICTCODEID As System.Guid?
      Get
        Return Me._STATESENATEDISTRICTCODEID
      End Get
      Set(value As System.Guid?)
        Me._STATESENATEDISTRICTCODEID = value
      End Set
    End Property

    Public Property LOCALPRECINCTCODEID As System.Guid?
      Get
        Return Me._LOCALPRECINCTCODEID
      End Get
      Set(value As System.Guid?)
        Me._LOCALPRECINCTCODEID = value
      End Set
    End Property

    Public Property CERTIFICATIONDATA As Integer?
      Get
        Return Me._CERTIFICATIONDATA
      End Get
      Set(value As Integer?)
        Me._CERTIFICATIONDATA = value
      End Set
    End Property

    Public Property LASTVALIDATIONATTEMPTDATE As DateTime?
      Get
        Return Me._LASTVALIDATIONATTEMPTDATE
      End Get
      Set(value As DateTime?)
        Me._LASTVALIDATIONATTEMPTDATE = value
      End Set
    End Property

    Public Property OMITFROMVALIDATION As Boolean?
      Get
        Return Me._OMITFROMVALIDATION
      End Get
      Set(value As Boolean?)
        Me._OMITFROMVALIDATION = value
      End Set
    End Property

    Public Property VALIDATIONMESSAGE As String
      Get
        Return Me._VALIDATIONMESSAGE
      End Get
      Set(value As String)
        Me._VALIDATIONMESSAGE = value
      End Set
    End Property

    Public Property SEQUENCE As Integer?
      Get
        Return Me._SEQUENCE
      End Get
      Set(value As Integer?)
        Me._SEQUENCE = value
      End Set
    End Property

    Public Property INFOSOURCECOMMENTS As String
      Get
        Return Me._INFOSOURCECOMMENTS
      End Get
      Set(value As String)
        Me._INFOSOURCECOMMENTS = value
      End Set
    End Property

    ' this code populates the properties from a DataFormItem
    Friend Sub SetValues(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      Dim dfv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing ' field value; late bind in case field is temporarily removed from form 
      Dim strVal As String = Nothing ' string value

      Dim tempObj As Object = Nothing ' used to handle special SmartParts, late binding values such as lists of dataform items, combos, etc.
      Dim tempByte As Byte = 0 ' used to convert enum values
      Dim tempGuid As Guid = Nothing ' used to convert guid values
      Dim tempDate As Date? = Nothing
      tempObj = Nothing
      dfv = Nothing
      strVal = Nothing
      tempGuid = Guid.Empty
      If (dfi.TryGetValueForPropertyAssignment("ID", tempGuid)) Then Me.ID = tempGuid

      tempGuid = Guid.Empty
      If (dfi.TryGetValueForPropertyAssignment("ADDRESSID", tempGuid)) Then Me.ADDRESSID = tempGuid

      tempGuid = Guid.Empty
      If (dfi.TryGetValueForPropertyAssignment("ADDRESSTYPECODEID", tempGuid)) Then Me.ADDRESSTYPECODEID = tempGuid

      tempGuid = Guid.Empty
      If (dfi.TryGetValueForPropertyAssignment("COUNTRYID", tempGuid)) Then Me.COUNTRYID = tempGuid

      strVal = Nothing
      If (dfi.TryGetValueForPropertyAssignment("ADDRESSBLOCK", strVal)) Then Me.ADDRESSBLOCK = strVal

      strVal = Nothing
      If (dfi.TryGetValueForPropertyAssignment("CITY", strVal)) Then Me.CITY = strVal

      tempGuid = Guid.Empty
      If (dfi.TryGetValueForPropertyAssignment("STATEID", tempGuid)) Then Me.STATEID = tempGuid

      strVal = Nothing
      If (dfi.TryGetValueForPropertyAssignment("POSTCODE", strVal)) Then Me.POSTCODE = strVal

      ' Both historical dates go through the nullable Date temporary, so either one can be set to
      ' Nothing by this path.
      If (dfi.TryGetValueForPropertyAssignment("HISTORICALSTARTDATE", tempDate)) Then Me.HISTORICALSTARTDATE = tempDate

      If (dfi.TryGetValueForPropertyAssignment("HISTORICALENDDATE", tempDate)) Then Me.HISTORICALENDDATE = tempDate

      Dim tempBoolean As Boolean = False
      If (dfi.TryGetValueForPropertyAssignment("ISPRIMARY", tempBoolean)) Then Me.ISPRIMARY = tempBoolean

      tempBoolean = False
      If (dfi.TryGetValueForPropertyAssignment("DONOTMAIL", tempBoolean)) Then Me.DONOTMAIL = tempBoolean

      tempGuid = Guid.Empty
      If (dfi.TryGetValueForPropertyAssignment("DONOTMAILREASONCODEID", tempGuid)) Then Me.DONOTMAILREASONCODEID = tempGuid

      tempBoolean = False
      If (dfi.TryGetValueForPropertyAssignment("UPDATEHOUSEHOLD", tempBoolean)) Then Me.UPDATEHOUSEHOLD = tempBoolean

      tempObj = Nothing
      dfv = Nothing
      Dim tempMonthDay As MonthDay
      If dfi.TryGetValue("STARTDATE", dfv) Then
        If (Not (dfv Is Nothing)) Then
          tempObj = dfv.Value
          ' A string goes through DataListUtility to become a MonthDay. Any other value is cast to
          ' MonthDay, and Nothing or DBNull leaves the property unchanged.
          If (Not (tempObj Is Nothing)) AndAlso (tempObj IsNot System.DBNull.Value) Then
            If TypeOf tempObj Is String Then
              Me.STARTDATE = DataListUtility.DataListStringValueToMonthDay(CType(tempObj, String))
            Else : Me.STARTDATE = CType(tempObj, MonthDay)
            End If
          End If
        End If
      End If
      tempObj = Nothing
      dfv = Nothing
      If dfi.TryGetValue("ENDDATE", dfv) Then
        If (Not (dfv Is Nothing)) Then
          tempObj = dfv.Value
          If (Not (tempObj Is Nothing)) AndAlso (tempObj IsNot System.DBNull.Value) Then
            If TypeOf tempObj Is String Then
              Me.ENDDATE = DataListUtility.DataListStringValueToMonthDay(CType(tempObj, String))
            Else : Me.ENDDATE = CType(tempObj, MonthDay)
            End If
          End If
        End If
      End If
      tempGuid = Guid.Empty
      If (dfi.TryGetValueForPropertyAssignment("INFOSOURCECODEID", tempGuid)) Then Me.INFOSOURCECODEID = tempGuid

      tempGuid = Guid.Empty
      If (dfi.TryGetValueForPropertyAssignment("COUNTYCODEID", tempGuid)) Then Me.COUNTYCODEID = tempGuid

      strVal = Nothing
      If (dfi.TryGetValueForPropertyAssignment("DPC", strVal)) Then Me.DPC = strVal

      strVal = Nothing
      If (dfi.TryGetValueForPropertyAssignment("CART", strVal)) Then Me.CART = strVal

      strVal = Nothing
      If (dfi.TryGetValueForPropertyAssignment("LOT", strVal)) Then Me.LOT = strVal

      tempGuid = Guid.Empty
      If (dfi.TryGetValueForPropertyAssignment("REGIONCODEID", tempGuid)) Then Me.REGIONCODEID = tempGuid

      tempGuid = Guid.Empty
      If (dfi.TryGetValueForPropertyAssignment("CONGRESSIONALDISTRICTCODEID", tempGuid)) Then Me.CONGRESSIONALDISTRICTCODEID = tempGuid

      tempGuid = Guid.Empty
      If (dfi.TryGetValueForPropertyAssignment("STATEHOUSEDISTRICTCODEID", tempGuid)) Then Me.STATEHOUSEDISTRICTCODEID = tempGuid

      tempGuid = Guid.Empty
      If (dfi.TryGetValueForPropertyAssignment("STATESENATEDISTRICTCODEID", tempGuid)) Then Me.STATESENATEDISTRICTCODEID = tempGuid

      tempGuid = Guid.Empty
      If (dfi.TryGetValueForPropertyAssignment("LOCALPRECINCTCODEID", tempGuid)) Then Me.LOCALPRECINCTCODEID = tempGuid

      tempObj = Nothing
      dfv = Nothing
      Dim tempNullableInt32 As Integer?
      If dfi.TryGetValue("CERTIFICATIONDATA", dfv) Then
        If (Not (dfv Is Nothing)) Then
          tempObj = dfv.Value
          If (Not (tempObj Is Nothing)) AndAlso (tempObj IsNot System.DBNull.Value) Then
            If TypeOf tempObj Is String Then
              Me.CERTIFICATIONDATA = DataListUtility.DataListStringValueToInt(CType(tempObj, String))
            Else : Me.CERTIFICATIONDATA = CType(tempObj, Integer?)
            End If
          End If
        End If
      End If
      If (dfi.TryGetValueForPropertyAssignment("LASTVALIDATIONATTEMPTDATE", tempDate)) Then Me.LASTVALIDATIONATTEMPTDATE = tempDate

      tempBoolean = False
      If (dfi.TryGetValueForPropertyAssignment("OMITFROMVALIDATION", tempBoolean)) Then Me.OMITFROMVALIDATION = tempBoolean

      strVal = Nothing
      If (dfi.TryGetValueForPropertyAssignment("VALIDATIONMESSAGE", strVal)) Then Me.VALIDATIONMESSAGE = strVal

      tempObj = Nothing
      dfv = Nothing
      If dfi.TryGetValue("SEQUENCE", dfv) Then
        If (Not (dfv Is Nothing)) Then
          tempObj = dfv.Value
          If (Not (tempObj Is Nothing)) AndAlso (tempObj IsNot System.DBNull.Value) Then
            If TypeOf tempObj Is String Then
              ' SEQUENCE follows the same string-or-cast rule as the other integer fields, and a
              ' null leaves the earlier value in place.
              Me.SEQUENCE = DataListUtility.DataListStringValueToInt(CType(tempObj, String))
            Else : Me.SEQUENCE = CType(tempObj, Integer?)
            End If
          End If
        End If
      End If
      strVal = Nothing
      If (dfi.TryGetValueForPropertyAssignment("INFOSOURCECOMMENTS", strVal)) Then Me.INFOSOURCECOMMENTS = strVal

    End Sub

    ' this code builds up a dfi to save the data
    Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
      Dim dataFormItem As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem() ' final dataformitem to be returned
      Dim tempObj As Object = Nothing ' used for handling special SmartParts, late binding situations, etc.
      ' Id is not a special SmartPart, a simple typed property is set instead

      tempObj = Me.ID
      dataFormItem.SetValueIfNotNull("ID", tempObj)

      ' AddressId is not a special SmartPart, a simple typed property is set instead

      tempObj = Me.ADDRESSID
      dataFormItem.SetValueIfNotNull("ADDRESSID", tempObj)

      ' AddressTypeCodeId is not a special SmartPart, a simple typed property is set instead

      tempObj = Me.ADDRESSTYPECODEID
      dataFormItem.SetValueIfNotNull("ADDRESSTYPECODEID", tempObj)

      ' CountryId is not a special SmartPart, a simple typed property is set instead

      tempObj = Me.COUNTRYID
      dataFormItem.SetValueIfNotNull("COUNTRYID", tempObj)

      ' AddressBlock is not a special SmartPart, a simple typed property is set instead

      tempObj = Me.ADDRESSBLOCK
      dataFormItem.SetValueIfNotNull("ADDRESSBLOCK", tempObj)

      ' City is not a special SmartPart, a simple typed property is set instead

      tempObj = Me.CITY
      dataFormItem.SetValueIfNotNull("CITY", tempObj)

      ' StateId is not a special SmartPart, a simple typed property is set instead

      tempObj = Me.STATEID
      dataFormItem.SetValueIfNotNull("STATEID", tempObj)

      ' PostCode is not a special SmartPart, a simple typed property is set instead

      tempObj = Me.POSTCODE
      dataFormItem.SetValueIfNotNull("POSTCODE", tempObj)

      ' HistoricalStartDate is not a special SmartPart, a simple typed property is set instead

      tempObj = Me.HISTORICALSTARTDATE
      dataFormItem.SetValueIfNotNull("HISTORICALSTARTDATE", tempObj)

      ' HistoricalEndDate is not a special SmartPart, a simple typed property is set instead

      tempObj = Me.HISTORICALENDDATE
      dataFormItem.SetValueIfNotNull("HISTORICALENDDATE", tempObj)

      ' IsPrimary is not a special SmartPart, a simple typed property is set instead

      tempObj = Me.ISPRIMARY
      dataFormItem.SetValueIfNotNull("ISPRIMARY", tempObj)

      ' DoNotMail is not a special SmartPart, a simple typed property is set instead

      tempObj = Me.DONOTMAIL
      dataFormItem.SetValueIfNotNull("DONOTMAIL", tempObj)

      ' DoNotMailReasonCodeId is not a special SmartPart, a simple typed property is set instead

      tempObj = Me.DONOTMAILREASONCODEID
      dataFormItem.SetValueIfNotNull("DONOTMAILREASONCODEID", tempObj)

      ' UpdateHousehold is not a special SmartPart, a simple typed property is set instead

      tempObj = Me.UPDATEHOUSEHOLD
      dataFormItem.SetValueIfNotNull("UPDATEHOUSEHOLD", tempObj)

      ' A MonthDay is passed as its storage string, the same form that the String branch of
      ' SetValues reads back.
      tempObj = Me.STARTDATE.ToStorageString() ' NoYearDatePart is not a special SmartPart, and a storage string is used instead

      dataFormItem.SetValueIfNotNull("STARTDATE", tempObj)

      tempObj = Me.ENDDATE.ToStorageString() ' NoYearDatePart is not a special SmartPart, and a storage string is used instead

      dataFormItem.SetValueIfNotNull("ENDDATE", tempObj)

      ' InfoSourceCodeId is not a special SmartPart, a simple typed property is set instead

      tempObj = Me.INFOSOURCECODEID
      dataFormItem.SetValueIfNotNull("INFOSOURCECODEID", tempObj)

      ' CountyCodeId is not a special SmartPart, a simple typed property is set instead

      tempObj = Me.COUNTYCODEID
      dataFormItem.SetValueIfNotNull("COUNTYCODEID", tempObj)

      ' Dpc is not a special SmartPart, a simple typed property is set instead

      tempObj = Me.DPC
      dataFormItem.SetValueIfNotNull("DPC", tempObj)

      ' Cart is not a special SmartPart, a simple typed property is set instead

      tempObj = Me.CART
      dataFormItem.SetValueIfNotNull("CART", tempObj)

      ' Lot is not a special SmartPart, a simple typed property is set instead

      tempObj = Me.LOT
      dataFormItem.SetValueIfNotNull("LOT", tempObj)

      ' RegionCodeId is not a special SmartPart, a simple typed property is set instead

      tempObj = Me.REGIONCODEID
      dataFormItem.SetValueIfNotNull("REGIONCODEID", tempObj)

      ' CongressionalDistrictCodeId is not a special SmartPart, a simple typed property is set instead

      tempObj = Me.CONGRESSIONALDISTRICTCODEID
      dataFormItem.SetValueIfNotNull("CONGRESSIONALDISTRICTCODEID", tempObj)

      ' StateHouseDistrictCodeId is not a special SmartPart, a simple typed property is set instead

      tempObj = Me.STATEHOUSEDISTRICTCODEID
      dataFormItem.SetValueIfNotNull("STATEHOUSEDISTRICTCODEID", tempObj)

      ' StateSenateDistrictCodeId is not a special SmartPart, a simple typed property is set instead

      tempObj = Me.STATESENATEDISTRICTCODEID
      dataFormItem.SetValueIfNotNull("STATESENATEDISTRICTCODEID", tempObj)

      ' LocalPrecinctCodeId is not a special SmartPart, a simple typed property is set instead

      tempObj = Me.LOCALPRECINCTCODEID
      dataFormItem.SetValueIfNotNull("LOCALPRECINCTCODEID", tempObj)

      ' CertificationData is not a special SmartPart, a simple typed property is set instead

      tempObj = Me.CERTIFICATIONDATA
      dataFormItem.SetValueIfNotNull("CERTIFICATIONDATA", tempObj)

      ' LastValidationAttemptDate is not a special SmartPart, a simple typed property is set instead

      tempObj = Me.LASTVALIDATIONATTEMPTDATE
      dataFormItem.SetValueIfNotNull("LASTVALIDATIONATTEMPTDATE", tempObj)

      ' OmitFromValidation is not a special SmartPart, a simple typed property is set instead

      tempObj = Me.OMITFROMVALIDATION
      dataFormItem.SetValueIfNotNull("OMITFROMVALIDATION", tempObj)

      ' ValidationMessage is not a special SmartPart, a simple typed property is set instead

      tempObj = Me.VALIDATIONMESSAGE
      dataFormItem.SetValueIfNotNull("VALIDATIONMESSAGE", tempObj)

      ' Sequence is not a special SmartPart, a simple typed property is set instead

      tempObj = Me.SEQUENCE
      dataFormItem.SetValueIfNotNull("SEQUENCE", tempObj)

      ' InfoSourceComments is not a special SmartPart, a simple typed property is set instead

      tempObj = Me.INFOSOURCECOMMENTS
      dataFormItem.SetValueIfNotNull("INFOSOURCECOMMENTS", tempObj)

      ' return the created DataFormItem
      Return dataFormItem
    End Function
  End Class

  ''' <summary>
  ''' One phone row. The seasonal dates and the call times are kept in their own types and saved as
  ''' storage strings.
  ''' </summary>
  Public NotInheritable Class PHONES_DATAITEM

    ' field properties
    Private _PHONETYPECODEID As System.Guid?
    Private _NUMBER As String
    Private _COUNTRYID As System.Guid?
    Private _ISPRIMARY As Boolean?
    ''' <summary>
    ''' Both seasonal dates start from the "0000" value, not the type's default, so a phone item
    ''' that was never loaded passes that value's storage string on save.
    ''' </summary>
    Private _SEASONALSTARTDATE As MonthDay = "0000"
    Private _SEASONALENDDATE As MonthDay = "0000"
    Private _DONOTCALL As Boolean?
    Private _UPDATEHOUSEHOLD As Boolean?
    Private _SEQUENCE As Integer?
    Private _STARTTIME As HourMinute
    Private _ENDTIME As HourMinute
    Private _STARTDATE As DateTime?
    Private _ENDDATE As DateTime?

    ' this property provides direct access to the public fields of the object
    Public Property PHONETYPECODEID As System.Guid?
      Get
        Return Me._PHONETYPECODEID
      End Get
      Set(value As System.Guid?)
        Me._PHONETYPECODEID = value
      End Set
    End Property

    Public Property NUMBER As String
      Get
        Return Me._NUMBER
      End Get
      Set(value As String)
        Me._NUMBER = value
      End Set
    End Property

    Public Property COUNTRYID As System.Guid?
      Get
        Return Me._COUNTRYID
      End Get
      Set(value As System.Guid?)
        Me._COUNTRYID = value
      End Set
    End Property

    Public Property ISPRIMARY As Boolean?
      Get
        Return Me._ISPRIMARY
      End Get
      Set(value As Boolean?)
        Me._ISPRIMARY = value
      End Set
    End Property

    Public Property SEASONALSTARTDATE As MonthDay
      Get
        Return Me._SEASONALSTARTDATE
      End Get
      Set(value As MonthDay)
        Me._SEASONALSTARTDATE = value
      End Set
    End Property

    Public Property SEASONALENDDATE As MonthDay
      Get
        Return Me._SEASONALENDDATE
      End Get
      Set(value As MonthDay)
        Me._SEASONALENDDATE = value
      End Set
    End Property

    Public Property DONOTCALL As Boolean?
      Get
        Return Me._DONOTCALL
      End Get
      Set(value As Boolean?)
        Me._DONOTCALL = value
      End Set
    End Property

    Public Property UPDATEHOUSEHOLD As Boolean?
      Get
        Return Me._UPDATEHOUSEHOLD
      End Get
      Set(value As Boolean?)
        Me._UPDATEHOUSEHOLD = value
      End Set
    End Property

    Public Property SEQUENCE As Integer?
      Get
        Return Me._SEQUENCE
      End Get
      Set(value As Integer?)
        Me._SEQUENCE = value
      End Set
    End Property

    Public Property STARTTIME As HourMinute
      Get
        Return Me._STARTTIME
      End Get
      Set(value As HourMinute)
        Me._STARTTIME = value
      End Set
    End Property

    Public Property ENDTIME As HourMinute
      Get
        Return Me._ENDTIME
      End Get
      Set(value As HourMinute)
        Me._ENDTIME = value
      End Set
    End Property

    Public Property STARTDATE As DateTime?
      Get
        Return Me._STARTDATE
      End Get
      Set(value As DateTime?)
        Me._STARTDATE = value
      End Set
    End Property

    Public Property ENDDATE As DateTime?
      Get
        Return Me._ENDDATE
      End Get
      Set(value As DateTime?)
        Me._ENDDATE = value
      End Set
    End Property

    ' this code populates the properties from a DataFormItem
    Friend Sub SetValues(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      Dim dfv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing ' field value; late bind in case field is temporarily removed from form 
      Dim strVal As String = Nothing ' string value

      Dim tempObj As Object = Nothing ' used to handle special SmartParts, late binding values such as lists of dataform items, combos, etc.
      Dim tempByte As Byte = 0 ' used to convert enum values
      Dim tempGuid As Guid = Nothing ' used to convert guid values
      Dim tempDate As Date? = Nothing
      tempObj = Nothing
      dfv = Nothing
      strVal = Nothing
      tempGuid = Guid.Empty
      If (dfi.TryGetValueForPropertyAssignment("PHONETYPECODEID", tempGuid)) Then Me.PHONETYPECODEID = tempGuid

      strVal = Nothing
      If (dfi.TryGetValueForPropertyAssignment("NUMBER", strVal)) Then Me.NUMBER = strVal

      tempGuid = Guid.Empty
      If (dfi.TryGetValueForPropertyAssignment("COUNTRYID", tempGuid)) Then Me.COUNTRYID = tempGuid

      Dim tempBoolean As Boolean = False
      If (dfi.TryGetValueForPropertyAssignment("ISPRIMARY", tempBoolean)) Then Me.ISPRIMARY = tempBoolean

      tempObj = Nothing
      dfv = Nothing
      Dim tempMonthDay As MonthDay
      If dfi.TryGetValue("SEASONALSTARTDATE", dfv) Then
        If (Not (dfv Is Nothing)) Then
          tempObj = dfv.Value
          If (Not (tempObj Is Nothing)) AndAlso (tempObj IsNot System.DBNull.Value) Then
            If TypeOf tempObj Is String Then
              Me.SEASONALSTARTDATE = DataListUtility.DataListStringValueToMonthDay(CType(tempObj, String))
            Else : Me.SEASONALSTARTDATE = CType(tempObj, MonthDay)
            End If
          End If
        End If
      End If
      tempObj = Nothing
      dfv = Nothing
      If dfi.TryGetValue("SEASONALENDDATE", dfv) Then
        If (Not (dfv Is Nothing)) Then
          tempObj = dfv.Value
          If (Not (tempObj Is Nothing)) AndAlso (tempObj IsNot System.DBNull.Value) Then
            If TypeOf tempObj Is String Then
              Me.SEASONALENDDATE = DataListUtility.DataListStringValueToMonthDay(CType(tempObj, String))
            Else : Me.SEASONALENDDATE = CType(tempObj, MonthDay)
            End If
          End If
        End If
      End If
      tempBoolean = False
      If (dfi.TryGetValueForPropertyAssignment("DONOTCALL", tempBoolean)) Then Me.DONOTCALL = tempBoolean

      tempBoolean = False
      If (dfi.TryGetValueForPropertyAssignment("UPDATEHOUSEHOLD", tempBoolean)) Then Me.UPDATEHOUSEHOLD = tempBoolean

      tempObj = Nothing
      dfv = Nothing
      Dim tempNullableInt32 As Integer?
      If dfi.TryGetValue("SEQUENCE", dfv) Then
        If (Not (dfv Is Nothing)) Then
          tempObj = dfv.Value
          If (Not (tempObj Is Nothing)) AndAlso (tempObj IsNot System.DBNull.Value) Then
            If TypeOf tempObj Is String Then
              Me.SEQUENCE = DataListUtility.DataListStringValueToInt(CType(tempObj, String))
            Else : Me.SEQUENCE = CType(tempObj, Integer?)
            End If
          End If
        End If
      End If
      tempObj = Nothing
      dfv = Nothing
      Dim tempHourMinute As HourMinute
      ' A string goes through DataListUtility to become an HourMinute. Any other value is cast,
      ' and Nothing or DBNull leaves the time unchanged.
      If dfi.TryGetValue("STARTTIME", dfv) Then
        If (Not (dfv Is Nothing)) Then
          tempObj = dfv.Value
          If (Not (tempObj Is Nothing)) AndAlso (tempObj IsNot System.DBNull.Value) Then
            If TypeOf tempObj Is String Then
              Me.STARTTIME = DataListUtility.DataListStringValueToHourMinute(CType(tempObj, String))
            Else : Me.STARTTIME = CType(tempObj, HourMinute)
            End If
          End If
        End If
      End If
      tempObj = Nothing
      dfv = Nothing
      If dfi.TryGetValue("ENDTIME", dfv) Then
        If (Not (dfv Is Nothing)) Then
          tempObj = dfv.Value
          If (Not (tempObj Is Nothing)) AndAlso (tempObj IsNot System.DBNull.Value) Then
            If TypeOf tempObj Is String Then
              Me.ENDTIME = DataListUtility.DataListStringValueToHourMinute(CType(tempObj, String))
            Else : Me.ENDTIME = CType(tempObj, HourMinute)
            End If
          End If
        End If
      End If
      ' STARTDATE and ENDDATE here are DateTime values, unlike the MonthDay seasonal dates above,
      ' and they can be set to Nothing by this path.
      If (dfi.TryGetValueForPropertyAssignment("STARTDATE", tempDate)) Then Me.STARTDATE = tempDate

      If (dfi.TryGetValueForPropertyAssignment("ENDDATE", tempDate)) Then Me.ENDDATE = tempDate

    End Sub

    ' this code builds up a dfi to save the data
    Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
      Dim dataFormItem As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem() ' final dataformitem to be returned
      Dim tempObj As Object = Nothing ' used for handling special SmartParts, late binding situations, etc.
      ' PhoneTypeCodeId is not a special SmartPart, a simple typed property is set instead

      tempObj = Me.PHONETYPECODEID
      dataFormItem.SetValueIfNotNull("PHONETYPECODEID", tempObj)

      ' Number is not a special SmartPart, a simple typed property is set instead

      tempObj = Me.NUMBER
      dataFormItem.SetValueIfNotNull("NUMBER", tempObj)

      ' CountryId is not a special SmartPart, a simple typed property is set instead

      tempObj = Me.COUNTRYID
      dataFormItem.SetValueIfNotNull("COUNTRYID", tempObj)

      ' IsPrimary is not a special SmartPart, a simple typed property is set instead

      tempObj = Me.ISPRIMARY
      dataFormItem.SetValueIfNotNull("ISPRIMARY", tempObj)

      tempObj = Me.SEASONALSTARTDATE.ToStorageString() ' NoYearDatePart is not a special SmartPart, and a storage string is used instead

      dataFormItem.SetValueIfNotNull("SEASONALSTARTDATE", tempObj)

      tempObj = Me.SEASONALENDDATE.ToStorageString() ' NoYearDatePart is not a special SmartPart, and a storage string is used instead

      dataFormItem.SetValueIfNotNull("SEASONALENDDATE", tempObj)

      ' DoNotCall is not a special SmartPart, a simple typed property is set instead

      tempObj = Me.DONOTCALL
      dataFormItem.SetValueIfNotNull("DONOTCALL", tempObj)

      ' UpdateHousehold is not a special SmartPart, a simple typed property is set instead

      tempObj = Me.UPDATEHOUSEHOLD
      dataFormItem.SetValueIfNotNull("UPDATEHOUSEHOLD", tempObj)

      ' Sequence is not a special SmartPart, a simple typed property is set instead

      tempObj = Me.SEQUENCE
      dataFormItem.SetValueIfNotNull("SEQUENCE", tempObj)

      ' An HourMinute is passed as its storage string, matching the String branch on load.
      tempObj = Me.STARTTIME.ToStorageString() ' HourMinutePart is not a special SmartPart, and a storage string is used instead

      dataFormItem.SetValueIfNotNull("STARTTIME", tempObj)

      tempObj = Me.ENDTIME.ToStorageString() ' HourMinutePart is not a special SmartPart, and a storage string is used instead

      dataFormItem.SetValueIfNotNull("ENDTIME", tempObj)

      ' StartDate is not a special SmartPart, a simple typed property is set instead

      tempObj = Me.STARTDATE
      dataFormItem.SetValueIfNotNull("STARTDATE", tempObj)

      ' EndDate is not a special SmartPart, a simple typed property is set instead

      tempObj = Me.ENDDATE
      dataFormItem.SetValueIfNotNull("ENDDATE", tempObj)

      ' return the created DataFormItem
      Return dataFormItem
    End Function
  End Class

  ''' <summary>
  ''' One e-mail address row. Its Boolean flags become True or False once loaded and are never set
  ''' back to Nothing by SetValues.
  ''' </summary>
  Public NotInheritable Class EMAILADDRESSES_DATAITEM

    ' field properties
    Private _EMAILADDRESSTYPECODEID As System.Guid?
    Private _EMAILADDRESS As String
    Private _ISPRIMARY As Boolean?
    Private _DONOTEMAIL As Boolean?
    Private _UPDATEHOUSEHOLD As Boolean?
    Private _SEQUENCE As Integer?
    Private _STARTDATE As DateTime?
    Private _ENDDATE As DateTime?

    ' this property provides direct access to the public fields of the object
    Public Property EMAILADDRESSTYPECODEID As System.Guid?
      Get
        Return Me._EMAILADDRESSTYPECODEID
      End Get
      Set(value As System.Guid?)
        Me._EMAILADDRESSTYPECODEID = value
      End Set
    End Property

    Public Property EMAILADDRESS As String
      Get
        Return Me._EMAILADDRESS
      End Get
      Set(value As String)
        Me._EMAILADDRESS = value
      End Set
    End Property

    Public Property ISPRIMARY As Boolean?
      Get
        Return Me._ISPRIMARY
      End Get
      Set(value As Boolean?)
        Me._ISPRIMARY = value
      End Set
    End Property

    Public Property DONOTEMAIL As Boolean?
      Get
        Return Me._DONOTEMAIL
      End Get
      Set(value As Boolean?)
        Me._DONOTEMAIL = value
      End Set
    End Property

    Public Property UPDATEHOUSEHOLD As Boolean?
      Get
        Return Me._UPDATEHOUSEHOLD
      End Get
      Set(value As Boolean?)
        Me._UPDATEHOUSEHOLD = value
      End Set
    End Property

    Public Property SEQUENCE As Integer?
      Get
        Return Me._SEQUENCE
      End Get
      Set(value As Integer?)
        Me._SEQUENCE = value
      End Set
    End Property

    Public Property STARTDATE As DateTime?
      Get
        Return Me._STARTDATE
      End Get
      Set(value As DateTime?)
        Me._STARTDATE = value
      End Set
    End Property

    Public Property ENDDATE As DateTime?
      Get
        Return Me._ENDDATE
      End Get
      Set(value As DateTime?)
        Me._ENDDATE = value
      End Set
    End Property

    ' this code populates the properties from a DataFormItem
    Friend Sub SetValues(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      Dim dfv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing ' field value; late bind in case field is temporarily removed from form 
      Dim strVal As String = Nothing ' string value

      Dim tempObj As Object = Nothing ' used to handle special SmartParts, late binding values such as lists of dataform items, combos, etc.
      Dim tempByte As Byte = 0 ' used to convert enum values
      Dim tempGuid As Guid = Nothing ' used to convert guid values
      Dim tempDate As Date? = Nothing
      tempObj = Nothing
      dfv = Nothing
      strVal = Nothing
      tempGuid = Guid.Empty
      If (dfi.TryGetValueForPropertyAssignment("EMAILADDRESSTYPECODEID", tempGuid)) Then Me.EMAILADDRESSTYPECODEID = tempGuid

      strVal = Nothing
      If (dfi.TryGetValueForPropertyAssignment("EMAILADDRESS", strVal)) Then Me.EMAILADDRESS = strVal

      Dim tempBoolean As Boolean = False
      If (dfi.TryGetValueForPropertyAssignment("ISPRIMARY", tempBoolean)) Then Me.ISPRIMARY = tempBoolean

      tempBoolean = False
      If (dfi.TryGetValueForPropertyAssignment("DONOTEMAIL", tempBoolean)) Then Me.DONOTEMAIL = tempBoolean

      tempBoolean = False
      If (dfi.TryGetValueForPropertyAssignment("UPDATEHOUSEHOLD", tempBoolean)) Then Me.UPDATEHOUSEHOLD = tempBoolean

      tempObj = Nothing
      dfv = Nothing
      Dim tempNullableInt32 As Integer?
      If dfi.TryGetValue("SEQUENCE", dfv) Then
        If (Not (dfv Is Nothing)) Then
          tempObj = dfv.Value
          If (Not (tempObj Is Nothing)) AndAlso (tempObj IsNot System.DBNull.Value) Then
            If TypeOf tempObj Is String Then
              Me.SEQUENCE = DataListUtility.DataListStringValueToInt(CType(tempObj, String))
            Else : Me.SEQUENCE = CType(tempObj, Integer?)
            End If
          End If
        End If
      End If
      If (dfi.TryGetValueForPropertyAssignment("STARTDATE", tempDate)) Then Me.STARTDATE = tempDate

      If (dfi.TryGetValueForPropertyAssignment("ENDDATE", tempDate)) Then Me.ENDDATE = tempDate

    End Sub

    ' this code builds up a dfi to save the data
    Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
      Dim dataFormItem As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem() ' final dataformitem to be returned
      Dim tempObj As Object = Nothing ' used for handling special SmartParts, late binding situations, etc.
      ' EmailAddressTypeCodeId is not a special SmartPart, a simple typed property is set instead

      tempObj = Me.EMAILADDRESSTYPECODEID
      dataFormItem.SetValueIfNotNull("EMAILADDRESSTYPECODEID", tempObj)

      ' EmailAddress is not a special SmartPart, a simple typed property is set instead

      tempObj = Me.EMAILADDRESS
      dataFormItem.SetValueIfNotNull("EMAILADDRESS", tempObj)

      ' IsPrimary is not a special SmartPart, a simple typed property is set instead

      tempObj = Me.ISPRIMARY
      dataFormItem.SetValueIfNotNull("ISPRIMARY", tempObj)

      ' DoNotEMail is not a special SmartPart, a simple typed property is set instead

      tempObj = Me.DONOTEMAIL
      dataFormItem.SetValueIfNotNull("DONOTEMAIL", tempObj)

      ' UpdateHousehold is not a special SmartPart, a simple typed property is set instead

      tempObj = Me.UPDATEHOUSEHOLD
      dataFormItem.SetValueIfNotNull("UPDATEHOUSEHOLD", tempObj)

      ' Sequence is not a special SmartPart, a simple typed property is set instead

      tempObj = Me.SEQUENCE
      dataFormItem.SetValueIfNotNull("SEQUENCE", tempObj)

      ' StartDate is not a special SmartPart, a simple typed property is set instead

      tempObj = Me.STARTDATE
      dataFormItem.SetValueIfNotNull("STARTDATE", tempObj)

      ' EndDate is not a special SmartPart, a simple typed property is set instead

      tempObj = Me.ENDDATE
      dataFormItem.SetValueIfNotNull("ENDDATE", tempObj)

      ' return the created DataFormItem
      Return dataFormItem
    End Function
  End Class

  ''' <summary>
  ''' One constituency row: a code ID and an optional date range. Either date may be Nothing.
  ''' </summary>
  Public NotInheritable Class CONSTITUENCIES_DATAITEM

    ' field properties
    Private _CONSTITUENCYCODEID As System.Guid?
    Private _DATEFROM As DateTime?
    Private _DATETO As DateTime?

    ' this property provides direct access to the public fields of the object
    Public Property CONSTITUENCYCODEID As System.Guid?
      Get
        Return Me._CONSTITUENCYCODEID
      End Get
      Set(value As System.Guid?)
        Me._CONSTITUENCYCODEID = value
      End Set
    End Property

    Public Property DATEFROM As DateTime?
      Get
        Return Me._DATEFROM
      End Get
      Set(value As DateTime?)
        Me._DATEFROM = value
      End Set
    End Property

    Public Property DATETO As DateTime?
      Get
        Return Me._DATETO
      End Get
      Set(value As DateTime?)
        Me._DATETO = value
      End Set
    End Property

    ' this code populates the properties from a DataFormItem
    Friend Sub SetValues(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      Dim dfv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing ' field value; late bind in case field is temporarily removed from form 
      Dim strVal As String = Nothing ' string value

      Dim tempObj As Object = Nothing ' used to handle special SmartParts, late binding values such as lists of dataform items, combos, etc.
      Dim tempByte As Byte = 0 ' used to convert enum values
      Dim tempGuid As Guid = Nothing ' used to convert guid values
      Dim tempDate As Date? = Nothing
      tempObj = Nothing
      dfv = Nothing
      tempGuid = Guid.Empty
      If (dfi.TryGetValueForPropertyAssignment("CONSTITUENCYCODEID", tempGuid)) Then Me.CONSTITUENCYCODEID = tempGuid

      ' Both dates go through the nullable Date temporary, so a null clears the property.
      If (dfi.TryGetValueForPropertyAssignment("DATEFROM", tempDate)) Then Me.DATEFROM = tempDate

      If (dfi.TryGetValueForPropertyAssignment("DATETO", tempDate)) Then Me.DATETO = tempDate

    End Sub

    ' this code builds up a dfi to save the data
    Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
      Dim dataFormItem As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem() ' final dataformitem to be returned
      Dim tempObj As Object = Nothing ' used for handling special SmartParts, late binding situations, etc.
      ' ConstituencyCodeId is not a special SmartPart, a simple typed property is set instead

      tempObj = Me.CONSTITUENCYCODEID
      dataFormItem.SetValueIfNotNull("CONSTITUENCYCODEID", tempObj)

      ' DateFrom is not a special SmartPart, a simple typed property is set instead

      tempObj = Me.DATEFROM
      dataFormItem.SetValueIfNotNull("DATEFROM", tempObj)

      ' DateTo is not a special SmartPart, a simple typed property is set instead

      tempObj = Me.DATETO
      dataFormItem.SetValueIfNotNull("DATETO", tempObj)

      ' return the created DataFormItem
      Return dataFormItem
    End Function
  End Class

  ''' <summary>
  ''' One site row, carrying only a site ID.
  ''' </summary>
  Public NotInheritable Class CONSTITUENT_SITES_DATAITEM

    ' field properties
    Private _SITEID As System.Guid?

    ' this property provides direct access to the public fields of the object
    Public Property SITEID As System.Guid?
      Get
        Return Me._SITEID
      End Get
      Set(value As System.Guid?)
        Me._SITEID = value
      End Set
    End Property

    ' this code populates the properties from a DataFormItem
    Friend Sub SetValues(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      Dim dfv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing ' field value; late bind in case field is temporarily removed from form 
      Dim strVal As String = Nothing ' string value

      Dim tempObj As Object = Nothing ' used to handle special SmartParts, late binding values such as lists of dataform items, combos, etc.
      Dim tempByte As Byte = 0 ' used to convert enum values
      Dim tempGuid As Guid = Nothing ' used to convert guid values
      Dim tempDate As Date? = Nothing
      tempObj = Nothing
      dfv = Nothing
      tempGuid = Guid.Empty
      If (dfi.TryGetValueForPropertyAssignment("SITEID", tempGuid)) Then Me.SITEID = tempGuid

    End Sub

    ' this code builds up a dfi to save the data
    Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
      Dim dataFormItem As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem() ' final dataformitem to be returned
      Dim tempObj As Object = Nothing ' used for handling special SmartParts, late binding situations, etc.
      ' SiteId is not a special SmartPart, a simple typed property is set instead

      tempObj = Me.SITEID
      dataFormItem.SetValueIfNotNull("SITEID", tempObj)

      ' return the created DataFormItem
      Return dataFormItem
    End Function
  End Class

  ''' <summary>
  ''' One alternate lookup ID row for the spouse. It is kept apart from ALTERNATELOOKUPIDS_DATAITEM
  ''' so the two lists load and save under their own keys.
  ''' </summary>
  Public NotInheritable Class SPOUSE_ALTERNATELOOKUPIDS_DATAITEM

    ' field properties
    Private _ALTERNATELOOKUPIDTYPECODEID As System.Guid?
    Private _ALTERNATELOOKUPID As String
    Private _ORIGINALALTERNATELOOKUPID As System.Guid?

    ' this property provides direct access to the public fields of the object
    Public Property ALTERNATELOOKUPIDTYPECODEID As System.Guid?
      Get
        Return Me._ALTERNATELOOKUPIDTYPECODEID
      End Get
      Set(value As System.Guid?)
        Me._ALTERNATELOOKUPIDTYPECODEID = value
      End Set
    End Property

    Public Property ALTERNATELOOKUPID As String
      Get
        Return Me._ALTERNATELOOKUPID
      End Get
      Set(value As String)
        Me._ALTERNATELOOKUPID = value
      End Set
    End Property

    Public Property ORIGINALALTERNATELOOKUPID As System.Guid?
      Get
        Return Me._ORIGINALALTERNATELOOKUPID
      End Get
      Set(value As System.Guid?)
        Me._ORIGINALALTERNATELOOKUPID = value
      End Set
    End Property

    ' this code populates the properties from a DataFormItem
    Friend Sub SetValues(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      Dim dfv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing ' field value; late bind in case field is temporarily removed from form 
      Dim strVal As String = Nothing ' string value

      Dim tempObj As Object = Nothing ' used to handle special SmartParts, late binding values such as lists of dataform items, combos, etc.
      Dim tempByte As Byte = 0 ' used to convert enum values
      Dim tempGuid As Guid = Nothing ' used to convert guid values
      Dim tempDate As Date? = Nothing
      tempObj = Nothing
      dfv = Nothing
      strVal = Nothing
      tempGuid = Guid.Empty
      If (dfi.TryGetValueForPropertyAssignment("ALTERNATELOOKUPIDTYPECODEID", tempGuid)) Then Me.ALTERNATELOOKUPIDTYPECODEID = tempGuid

      strVal = Nothing
      If (dfi.TryGetValueForPropertyAssignment("ALTERNATELOOKUPID", strVal)) Then Me.ALTERNATELOOKUPID = strVal

      tempGuid = Guid.Empty
      If (dfi.TryGetValueForPropertyAssignment("ORIGINALALTERNATELOOKUPID", tempGuid)) Then Me.ORIGINALALTERNATELOOKUPID = tempGuid

    End Sub

    ' this code builds up a dfi to save the data
    Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
      Dim dataFormItem As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem() ' final dataformitem to be returned
      Dim tempObj As Object = Nothing ' used for handling special SmartParts, late binding situations, etc.
      ' AlternateLookupIdTypeCodeId is not a special SmartPart, a simple typed property is set instead

      tempObj = Me.ALTERNATELOOKUPIDTYPECODEID
      dataFormItem.SetValueIfNotNull("ALTERNATELOOKUPIDTYPECODEID", tempObj)

      ' AlternateLookupId is not a special SmartPart, a simple typed property is set instead

      tempObj = Me.ALTERNATELOOKUPID
      dataFormItem.SetValueIfNotNull("ALTERNATELOOKUPID", tempObj)

      ' OriginalAlternateLookupId is not a special SmartPart, a simple typed property is set instead

      tempObj = Me.ORIGINALALTERNATELOOKUPID
      dataFormItem.SetValueIfNotNull("ORIGINALALTERNATELOOKUPID", tempObj)

      ' return the created DataFormItem
      Return dataFormItem
    End Function
  End Class

End Class

End Namespace

Imports Eltelix.DorveTec.WebAPI
Imports System.CodeDom.Compiler

Namespace AddForms.Constituent

''' <summary>
''' Holds the field values of the individual, spouse and business add form. Load and save are
''' asymmetric: SetValues only overwrites fields whose keys are present, and
''' BuildDataFormItemForSave writes every non-Nothing property. This makes the declared defaults
''' below part of what gets saved.
''' </summary>
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class IndividualSpouseBusinessAddFormData 
	Inherits AddFormData 

#Region " Private Instance Fields "

	''' <summary>
	''' String fields start as Nothing, and BuildDataFormItemForSave leaves out any key whose value
	''' is Nothing. An untouched name is therefore absent from the saved item instead of being sent
	''' as an empty value, and it only appears once SetValues or a caller gives it text.
	''' </summary>
	Private _LASTNAME As String
	Private _FIRSTNAME As String
	Private _MIDDLENAME As String
	''' <summary>
	''' Code-table references are nullable Guids. When one has no value it boxes to Nothing and its
	''' key is skipped on save. Once SetValues or a caller gives it a value, that value is written
	''' back under the same key.
	''' </summary>
	Private _TITLECODEID As Guid?
	Private _SUFFIXCODEID As Guid?
	Private _NICKNAME As String
	Private _MAIDENNAME As String
	''' <summary>
	''' This initial value is what ToStorageString sends when no birth date was loaded or set.
	''' </summary>
	Private _BIRTHDATE As FuzzyDate = "00000000"
	''' <summary>
	''' The non-nullable enum is always written, as Unknown (0) when it was never loaded or set.
	''' </summary>
	Private _GENDERCODE As GENDERCODEVALUES = GENDERCODEVALUES.Unknown
	Private _MARITALSTATUSCODEID As Guid?
	''' <summary>
	''' The individual's address fields are a separate group from the ORGANIZATION_ address fields
	''' further down. SetValues and BuildDataFormItemForSave handle each group under its own keys,
	''' so loading one group never touches the other.
	''' </summary>
	Private _ADDRESS_ADDRESSTYPECODEID As Guid?
	Private _ADDRESS_COUNTRYID As Guid?
	Private _ADDRESS_ADDRESSBLOCK As String
	Private _ADDRESS_CITY As String
	Private _ADDRESS_STATEID As Guid?
	Private _ADDRESS_POSTCODE As String
	''' <summary>
	''' The flags start at False rather than Nothing, so save sends them even if nothing touched
	''' them. Only setting one to Nothing leaves it out of the saved item.
	''' </summary>
	Private _ADDRESS_DONOTMAIL As Boolean? = False
	''' <summary>
	''' This is loaded and saved under its own key, and no code in this class links it to
	''' ADDRESS_DONOTMAIL. A reason code can be sent while the flag is False, and the flag can be
	''' True with no reason.
	''' </summary>
	Private _ADDRESS_DONOTMAILREASONCODEID As Guid?
	Private _PHONE_PHONETYPECODEID As Guid?
	''' <summary>
	''' The phone number is kept as text exactly as it was loaded or set. This class does no
	''' formatting or digit checking, so whatever is stored here is what gets saved.
	''' </summary>
	Private _PHONE_NUMBER As String
	Private _EMAILADDRESS_EMAILADDRESSTYPECODEID As Guid?
	Private _EMAILADDRESS_EMAILADDRESS As String
	Private _SKIP_ADDING_SECURITYGROUPS As Boolean? = False
	''' <summary>
	''' EXISTINGSPOUSE, SPOUSEID and the SPOUSE_ name fields are stored side by side. Setting one
	''' never clears the others, so every one that holds a value goes into the saved item together.
	''' </summary>
	Private _EXISTINGSPOUSE As Boolean? = False
	Private _SPOUSEID As Guid?
	Private _SPOUSE_LASTNAME As String
	Private _SPOUSE_FIRSTNAME As String
	Private _SPOUSE_MIDDLENAME As String
	Private _SPOUSE_TITLECODEID As Guid?
	Private _SPOUSE_SUFFIXCODEID As Guid?
	Private _SPOUSE_NICKNAME As String
	Private _SPOUSE_MAIDENNAME As String
	''' <summary>
	''' This has the same initial value as _BIRTHDATE. A form with no spouse data still sends a
	''' spouse birth date, in the same storage-string form as the individual's.
	''' </summary>
	Private _SPOUSE_BIRTHDATE As FuzzyDate = "00000000"
	''' <summary>
	''' This is kept apart from _GENDERCODE and starts at Unknown. Because it can never be Nothing,
	''' save writes a spouse gender even when no other spouse field was loaded.
	''' </summary>
	Private _SPOUSE_GENDERCODE As SPOUSE_GENDERCODEVALUES = SPOUSE_GENDERCODEVALUES.Unknown
	Private _SPOUSE_RELATIONSHIPTYPECODEID As Guid?
	Private _SPOUSE_RECIPROCALTYPECODEID As Guid?
	''' <summary>
	''' Start dates are nullable DateTime values. They stay out of the saved item until they are
	''' loaded or set, unlike the flags, which start with a value.
	''' </summary>
	Private _SPOUSE_STARTDATE As DateTime?
	''' <summary>
	''' This flag and ISSPOUSERELATIONSHIP start True, unlike the other flags. If loaded data lacks
	''' these keys, save sends True.
	''' </summary>
	Private _COPYPRIMARYINFORMATION As Boolean? = True
	''' <summary>
	''' Each soft credit flag is independent of the match factor beside it. A factor is written on
	''' every save, even while its RELATIONSHIPEXISTS flag is False, because the Decimal cannot be
	''' Nothing.
	''' </summary>
	Private _PRIMARYSOFTCREDITRELATIONSHIPEXISTS As Boolean? = False
	''' <summary>
	''' This Decimal cannot be Nothing, so save always writes it. A form that never loads or sets it
	''' sends 100.
	''' </summary>
	Private _PRIMARYSOFTCREDITMATCHFACTOR As Decimal = 100
	Private _RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As Boolean? = False
	''' <summary>
	''' This is paired by name with RECIPROCALSOFTCREDITRELATIONSHIPEXISTS, but it is loaded and
	''' saved under a separate key with no check between the two.
	''' </summary>
	Private _RECIPROCALSOFTCREDITMATCHFACTOR As Decimal = 100
	''' <summary>
	''' EXISTINGORGANIZATION, ORGANIZATIONID and the ORGANIZATION_ detail fields are all kept side
	''' by side. This class does not check them against each other, so an id and a set of details
	''' can both be present in one saved item.
	''' </summary>
	Private _EXISTINGORGANIZATION As Boolean? = False
	Private _ORGANIZATIONID As Guid?
	Private _ORGANIZATION_NAME As String
	Private _ORGANIZATION_ADDRESSTYPECODEID As Guid?
	Private _ORGANIZATION_COUNTRYID As Guid?
	Private _ORGANIZATION_ADDRESSBLOCK As String
	Private _ORGANIZATION_CITY As String
	Private _ORGANIZATION_STATEID As Guid?
	Private _ORGANIZATION_POSTCODE As String
	Private _ORGANIZATION_DONOTMAIL As Boolean? = False
	Private _ORGANIZATION_DONOTMAILREASONCODEID As Guid?
	Private _ORGANIZATION_PHONETYPECODEID As Guid?
	Private _ORGANIZATION_NUMBER As String
	Private _ORGANIZATION_RELATIONSHIPTYPECODEID As Guid?
	Private _ORGANIZATION_RECIPROCALTYPECODEID As Guid?
	Private _ORGANIZATION_STARTDATE As DateTime?
	''' <summary>
	''' No code here compares ORGANIZATION_ENDDATE with ORGANIZATION_STARTDATE. Either date can be
	''' set alone, and both pass to the saved item unchanged.
	''' </summary>
	Private _ORGANIZATION_ENDDATE As DateTime?
	''' <summary>
	''' ISCONTACT, ISPRIMARYCONTACT and ISMATCHINGGIFTRELATIONSHIP each start at False and are saved
	''' separately from CONTACTTYPECODEID and POSITION, which start as Nothing and are left out
	''' until they have values.
	''' </summary>
	Private _ISCONTACT As Boolean? = False
	Private _CONTACTTYPECODEID As Guid?
	Private _ISPRIMARYCONTACT As Boolean? = False
	Private _POSITION As String
	Private _ISMATCHINGGIFTRELATIONSHIP As Boolean? = False
	Private _RECIPROCALRECOGNITIONTYPECODEID As Guid?
	Private _PRIMARYRECOGNITIONTYPECODEID As Guid?
	''' <summary>
	''' These address validation fields have the same set of types and initial values as the
	''' ORGANIZATION_ validation fields that start at _ORGANIZATION_OMITFROMVALIDATION.
	''' </summary>
	Private _ADDRESS_OMITFROMVALIDATION As Boolean? = False
	Private _ADDRESS_DPC As String
	Private _ADDRESS_CART As String
	Private _ADDRESS_LOT As String
	Private _ADDRESS_COUNTYCODEID As Guid?
	Private _ADDRESS_CONGRESSIONALDISTRICTCODEID As Guid?
	Private _ADDRESS_LASTVALIDATIONATTEMPTDATE As DateTime?
	Private _ADDRESS_VALIDATIONMESSAGE As String
	''' <summary>
	''' This starts at 0, not Nothing, so it is always saved unless a caller clears it.
	''' </summary>
	Private _ADDRESS_CERTIFICATIONDATA As Integer? = 0
	Private _ORGANIZATION_OMITFROMVALIDATION As Boolean? = False
	Private _ORGANIZATION_DPC As String
	Private _ORGANIZATION_CART As String
	Private _ORGANIZATION_LOT As String
	Private _ORGANIZATION_COUNTYCODEID As Guid?
	Private _ORGANIZATION_CONGRESSIONALDISTRICTCODEID As Guid?
	Private _ORGANIZATION_LASTVALIDATIONATTEMPTDATE As DateTime?
	Private _ORGANIZATION_VALIDATIONMESSAGE As String
	''' <summary>
	''' Like _ADDRESS_CERTIFICATIONDATA, this starts at 0, so an untouched instance sends 0 for both
	''' certification keys.
	''' </summary>
	Private _ORGANIZATION_CERTIFICATIONDATA As Integer? = 0
	''' <summary>
	''' These are public fields, not properties. They are filled only when loaded data carries the
	''' list, and otherwise stay Nothing.
	''' </summary>
	Public VALIDATIONCOUNTRIES As VALIDATIONCOUNTRIES_DATAITEM()
	Public ZIPLOOKUPCOUNTRIES As ZIPLOOKUPCOUNTRIES_DATAITEM()
	Private _ISSPOUSERELATIONSHIP As Boolean? = True
	''' <summary>
	''' This starts at False, unlike COPYPRIMARYINFORMATION. A form that never loads or sets it
	''' sends False for the household copy.
	''' </summary>
	Private _HOUSEHOLDCOPYPRIMARYCONTACTINFO As Boolean? = False
	Private _JOBCATEGORYCODEID As Guid?
	Private _CAREERLEVELCODEID As Guid?
	Private _ADDRESS_INFOSOURCECODEID As Guid?
	Private _ORGANIZATION_INFOSOURCECODEID As Guid?
	''' <summary>
	''' The second title and suffix codes for both people use keys separate from TITLECODEID and
	''' SUFFIXCODEID. Loading one never fills or clears the other.
	''' </summary>
	Private _TITLE2CODEID As Guid?
	Private _SUFFIX2CODEID As Guid?
	Private _SPOUSE_TITLE2CODEID As Guid?
	Private _SPOUSE_SUFFIX2CODEID As Guid?
	Private _SKIP_ADDING_SITES As Boolean? = False
	''' <summary>
	''' This has no initializer, so it stays Nothing until SetValues finds a CONSTITUENTTYPE value
	''' that is neither Nothing nor DBNull.
	''' </summary>
	Private _CONSTITUENTTYPE As Integer?
	''' <summary>
	''' The ORGANIZATION_ soft credit fields repeat the individual's pattern: flags start at False,
	''' factors start at 100, and each is loaded and saved under its own key.
	''' </summary>
	Private _ORGANIZATION_PRIMARYSOFTCREDITRELATIONSHIPEXISTS As Boolean? = False
	''' <summary>
	''' Same rule as the individual's match factors: this is always written, and it is 100 unless it
	''' was loaded or set.
	''' </summary>
	Private _ORGANIZATION_PRIMARYSOFTCREDITMATCHFACTOR As Decimal = 100
	Private _ORGANIZATION_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As Boolean? = False
	Private _ORGANIZATION_RECIPROCALSOFTCREDITMATCHFACTOR As Decimal = 100
	Private _ORGANIZATION_PRIMARYRECOGNITIONTYPECODEID As Guid?
	Private _ORGANIZATION_RECIPROCALRECOGNITIONTYPECODEID As Guid?

#End Region	' Private Instance Fields

#Region " Constructors "

	''' <summary>
	''' Fields keep their declared defaults, such as match factors of 100 and COPYPRIMARYINFORMATION
	''' True.
	''' </summary>
	Public Sub New()
	End Sub

	''' <summary>
	''' A Nothing reply, or a reply without a DataFormItem, leaves every field at its declared
	''' default.
	''' </summary>
	Friend Sub New(ByVal reply As ServiceProxy.DataFormLoadReply, ByVal request As ServiceProxy.DataFormLoadRequest)
		' AndAlso short-circuits, so reply.DataFormItem is read only when reply exists. Both
		' checks must pass before SetValues is given the loaded item.
		If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
			' Values found in the loaded item overwrite the declared defaults. Keys the item lacks
			' keep those defaults, for example a match factor of 100.
			SetValues(reply.DataFormItem)
		End If
	End Sub

	''' <summary>
	''' Passing Nothing is allowed, because SetValues returns early and the defaults remain.
	''' </summary>
	Public Sub New(ByVal dfi As XmlTypes.DataForms.DataFormItem)
		' The only values already present are the field initializers, so this behaves like loading
		' over a fresh default instance.
		SetValues(dfi)
	End Sub

	''' <summary>
	''' This calls the XML string overload inherited from AddFormData. The DataFormItem override
	''' below routes the parsed item into SetValues.
	''' </summary>
	Public Sub New(ByVal dataFormItemXml As String)
		' Fields missing from the parsed XML keep their declared defaults, because this loading
		' path ends in SetValues, which writes only the keys it finds.
		SetValuesFromDataFormItem(dataFormItemXml)
	End Sub

#End Region	' Constructors

#Region " Instance Properties "

	''' <summary>
	''' Each property below is a plain get and set over its backing field, with no validation,
	''' trimming or change tracking. SetValues assigns through these setters, so any logic added to
	''' a setter also runs during loading.
	''' </summary>
	Public Property LASTNAME() As String 
		Get 
			Return _LASTNAME
		End Get
		Set(ByVal value As String)
			_LASTNAME = value
		End Set
	End Property

	Public Property FIRSTNAME() As String 
		Get 
			Return _FIRSTNAME
		End Get
		Set(ByVal value As String)
			_FIRSTNAME = value
		End Set
	End Property

	Public Property MIDDLENAME() As String 
		Get 
			Return _MIDDLENAME
		End Get
		Set(ByVal value As String)
			_MIDDLENAME = value
		End Set
	End Property

	''' <summary>
	''' Assigning Nothing to a Guid? property removes its key from the next saved item. Assigning
	''' any Guid keeps the key present.
	''' </summary>
	Public Property TITLECODEID() As Guid? 
		Get 
			Return _TITLECODEID
		End Get
		Set(ByVal value As Guid?)
			_TITLECODEID = value
		End Set
	End Property

	Public Property SUFFIXCODEID() As Guid? 
		Get 
			Return _SUFFIXCODEID
		End Get
		Set(ByVal value As Guid?)
			_SUFFIXCODEID = value
		End Set
	End Property

	Public Property NICKNAME() As String 
		Get 
			Return _NICKNAME
		End Get
		Set(ByVal value As String)
			_NICKNAME = value
		End Set
	End Property

	Public Property MAIDENNAME() As String 
		Get 
			Return _MAIDENNAME
		End Get
		Set(ByVal value As String)
			_MAIDENNAME = value
		End Set
	End Property

	''' <summary>
	''' Setting this replaces the value that BuildDataFormItemForSave turns into a storage string.
	''' The load path accepts that same string back through DataListStringValueToFuzzyDate.
	''' </summary>
	Public Property BIRTHDATE() As FuzzyDate 
		Get 
			Return _BIRTHDATE
		End Get
		Set(ByVal value As FuzzyDate)
			_BIRTHDATE = value
		End Set
	End Property
	''' <summary>
	''' The outer SetValues casts the loaded byte to these numbers, so renumbering them changes how
	''' stored values map to names.
	''' </summary>
	Public Enum GENDERCODEVALUES
		''' <summary>
		''' Unknown is 0, which matches the field initializer and the value of the Byte local in
		''' SetValues before a gender is read.
		''' </summary>
		Unknown = 0
		Male = 1
		Female = 2
	End Enum

	''' <summary>
	''' The getter returns whatever number was stored, named or not. A loaded byte 2 reads back as
	''' Female and is saved again as 2.
	''' </summary>
	Public Property GENDERCODE() As GENDERCODEVALUES
		Get 
			Return _GENDERCODE
		End Get
		Set(ByVal value As GENDERCODEVALUES)
			_GENDERCODE = value
		End Set
	End Property

	Public Property MARITALSTATUSCODEID() As Guid? 
		Get 
			Return _MARITALSTATUSCODEID
		End Get
		Set(ByVal value As Guid?)
			_MARITALSTATUSCODEID = value
		End Set
	End Property

	Public Property ADDRESS_ADDRESSTYPECODEID() As Guid? 
		Get 
			Return _ADDRESS_ADDRESSTYPECODEID
		End Get
		Set(ByVal value As Guid?)
			_ADDRESS_ADDRESSTYPECODEID = value
		End Set
	End Property

	Public Property ADDRESS_COUNTRYID() As Guid? 
		Get 
			Return _ADDRESS_COUNTRYID
		End Get
		Set(ByVal value As Guid?)
			_ADDRESS_COUNTRYID = value
		End Set
	End Property

	Public Property ADDRESS_ADDRESSBLOCK() As String 
		Get 
			Return _ADDRESS_ADDRESSBLOCK
		End Get
		Set(ByVal value As String)
			_ADDRESS_ADDRESSBLOCK = value
		End Set
	End Property

	Public Property ADDRESS_CITY() As String 
		Get 
			Return _ADDRESS_CITY
		End Get
		Set(ByVal value As String)
			_ADDRESS_CITY = value
		End Set
	End Property

	Public Property ADDRESS_STATEID() As Guid? 
		Get 
			Return _ADDRESS_STATEID
		End Get
		Set(ByVal value As Guid?)
			_ADDRESS_STATEID = value
		End Set
	End Property

	Public Property ADDRESS_POSTCODE() As String 
		Get 
			Return _ADDRESS_POSTCODE
		End Get
		Set(ByVal value As String)
			_ADDRESS_POSTCODE = value
		End Set
	End Property

	''' <summary>
	''' Assigning Nothing removes ADDRESS_DONOTMAIL from the next saved item. Assigning False sends
	''' False, which is also what an untouched instance sends.
	''' </summary>
	Public Property ADDRESS_DONOTMAIL() As Boolean? 
		Get 
			Return _ADDRESS_DONOTMAIL
		End Get
		Set(ByVal value As Boolean?)
			_ADDRESS_DONOTMAIL = value
		End Set
	End Property

	Public Property ADDRESS_DONOTMAILREASONCODEID() As Guid? 
		Get 
			Return _ADDRESS_DONOTMAILREASONCODEID
		End Get
		Set(ByVal value As Guid?)
			_ADDRESS_DONOTMAILREASONCODEID = value
		End Set
	End Property

	Public Property PHONE_PHONETYPECODEID() As Guid? 
		Get 
			Return _PHONE_PHONETYPECODEID
		End Get
		Set(ByVal value As Guid?)
			_PHONE_PHONETYPECODEID = value
		End Set
	End Property

	Public Property PHONE_NUMBER() As String 
		Get 
			Return _PHONE_NUMBER
		End Get
		Set(ByVal value As String)
			_PHONE_NUMBER = value
		End Set
	End Property

	Public Property EMAILADDRESS_EMAILADDRESSTYPECODEID() As Guid? 
		Get 
			Return _EMAILADDRESS_EMAILADDRESSTYPECODEID
		End Get
		Set(ByVal value As Guid?)
			_EMAILADDRESS_EMAILADDRESSTYPECODEID = value
		End Set
	End Property

	Public Property EMAILADDRESS_EMAILADDRESS() As String 
		Get 
			Return _EMAILADDRESS_EMAILADDRESS
		End Get
		Set(ByVal value As String)
			_EMAILADDRESS_EMAILADDRESS = value
		End Set
	End Property

	''' <summary>
	''' A True set here is simply written under SKIP_ADDING_SECURITYGROUPS on save. No code in this
	''' class reads the flag or acts on it.
	''' </summary>
	Public Property SKIP_ADDING_SECURITYGROUPS() As Boolean? 
		Get 
			Return _SKIP_ADDING_SECURITYGROUPS
		End Get
		Set(ByVal value As Boolean?)
			_SKIP_ADDING_SECURITYGROUPS = value
		End Set
	End Property

	Public Property EXISTINGSPOUSE() As Boolean? 
		Get 
			Return _EXISTINGSPOUSE
		End Get
		Set(ByVal value As Boolean?)
			_EXISTINGSPOUSE = value
		End Set
	End Property

	Public Property SPOUSEID() As Guid? 
		Get 
			Return _SPOUSEID
		End Get
		Set(ByVal value As Guid?)
			_SPOUSEID = value
		End Set
	End Property

	Public Property SPOUSE_LASTNAME() As String 
		Get 
			Return _SPOUSE_LASTNAME
		End Get
		Set(ByVal value As String)
			_SPOUSE_LASTNAME = value
		End Set
	End Property

	Public Property SPOUSE_FIRSTNAME() As String 
		Get 
			Return _SPOUSE_FIRSTNAME
		End Get
		Set(ByVal value As String)
			_SPOUSE_FIRSTNAME = value
		End Set
	End Property

	Public Property SPOUSE_MIDDLENAME() As String 
		Get 
			Return _SPOUSE_MIDDLENAME
		End Get
		Set(ByVal value As String)
			_SPOUSE_MIDDLENAME = value
		End Set
	End Property

	Public Property SPOUSE_TITLECODEID() As Guid? 
		Get 
			Return _SPOUSE_TITLECODEID
		End Get
		Set(ByVal value As Guid?)
			_SPOUSE_TITLECODEID = value
		End Set
	End Property

	Public Property SPOUSE_SUFFIXCODEID() As Guid? 
		Get 
			Return _SPOUSE_SUFFIXCODEID
		End Get
		Set(ByVal value As Guid?)
			_SPOUSE_SUFFIXCODEID = value
		End Set
	End Property

	Public Property SPOUSE_NICKNAME() As String 
		Get 
			Return _SPOUSE_NICKNAME
		End Get
		Set(ByVal value As String)
			_SPOUSE_NICKNAME = value
		End Set
	End Property

	Public Property SPOUSE_MAIDENNAME() As String 
		Get 
			Return _SPOUSE_MAIDENNAME
		End Get
		Set(ByVal value As String)
			_SPOUSE_MAIDENNAME = value
		End Set
	End Property

	Public Property SPOUSE_BIRTHDATE() As FuzzyDate 
		Get 
			Return _SPOUSE_BIRTHDATE
		End Get
		Set(ByVal value As FuzzyDate)
			_SPOUSE_BIRTHDATE = value
		End Set
	End Property
	''' <summary>
	''' The spouse gender codes use the same numbering and the same unchecked byte cast as
	''' GENDERCODEVALUES.
	''' </summary>
	Public Enum SPOUSE_GENDERCODEVALUES
		''' <summary>
		''' This keeps the same numbers as GENDERCODEVALUES, so a given stored byte names the same
		''' gender for the individual and the spouse.
		''' </summary>
		Unknown = 0
		Male = 1
		Female = 2
	End Enum

	''' <summary>
	''' As with GENDERCODE, the setter accepts any number of the enum's underlying type, and that
	''' number is written back unchanged on save.
	''' </summary>
	Public Property SPOUSE_GENDERCODE() As SPOUSE_GENDERCODEVALUES
		Get 
			Return _SPOUSE_GENDERCODE
		End Get
		Set(ByVal value As SPOUSE_GENDERCODEVALUES)
			_SPOUSE_GENDERCODE = value
		End Set
	End Property

	Public Property SPOUSE_RELATIONSHIPTYPECODEID() As Guid? 
		Get 
			Return _SPOUSE_RELATIONSHIPTYPECODEID
		End Get
		Set(ByVal value As Guid?)
			_SPOUSE_RELATIONSHIPTYPECODEID = value
		End Set
	End Property

	Public Property SPOUSE_RECIPROCALTYPECODEID() As Guid? 
		Get 
			Return _SPOUSE_RECIPROCALTYPECODEID
		End Get
		Set(ByVal value As Guid?)
			_SPOUSE_RECIPROCALTYPECODEID = value
		End Set
	End Property

	''' <summary>
	''' The full DateTime value, including any time part, is kept as set and saved as given.
	''' </summary>
	Public Property SPOUSE_STARTDATE() As DateTime? 
		Get 
			Return _SPOUSE_STARTDATE
		End Get
		Set(ByVal value As DateTime?)
			_SPOUSE_STARTDATE = value
		End Set
	End Property

	Public Property COPYPRIMARYINFORMATION() As Boolean? 
		Get 
			Return _COPYPRIMARYINFORMATION
		End Get
		Set(ByVal value As Boolean?)
			_COPYPRIMARYINFORMATION = value
		End Set
	End Property

	Public Property PRIMARYSOFTCREDITRELATIONSHIPEXISTS() As Boolean? 
		Get 
			Return _PRIMARYSOFTCREDITRELATIONSHIPEXISTS
		End Get
		Set(ByVal value As Boolean?)
			_PRIMARYSOFTCREDITRELATIONSHIPEXISTS = value
		End Set
	End Property

	''' <summary>
	''' The setter accepts any Decimal, including 0 or a negative value. No code here limits the
	''' range before the value is saved.
	''' </summary>
	Public Property PRIMARYSOFTCREDITMATCHFACTOR() As Decimal 
		Get 
			Return _PRIMARYSOFTCREDITMATCHFACTOR
		End Get
		Set(ByVal value As Decimal)
			_PRIMARYSOFTCREDITMATCHFACTOR = value
		End Set
	End Property

	Public Property RECIPROCALSOFTCREDITRELATIONSHIPEXISTS() As Boolean? 
		Get 
			Return _RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
		End Get
		Set(ByVal value As Boolean?)
			_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = value
		End Set
	End Property

	Public Property RECIPROCALSOFTCREDITMATCHFACTOR() As Decimal 
		Get 
			Return _RECIPROCALSOFTCREDITMATCHFACTOR
		End Get
		Set(ByVal value As Decimal)
			_RECIPROCALSOFTCREDITMATCHFACTOR = value
		End Set
	End Property

	Public Property EXISTINGORGANIZATION() As Boolean? 
		Get 
			Return _EXISTINGORGANIZATION
		End Get
		Set(ByVal value As Boolean?)
			_EXISTINGORGANIZATION = value
		End Set
	End Property

	Public Property ORGANIZATIONID() As Guid? 
		Get 
			Return _ORGANIZATIONID
		End Get
		Set(ByVal value As Guid?)
			_ORGANIZATIONID = value
		End Set
	End Property

	Public Property ORGANIZATION_NAME() As String 
		Get 
			Return _ORGANIZATION_NAME
		End Get
		Set(ByVal value As String)
			_ORGANIZATION_NAME = value
		End Set
	End Property

	Public Property ORGANIZATION_ADDRESSTYPECODEID() As Guid? 
		Get 
			Return _ORGANIZATION_ADDRESSTYPECODEID
		End Get
		Set(ByVal value As Guid?)
			_ORGANIZATION_ADDRESSTYPECODEID = value
		End Set
	End Property

	Public Property ORGANIZATION_COUNTRYID() As Guid? 
		Get 
			Return _ORGANIZATION_COUNTRYID
		End Get
		Set(ByVal value As Guid?)
			_ORGANIZATION_COUNTRYID = value
		End Set
	End Property

	Public Property ORGANIZATION_ADDRESSBLOCK() As String 
		Get 
			Return _ORGANIZATION_ADDRESSBLOCK
		End Get
		Set(ByVal value As String)
			_ORGANIZATION_ADDRESSBLOCK = value
		End Set
	End Property

	Public Property ORGANIZATION_CITY() As String 
		Get 
			Return _ORGANIZATION_CITY
		End Get
		Set(ByVal value As String)
			_ORGANIZATION_CITY = value
		End Set
	End Property

	Public Property ORGANIZATION_STATEID() As Guid? 
		Get 
			Return _ORGANIZATION_STATEID
		End Get
		Set(ByVal value As Guid?)
			_ORGANIZATION_STATEID = value
		End Set
	End Property

	Public Property ORGANIZATION_POSTCODE() As String 
		Get 
			Return _ORGANIZATION_POSTCODE
		End Get
		Set(ByVal value As String)
			_ORGANIZATION_POSTCODE = value
		End Set
	End Property

	Public Property ORGANIZATION_DONOTMAIL() As Boolean? 
		Get 
			Return _ORGANIZATION_DONOTMAIL
		End Get
		Set(ByVal value As Boolean?)
			_ORGANIZATION_DONOTMAIL = value
		End Set
	End Property

	Public Property ORGANIZATION_DONOTMAILREASONCODEID() As Guid? 
		Get 
			Return _ORGANIZATION_DONOTMAILREASONCODEID
		End Get
		Set(ByVal value As Guid?)
			_ORGANIZATION_DONOTMAILREASONCODEID = value
		End Set
	End Property

	Public Property ORGANIZATION_PHONETYPECODEID() As Guid? 
		Get 
			Return _ORGANIZATION_PHONETYPECODEID
		End Get
		Set(ByVal value As Guid?)
			_ORGANIZATION_PHONETYPECODEID = value
		End Set
	End Property

	Public Property ORGANIZATION_NUMBER() As String 
		Get 
			Return _ORGANIZATION_NUMBER
		End Get
		Set(ByVal value As String)
			_ORGANIZATION_NUMBER = value
		End Set
	End Property

	Public Property ORGANIZATION_RELATIONSHIPTYPECODEID() As Guid? 
		Get 
			Return _ORGANIZATION_RELATIONSHIPTYPECODEID
		End Get
		Set(ByVal value As Guid?)
			_ORGANIZATION_RELATIONSHIPTYPECODEID = value
		End Set
	End Property

	Public Property ORGANIZATION_RECIPROCALTYPECODEID() As Guid? 
		Get 
			Return _ORGANIZATION_RECIPROCALTYPECODEID
		End Get
		Set(ByVal value As Guid?)
			_ORGANIZATION_RECIPROCALTYPECODEID = value
		End Set
	End Property

	Public Property ORGANIZATION_STARTDATE() As DateTime? 
		Get 
			Return _ORGANIZATION_STARTDATE
		End Get
		Set(ByVal value As DateTime?)
			_ORGANIZATION_STARTDATE = value
		End Set
	End Property

	Public Property ORGANIZATION_ENDDATE() As DateTime? 
		Get 
			Return _ORGANIZATION_ENDDATE
		End Get
		Set(ByVal value As DateTime?)
			_ORGANIZATION_ENDDATE = value
		End Set
	End Property

	Public Property ISCONTACT() As Boolean? 
		Get 
			Return _ISCONTACT
		End Get
		Set(ByVal value As Boolean?)
			_ISCONTACT = value
		End Set
	End Property

	Public Property CONTACTTYPECODEID() As Guid? 
		Get 
			Return _CONTACTTYPECODEID
		End Get
		Set(ByVal value As Guid?)
			_CONTACTTYPECODEID = value
		End Set
	End Property

	Public Property ISPRIMARYCONTACT() As Boolean? 
		Get 
			Return _ISPRIMARYCONTACT
		End Get
		Set(ByVal value As Boolean?)
			_ISPRIMARYCONTACT = value
		End Set
	End Property

	Public Property POSITION() As String 
		Get 
			Return _POSITION
		End Get
		Set(ByVal value As String)
			_POSITION = value
		End Set
	End Property

	Public Property ISMATCHINGGIFTRELATIONSHIP() As Boolean? 
		Get 
			Return _ISMATCHINGGIFTRELATIONSHIP
		End Get
		Set(ByVal value As Boolean?)
			_ISMATCHINGGIFTRELATIONSHIP = value
		End Set
	End Property

	Public Property RECIPROCALRECOGNITIONTYPECODEID() As Guid? 
		Get 
			Return _RECIPROCALRECOGNITIONTYPECODEID
		End Get
		Set(ByVal value As Guid?)
			_RECIPROCALRECOGNITIONTYPECODEID = value
		End Set
	End Property

	Public Property PRIMARYRECOGNITIONTYPECODEID() As Guid? 
		Get 
			Return _PRIMARYRECOGNITIONTYPECODEID
		End Get
		Set(ByVal value As Guid?)
			_PRIMARYRECOGNITIONTYPECODEID = value
		End Set
	End Property

	Public Property ADDRESS_OMITFROMVALIDATION() As Boolean? 
		Get 
			Return _ADDRESS_OMITFROMVALIDATION
		End Get
		Set(ByVal value As Boolean?)
			_ADDRESS_OMITFROMVALIDATION = value
		End Set
	End Property

	Public Property ADDRESS_DPC() As String 
		Get 
			Return _ADDRESS_DPC
		End Get
		Set(ByVal value As String)
			_ADDRESS_DPC = value
		End Set
	End Property

	Public Property ADDRESS_CART() As String 
		Get 
			Return _ADDRESS_CART
		End Get
		Set(ByVal value As String)
			_ADDRESS_CART = value
		End Set
	End Property

	Public Property ADDRESS_LOT() As String 
		Get 
			Return _ADDRESS_LOT
		End Get
		Set(ByVal value As String)
			_ADDRESS_LOT = value
		End Set
	End Property

	Public Property ADDRESS_COUNTYCODEID() As Guid? 
		Get 
			Return _ADDRESS_COUNTYCODEID
		End Get
		Set(ByVal value As Guid?)
			_ADDRESS_COUNTYCODEID = value
		End Set
	End Property

	Public Property ADDRESS_CONGRESSIONALDISTRICTCODEID() As Guid? 
		Get 
			Return _ADDRESS_CONGRESSIONALDISTRICTCODEID
		End Get
		Set(ByVal value As Guid?)
			_ADDRESS_CONGRESSIONALDISTRICTCODEID = value
		End Set
	End Property

	Public Property ADDRESS_LASTVALIDATIONATTEMPTDATE() As DateTime? 
		Get 
			Return _ADDRESS_LASTVALIDATIONATTEMPTDATE
		End Get
		Set(ByVal value As DateTime?)
			_ADDRESS_LASTVALIDATIONATTEMPTDATE = value
		End Set
	End Property

	Public Property ADDRESS_VALIDATIONMESSAGE() As String 
		Get 
			Return _ADDRESS_VALIDATIONMESSAGE
		End Get
		Set(ByVal value As String)
			_ADDRESS_VALIDATIONMESSAGE = value
		End Set
	End Property

	Public Property ADDRESS_CERTIFICATIONDATA() As Integer? 
		Get 
			Return _ADDRESS_CERTIFICATIONDATA
		End Get
		Set(ByVal value As Integer?)
			_ADDRESS_CERTIFICATIONDATA = value
		End Set
	End Property

	Public Property ORGANIZATION_OMITFROMVALIDATION() As Boolean? 
		Get 
			Return _ORGANIZATION_OMITFROMVALIDATION
		End Get
		Set(ByVal value As Boolean?)
			_ORGANIZATION_OMITFROMVALIDATION = value
		End Set
	End Property

	Public Property ORGANIZATION_DPC() As String 
		Get 
			Return _ORGANIZATION_DPC
		End Get
		Set(ByVal value As String)
			_ORGANIZATION_DPC = value
		End Set
	End Property

	Public Property ORGANIZATION_CART() As String 
		Get 
			Return _ORGANIZATION_CART
		End Get
		Set(ByVal value As String)
			_ORGANIZATION_CART = value
		End Set
	End Property

	Public Property ORGANIZATION_LOT() As String 
		Get 
			Return _ORGANIZATION_LOT
		End Get
		Set(ByVal value As String)
			_ORGANIZATION_LOT = value
		End Set
	End Property

	Public Property ORGANIZATION_COUNTYCODEID() As Guid? 
		Get 
			Return _ORGANIZATION_COUNTYCODEID
		End Get
		Set(ByVal value As Guid?)
			_ORGANIZATION_COUNTYCODEID = value
		End Set
	End Property

	Public Property ORGANIZATION_CONGRESSIONALDISTRICTCODEID() As Guid? 
		Get 
			Return _ORGANIZATION_CONGRESSIONALDISTRICTCODEID
		End Get
		Set(ByVal value As Guid?)
			_ORGANIZATION_CONGRESSIONALDISTRICTCODEID = value
		End Set
	End Property

	Public Property ORGANIZATION_LASTVALIDATIONATTEMPTDATE() As DateTime? 
		Get 
			Return _ORGANIZATION_LASTVALIDATIONATTEMPTDATE
		End Get
		Set(ByVal value As DateTime?)
			_ORGANIZATION_LASTVALIDATIONATTEMPTDATE = value
		End Set
	End Property

	Public Property ORGANIZATION_VALIDATIONMESSAGE() As String 
		Get 
			Return _ORGANIZATION_VALIDATIONMESSAGE
		End Get
		Set(ByVal value As String)
			_ORGANIZATION_VALIDATIONMESSAGE = value
		End Set
	End Property

	Public Property ORGANIZATION_CERTIFICATIONDATA() As Integer? 
		Get 
			Return _ORGANIZATION_CERTIFICATIONDATA
		End Get
		Set(ByVal value As Integer?)
			_ORGANIZATION_CERTIFICATIONDATA = value
		End Set
	End Property

	Public Property ISSPOUSERELATIONSHIP() As Boolean? 
		Get 
			Return _ISSPOUSERELATIONSHIP
		End Get
		Set(ByVal value As Boolean?)
			_ISSPOUSERELATIONSHIP = value
		End Set
	End Property

	Public Property HOUSEHOLDCOPYPRIMARYCONTACTINFO() As Boolean? 
		Get 
			Return _HOUSEHOLDCOPYPRIMARYCONTACTINFO
		End Get
		Set(ByVal value As Boolean?)
			_HOUSEHOLDCOPYPRIMARYCONTACTINFO = value
		End Set
	End Property

	Public Property JOBCATEGORYCODEID() As Guid? 
		Get 
			Return _JOBCATEGORYCODEID
		End Get
		Set(ByVal value As Guid?)
			_JOBCATEGORYCODEID = value
		End Set
	End Property

	Public Property CAREERLEVELCODEID() As Guid? 
		Get 
			Return _CAREERLEVELCODEID
		End Get
		Set(ByVal value As Guid?)
			_CAREERLEVELCODEID = value
		End Set
	End Property

	Public Property ADDRESS_INFOSOURCECODEID() As Guid? 
		Get 
			Return _ADDRESS_INFOSOURCECODEID
		End Get
		Set(ByVal value As Guid?)
			_ADDRESS_INFOSOURCECODEID = value
		End Set
	End Property

	Public Property ORGANIZATION_INFOSOURCECODEID() As Guid? 
		Get 
			Return _ORGANIZATION_INFOSOURCECODEID
		End Get
		Set(ByVal value As Guid?)
			_ORGANIZATION_INFOSOURCECODEID = value
		End Set
	End Property

	Public Property TITLE2CODEID() As Guid? 
		Get 
			Return _TITLE2CODEID
		End Get
		Set(ByVal value As Guid?)
			_TITLE2CODEID = value
		End Set
	End Property

	Public Property SUFFIX2CODEID() As Guid? 
		Get 
			Return _SUFFIX2CODEID
		End Get
		Set(ByVal value As Guid?)
			_SUFFIX2CODEID = value
		End Set
	End Property

	Public Property SPOUSE_TITLE2CODEID() As Guid? 
		Get 
			Return _SPOUSE_TITLE2CODEID
		End Get
		Set(ByVal value As Guid?)
			_SPOUSE_TITLE2CODEID = value
		End Set
	End Property

	Public Property SPOUSE_SUFFIX2CODEID() As Guid? 
		Get 
			Return _SPOUSE_SUFFIX2CODEID
		End Get
		Set(ByVal value As Guid?)
			_SPOUSE_SUFFIX2CODEID = value
		End Set
	End Property

	''' <summary>
	''' This is a plain flag like SKIP_ADDING_SECURITYGROUPS. It is saved as False unless it is
	''' loaded, set to True, or cleared to Nothing.
	''' </summary>
	Public Property SKIP_ADDING_SITES() As Boolean? 
		Get 
			Return _SKIP_ADDING_SITES
		End Get
		Set(ByVal value As Boolean?)
			_SKIP_ADDING_SITES = value
		End Set
	End Property

	''' <summary>
	''' SetValues fills this through the raw-read path, so text becomes an Integer through
	''' DataListStringValueToInt and other values are cast.
	''' </summary>
	Public Property CONSTITUENTTYPE() As Integer? 
		Get 
			Return _CONSTITUENTTYPE
		End Get
		Set(ByVal value As Integer?)
			_CONSTITUENTTYPE = value
		End Set
	End Property

	Public Property ORGANIZATION_PRIMARYSOFTCREDITRELATIONSHIPEXISTS() As Boolean? 
		Get 
			Return _ORGANIZATION_PRIMARYSOFTCREDITRELATIONSHIPEXISTS
		End Get
		Set(ByVal value As Boolean?)
			_ORGANIZATION_PRIMARYSOFTCREDITRELATIONSHIPEXISTS = value
		End Set
	End Property

	''' <summary>
	''' This is the same always-written Decimal as PRIMARYSOFTCREDITMATCHFACTOR, loaded through the
	''' same choice between text parsing and CDec.
	''' </summary>
	Public Property ORGANIZATION_PRIMARYSOFTCREDITMATCHFACTOR() As Decimal 
		Get 
			Return _ORGANIZATION_PRIMARYSOFTCREDITMATCHFACTOR
		End Get
		Set(ByVal value As Decimal)
			_ORGANIZATION_PRIMARYSOFTCREDITMATCHFACTOR = value
		End Set
	End Property

	Public Property ORGANIZATION_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS() As Boolean? 
		Get 
			Return _ORGANIZATION_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
		End Get
		Set(ByVal value As Boolean?)
			_ORGANIZATION_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = value
		End Set
	End Property

	Public Property ORGANIZATION_RECIPROCALSOFTCREDITMATCHFACTOR() As Decimal 
		Get 
			Return _ORGANIZATION_RECIPROCALSOFTCREDITMATCHFACTOR
		End Get
		Set(ByVal value As Decimal)
			_ORGANIZATION_RECIPROCALSOFTCREDITMATCHFACTOR = value
		End Set
	End Property

	Public Property ORGANIZATION_PRIMARYRECOGNITIONTYPECODEID() As Guid? 
		Get 
			Return _ORGANIZATION_PRIMARYRECOGNITIONTYPECODEID
		End Get
		Set(ByVal value As Guid?)
			_ORGANIZATION_PRIMARYRECOGNITIONTYPECODEID = value
		End Set
	End Property

	''' <summary>
	''' This is the last property. Its key is also the last one read in SetValues and the last one
	''' written in BuildDataFormItemForSave.
	''' </summary>
	Public Property ORGANIZATION_RECIPROCALRECOGNITIONTYPECODEID() As Guid? 
		Get 
			Return _ORGANIZATION_RECIPROCALRECOGNITIONTYPECODEID
		End Get
		Set(ByVal value As Guid?)
			_ORGANIZATION_RECIPROCALRECOGNITIONTYPECODEID = value
		End Set
	End Property

#End Region	' Instance Properties

#Region " Instance Methods "

	''' <summary>
	''' Fixed for every instance, and taken from IndividualSpouseBusinessAddForm.SpecId.
	''' </summary>
	Public Overrides ReadOnly Property DataFormInstanceID() As Guid
		Get
			' The id does not depend on any field value, so it is the same before and after
			' loading and for every instance of this class.
			Return IndividualSpouseBusinessAddForm.SpecId
		End Get
	End Property

	''' <summary>
	''' Saving always rebuilds from the current properties and never reuses the item that was
	''' loaded.
	''' </summary>
	Public Overrides Function ToDataFormItem() As XmlTypes.DataForms.DataFormItem
		' Field initializers are included in the result. An instance built with New() and never
		' changed still yields an item carrying the flags, both gender codes, both birth dates,
		' both certification values and the match factors.
		Return BuildDataFormItemForSave()
	End Function

	''' <summary>
	''' Copies loaded values into the properties in declaration order. String values from data lists
	''' take the DataListUtility conversions, and everything else is cast.
	''' </summary>
	Friend Sub SetValues(ByVal dfi As XmlTypes.DataForms.DataFormItem)
		' A Nothing item leaves every field at its current value without raising an error.
		If (dfi Is Nothing) Then
			Return
		End If

		' o and dff are shared by every raw-read block below. Each block sets both back to Nothing
		' before its TryGetValue call, so a value from the previous key is not picked up.
		Dim o As Object = Nothing
		Dim dff As XmlTypes.DataForms.DataFormFieldValue = Nothing
		
		' _s is shared by all string keys and is set back to Nothing before each string read.
		Dim _s As String = Nothing
		' A nullable DateTime declared without an initializer starts with no value. It is still
		' reset before each date key further down.
		Dim _d As DateTime?
	
		o = Nothing
		dff = Nothing
		_s = Nothing
		_s = Nothing
		' Each key is applied only when TryGetValueForPropertyAssignment reports success. Missing
		' keys keep their current values, so a second SetValues call merges over the first instead
		' of resetting.
		If dfi.TryGetValueForPropertyAssignment("LASTNAME", _s) Then
			' The string is assigned without trimming or case changes, so the saved value matches
			' the loaded text exactly.
			LASTNAME = _s
		End If		
		
		_s = Nothing
		If dfi.TryGetValueForPropertyAssignment("FIRSTNAME", _s) Then
			FIRSTNAME = _s
		End If		
		
		_s = Nothing
		If dfi.TryGetValueForPropertyAssignment("MIDDLENAME", _s) Then
			MIDDLENAME = _s
		End If		
		
		' The Guid is read into a non-nullable variable, so every successful read leaves the
		' nullable property with a value.
		Dim _g As Guid = Guid.Empty
		' On success the property holds a Guid that BuildDataFormItemForSave later writes under
		' the same key. On failure, the TITLECODEID that was already held stays as it was.
		If dfi.TryGetValueForPropertyAssignment("TITLECODEID", _g) Then
			TITLECODEID = _g
		End If		
		
		_g = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("SUFFIXCODEID", _g) Then
			SUFFIXCODEID = _g
		End If		
		
		_s = Nothing
		If dfi.TryGetValueForPropertyAssignment("NICKNAME", _s) Then
			NICKNAME = _s
		End If		
		
		_s = Nothing
		If dfi.TryGetValueForPropertyAssignment("MAIDENNAME", _s) Then
			MAIDENNAME = _s
		End If		
		
		o = Nothing
		dff = Nothing		
		' The birth date is read raw because it may arrive as data-list text or as a FuzzyDate.
		' Nothing or DBNull leaves the current value in place.
		If dfi.TryGetValue("BIRTHDATE", dff) Then
			If dff IsNot Nothing Then
				o = dff.Value
				If o IsNot Nothing AndAlso o IsNot DBNull.Value Then
					If TypeOf (o) Is String Then
						' The text form goes through DataListStringValueToFuzzyDate, the same form
						' that ToStorageString produces on save.
						BIRTHDATE = DataListUtility.DataListStringValueToFuzzyDate(CStr(o))
					Else
						' Values that are not strings are cast. One that cannot convert to
						' FuzzyDate throws, which stops SetValues and leaves every later field
						' unloaded.
						BIRTHDATE = CType(o, FuzzyDate)
					End If
				End If
			End If
		End If

		' Nothing for a Byte is 0, so the local starts at the number that GENDERCODEVALUES names
		' Unknown.
		Dim _b As Byte = Nothing
		' The byte is cast to the enum without a range check. A loaded 5 becomes an unnamed
		' GENDERCODEVALUES value, and save writes it back unchanged.
		If dfi.TryGetValueForPropertyAssignment("GENDERCODE", _b) Then
			GENDERCODE = CType(_b, GENDERCODEVALUES)
		End If		
		
		_g = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("MARITALSTATUSCODEID", _g) Then
			MARITALSTATUSCODEID = _g
		End If		
		
		_g = Guid.Empty
		' The individual's address keys are read in the order type, country, block, city, state
		' and postcode. The order does not change the result, because each assignment touches only
		' its own property.
		If dfi.TryGetValueForPropertyAssignment("ADDRESS_ADDRESSTYPECODEID", _g) Then
			ADDRESS_ADDRESSTYPECODEID = _g
		End If		
		
		_g = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("ADDRESS_COUNTRYID", _g) Then
			ADDRESS_COUNTRYID = _g
		End If		
		
		_s = Nothing
		If dfi.TryGetValueForPropertyAssignment("ADDRESS_ADDRESSBLOCK", _s) Then
			ADDRESS_ADDRESSBLOCK = _s
		End If		
		
		_s = Nothing
		If dfi.TryGetValueForPropertyAssignment("ADDRESS_CITY", _s) Then
			ADDRESS_CITY = _s
		End If		
		
		_g = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("ADDRESS_STATEID", _g) Then
			ADDRESS_STATEID = _g
		End If		
		
		o = Nothing
		dff = Nothing		
		' The postcode is read raw and turned into text with CStr whatever its type. A numeric
		' 2000 loads as "2000", and a number has no leading zeros to keep.
		If dfi.TryGetValue("ADDRESS_POSTCODE", dff) Then
			If dff IsNot Nothing Then
				o = dff.Value
				If o IsNot Nothing AndAlso o IsNot DBNull.Value Then
					If TypeOf (o) Is String Then
						ADDRESS_POSTCODE = CStr(o)
					Else
						ADDRESS_POSTCODE = CStr(o)
					End If
				End If
			End If
		End If

		' Flags are read into a plain Boolean, so a successful read always sets True or False,
		' never Nothing.
		Dim _b1 As Boolean = Nothing	
		If dfi.TryGetValueForPropertyAssignment("ADDRESS_DONOTMAIL", _b1) Then
			' After a successful read, ADDRESS_DONOTMAIL holds the loaded True or False in place
			' of its initial False.
			ADDRESS_DONOTMAIL = _b1
		End If		
		
		_g = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("ADDRESS_DONOTMAILREASONCODEID", _g) Then
			ADDRESS_DONOTMAILREASONCODEID = _g
		End If		
		
		_g = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("PHONE_PHONETYPECODEID", _g) Then
			' Phone and email values load independently. A number that arrives without a type code
			' leaves PHONE_PHONETYPECODEID at its prior value.
			PHONE_PHONETYPECODEID = _g
		End If		
		
		_s = Nothing
		If dfi.TryGetValueForPropertyAssignment("PHONE_NUMBER", _s) Then
			PHONE_NUMBER = _s
		End If		
		
		_g = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("EMAILADDRESS_EMAILADDRESSTYPECODEID", _g) Then
			EMAILADDRESS_EMAILADDRESSTYPECODEID = _g
		End If		
		
		_s = Nothing
		If dfi.TryGetValueForPropertyAssignment("EMAILADDRESS_EMAILADDRESS", _s) Then
			EMAILADDRESS_EMAILADDRESS = _s
		End If		
		
		' Each flag gets its own local, _b1 to _b18 here and _b20 in the inner class. Nothing for
		' a Boolean is False, so each one starts as False.
		Dim _b2 As Boolean = Nothing	
		If dfi.TryGetValueForPropertyAssignment("SKIP_ADDING_SECURITYGROUPS", _b2) Then
			SKIP_ADDING_SECURITYGROUPS = _b2
		End If		
		
		Dim _b3 As Boolean = Nothing	
		' EXISTINGSPOUSE is loaded before SPOUSEID and the spouse names, but the order has no
		' effect because no assignment here reads another property.
		If dfi.TryGetValueForPropertyAssignment("EXISTINGSPOUSE", _b3) Then
			EXISTINGSPOUSE = _b3
		End If		
		
		_g = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("SPOUSEID", _g) Then
			SPOUSEID = _g
		End If		
		
		_s = Nothing
		If dfi.TryGetValueForPropertyAssignment("SPOUSE_LASTNAME", _s) Then
			SPOUSE_LASTNAME = _s
		End If		
		
		_s = Nothing
		If dfi.TryGetValueForPropertyAssignment("SPOUSE_FIRSTNAME", _s) Then
			SPOUSE_FIRSTNAME = _s
		End If		
		
		_s = Nothing
		If dfi.TryGetValueForPropertyAssignment("SPOUSE_MIDDLENAME", _s) Then
			SPOUSE_MIDDLENAME = _s
		End If		
		
		_g = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("SPOUSE_TITLECODEID", _g) Then
			SPOUSE_TITLECODEID = _g
		End If		
		
		_g = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("SPOUSE_SUFFIXCODEID", _g) Then
			SPOUSE_SUFFIXCODEID = _g
		End If		
		
		_s = Nothing
		If dfi.TryGetValueForPropertyAssignment("SPOUSE_NICKNAME", _s) Then
			SPOUSE_NICKNAME = _s
		End If		
		
		_s = Nothing
		If dfi.TryGetValueForPropertyAssignment("SPOUSE_MAIDENNAME", _s) Then
			SPOUSE_MAIDENNAME = _s
		End If		
		
		o = Nothing
		dff = Nothing		
		' This works like BIRTHDATE: text goes through DataListStringValueToFuzzyDate and other
		' values are cast. A value that cannot convert throws and stops the loading of every later
		' key.
		If dfi.TryGetValue("SPOUSE_BIRTHDATE", dff) Then
			If dff IsNot Nothing Then
				o = dff.Value
				If o IsNot Nothing AndAlso o IsNot DBNull.Value Then
					If TypeOf (o) Is String Then
						SPOUSE_BIRTHDATE = DataListUtility.DataListStringValueToFuzzyDate(CStr(o))
					Else
						SPOUSE_BIRTHDATE = CType(o, FuzzyDate)
					End If
				End If
			End If
		End If

		_b = Nothing
		If dfi.TryGetValueForPropertyAssignment("SPOUSE_GENDERCODE", _b) Then
			' This is the same unchecked byte cast as GENDERCODE, into the spouse enum. A loaded 1
			' gives Male.
			SPOUSE_GENDERCODE = CType(_b, SPOUSE_GENDERCODEVALUES)
		End If		
		
		_g = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("SPOUSE_RELATIONSHIPTYPECODEID", _g) Then
			SPOUSE_RELATIONSHIPTYPECODEID = _g
		End If		
		
		_g = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("SPOUSE_RECIPROCALTYPECODEID", _g) Then
			SPOUSE_RECIPROCALTYPECODEID = _g
		End If		
		
		' Date keys share one nullable variable, which is reset before each key so one date cannot
		' leak into the next.
		_d = Nothing
		' Only a successful read assigns, so a missing SPOUSE_STARTDATE keeps whatever the field
		' already held, which is Nothing on a fresh instance.
		If dfi.TryGetValueForPropertyAssignment("SPOUSE_STARTDATE", _d) Then
			SPOUSE_STARTDATE = _d
		End If		
		
		Dim _b4 As Boolean = Nothing	
		' A loaded False replaces the True initializer. Apart from the setter, this is the only
		' way for save to send False here.
		If dfi.TryGetValueForPropertyAssignment("COPYPRIMARYINFORMATION", _b4) Then
			COPYPRIMARYINFORMATION = _b4
		End If		
		
		Dim _b5 As Boolean = Nothing	
		If dfi.TryGetValueForPropertyAssignment("PRIMARYSOFTCREDITRELATIONSHIPEXISTS", _b5) Then
			PRIMARYSOFTCREDITRELATIONSHIPEXISTS = _b5
		End If		
		
		o = Nothing
		dff = Nothing		
		' The factor is read raw so that both data-list text and boxed numbers are accepted.
		' Nothing or DBNull leaves the current factor, which is 100 on a fresh instance.
		If dfi.TryGetValue("PRIMARYSOFTCREDITMATCHFACTOR", dff) Then
			If dff IsNot Nothing Then
				o = dff.Value
				If o IsNot Nothing AndAlso o IsNot DBNull.Value Then
					If TypeOf (o) Is String Then
						' Text is parsed with DataListStringValueToDec, so "100" loads as 100.
						PRIMARYSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(CStr(o))
					Else
						' CDec converts boxed numbers, so a Double 50 becomes 50D. A non-numeric
						' value throws and leaves the rest of the fields unloaded.
						PRIMARYSOFTCREDITMATCHFACTOR = CDec(o)
					End If
				End If
			End If
		End If

		Dim _b6 As Boolean = Nothing	
		If dfi.TryGetValueForPropertyAssignment("RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", _b6) Then
			RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = _b6
		End If		
		
		o = Nothing
		dff = Nothing		
		' The rules match PRIMARYSOFTCREDITMATCHFACTOR. Text "75" gives 75, a boxed number goes
		' through CDec, and a missing value keeps 100 on a fresh instance.
		If dfi.TryGetValue("RECIPROCALSOFTCREDITMATCHFACTOR", dff) Then
			If dff IsNot Nothing Then
				o = dff.Value
				If o IsNot Nothing AndAlso o IsNot DBNull.Value Then
					If TypeOf (o) Is String Then
						RECIPROCALSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(CStr(o))
					Else
						RECIPROCALSOFTCREDITMATCHFACTOR = CDec(o)
					End If
				End If
			End If
		End If

		Dim _b7 As Boolean = Nothing	
		If dfi.TryGetValueForPropertyAssignment("EXISTINGORGANIZATION", _b7) Then
			EXISTINGORGANIZATION = _b7
		End If		
		
		_g = Guid.Empty
		' ORGANIZATIONID loads whatever EXISTINGORGANIZATION holds, so one item can carry both an
		' organization id and organization details.
		If dfi.TryGetValueForPropertyAssignment("ORGANIZATIONID", _g) Then
			ORGANIZATIONID = _g
		End If		
		
		_s = Nothing
		If dfi.TryGetValueForPropertyAssignment("ORGANIZATION_NAME", _s) Then
			ORGANIZATION_NAME = _s
		End If		
		
		_g = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("ORGANIZATION_ADDRESSTYPECODEID", _g) Then
			ORGANIZATION_ADDRESSTYPECODEID = _g
		End If		
		
		_g = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("ORGANIZATION_COUNTRYID", _g) Then
			ORGANIZATION_COUNTRYID = _g
		End If		
		
		_s = Nothing
		If dfi.TryGetValueForPropertyAssignment("ORGANIZATION_ADDRESSBLOCK", _s) Then
			ORGANIZATION_ADDRESSBLOCK = _s
		End If		
		
		_s = Nothing
		If dfi.TryGetValueForPropertyAssignment("ORGANIZATION_CITY", _s) Then
			ORGANIZATION_CITY = _s
		End If		
		
		_g = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("ORGANIZATION_STATEID", _g) Then
			ORGANIZATION_STATEID = _g
		End If		
		
		o = Nothing
		dff = Nothing		
		' This is handled like ADDRESS_POSTCODE. Any value that is neither Nothing nor DBNull ends
		' up as text in ORGANIZATION_POSTCODE.
		If dfi.TryGetValue("ORGANIZATION_POSTCODE", dff) Then
			If dff IsNot Nothing Then
				o = dff.Value
				If o IsNot Nothing AndAlso o IsNot DBNull.Value Then
					If TypeOf (o) Is String Then
						ORGANIZATION_POSTCODE = CStr(o)
					Else
						ORGANIZATION_POSTCODE = CStr(o)
					End If
				End If
			End If
		End If

		Dim _b8 As Boolean = Nothing	
		If dfi.TryGetValueForPropertyAssignment("ORGANIZATION_DONOTMAIL", _b8) Then
			ORGANIZATION_DONOTMAIL = _b8
		End If		
		
		_g = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("ORGANIZATION_DONOTMAILREASONCODEID", _g) Then
			ORGANIZATION_DONOTMAILREASONCODEID = _g
		End If		
		
		_g = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("ORGANIZATION_PHONETYPECODEID", _g) Then
			ORGANIZATION_PHONETYPECODEID = _g
		End If		
		
		_s = Nothing
		If dfi.TryGetValueForPropertyAssignment("ORGANIZATION_NUMBER", _s) Then
			ORGANIZATION_NUMBER = _s
		End If		
		
		_g = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("ORGANIZATION_RELATIONSHIPTYPECODEID", _g) Then
			ORGANIZATION_RELATIONSHIPTYPECODEID = _g
		End If		
		
		_g = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("ORGANIZATION_RECIPROCALTYPECODEID", _g) Then
			ORGANIZATION_RECIPROCALTYPECODEID = _g
		End If		
		
		_d = Nothing
		If dfi.TryGetValueForPropertyAssignment("ORGANIZATION_STARTDATE", _d) Then
			ORGANIZATION_STARTDATE = _d
		End If		
		
		_d = Nothing
		If dfi.TryGetValueForPropertyAssignment("ORGANIZATION_ENDDATE", _d) Then
			ORGANIZATION_ENDDATE = _d
		End If		
		
		Dim _b9 As Boolean = Nothing	
		If dfi.TryGetValueForPropertyAssignment("ISCONTACT", _b9) Then
			ISCONTACT = _b9
		End If		
		
		_g = Guid.Empty
		' CONTACTTYPECODEID loads whether ISCONTACT is True or False. The two are not checked
		' against each other.
		If dfi.TryGetValueForPropertyAssignment("CONTACTTYPECODEID", _g) Then
			CONTACTTYPECODEID = _g
		End If		
		
		Dim _b10 As Boolean = Nothing	
		If dfi.TryGetValueForPropertyAssignment("ISPRIMARYCONTACT", _b10) Then
			ISPRIMARYCONTACT = _b10
		End If		
		
		_s = Nothing
		If dfi.TryGetValueForPropertyAssignment("POSITION", _s) Then
			POSITION = _s
		End If		
		
		Dim _b11 As Boolean = Nothing	
		If dfi.TryGetValueForPropertyAssignment("ISMATCHINGGIFTRELATIONSHIP", _b11) Then
			ISMATCHINGGIFTRELATIONSHIP = _b11
		End If		
		
		_g = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("RECIPROCALRECOGNITIONTYPECODEID", _g) Then
			RECIPROCALRECOGNITIONTYPECODEID = _g
		End If		
		
		_g = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("PRIMARYRECOGNITIONTYPECODEID", _g) Then
			PRIMARYRECOGNITIONTYPECODEID = _g
		End If		
		
		Dim _b12 As Boolean = Nothing	
		If dfi.TryGetValueForPropertyAssignment("ADDRESS_OMITFROMVALIDATION", _b12) Then
			ADDRESS_OMITFROMVALIDATION = _b12
		End If		
		
		_s = Nothing
		' The address validation strings load as plain text, with no format or length check.
		If dfi.TryGetValueForPropertyAssignment("ADDRESS_DPC", _s) Then
			ADDRESS_DPC = _s
		End If		
		
		_s = Nothing
		If dfi.TryGetValueForPropertyAssignment("ADDRESS_CART", _s) Then
			ADDRESS_CART = _s
		End If		
		
		_s = Nothing
		If dfi.TryGetValueForPropertyAssignment("ADDRESS_LOT", _s) Then
			ADDRESS_LOT = _s
		End If		
		
		_g = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("ADDRESS_COUNTYCODEID", _g) Then
			ADDRESS_COUNTYCODEID = _g
		End If		
		
		_g = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("ADDRESS_CONGRESSIONALDISTRICTCODEID", _g) Then
			ADDRESS_CONGRESSIONALDISTRICTCODEID = _g
		End If		
		
		_d = Nothing
		' A missing validation attempt date leaves the current value, which is Nothing on a fresh
		' instance.
		If dfi.TryGetValueForPropertyAssignment("ADDRESS_LASTVALIDATIONATTEMPTDATE", _d) Then
			ADDRESS_LASTVALIDATIONATTEMPTDATE = _d
		End If		
		
		_s = Nothing
		If dfi.TryGetValueForPropertyAssignment("ADDRESS_VALIDATIONMESSAGE", _s) Then
			ADDRESS_VALIDATIONMESSAGE = _s
		End If		
		
		o = Nothing
		dff = Nothing		
		' The certification data is read raw because it may arrive as data-list text or as a
		' number. Both branches leave an Integer? in the property.
		If dfi.TryGetValue("ADDRESS_CERTIFICATIONDATA", dff) Then
			If dff IsNot Nothing Then
				o = dff.Value
				If o IsNot Nothing AndAlso o IsNot DBNull.Value Then
					If TypeOf (o) Is String Then
						' DataListStringValueToInt turns text into a number, so "3" loads as 3.
						ADDRESS_CERTIFICATIONDATA = DataListUtility.DataListStringValueToInt(CStr(o))
					Else
						' CType unboxes an Integer directly. Other numeric types are converted by
						' the usual Visual Basic rules and throw if they cannot be.
						ADDRESS_CERTIFICATIONDATA = CType(o, Integer?)
					End If
				End If
			End If
		End If

		Dim _b13 As Boolean = Nothing	
		If dfi.TryGetValueForPropertyAssignment("ORGANIZATION_OMITFROMVALIDATION", _b13) Then
			ORGANIZATION_OMITFROMVALIDATION = _b13
		End If		
		
		_s = Nothing
		If dfi.TryGetValueForPropertyAssignment("ORGANIZATION_DPC", _s) Then
			ORGANIZATION_DPC = _s
		End If		
		
		_s = Nothing
		If dfi.TryGetValueForPropertyAssignment("ORGANIZATION_CART", _s) Then
			ORGANIZATION_CART = _s
		End If		
		
		_s = Nothing
		If dfi.TryGetValueForPropertyAssignment("ORGANIZATION_LOT", _s) Then
			ORGANIZATION_LOT = _s
		End If		
		
		_g = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("ORGANIZATION_COUNTYCODEID", _g) Then
			ORGANIZATION_COUNTYCODEID = _g
		End If		
		
		_g = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("ORGANIZATION_CONGRESSIONALDISTRICTCODEID", _g) Then
			ORGANIZATION_CONGRESSIONALDISTRICTCODEID = _g
		End If		
		
		_d = Nothing
		If dfi.TryGetValueForPropertyAssignment("ORGANIZATION_LASTVALIDATIONATTEMPTDATE", _d) Then
			ORGANIZATION_LASTVALIDATIONATTEMPTDATE = _d
		End If		
		
		_s = Nothing
		If dfi.TryGetValueForPropertyAssignment("ORGANIZATION_VALIDATIONMESSAGE", _s) Then
			ORGANIZATION_VALIDATIONMESSAGE = _s
		End If		
		
		o = Nothing
		dff = Nothing		
		' The handling matches ADDRESS_CERTIFICATIONDATA. A value that cannot be cast throws, and
		' the keys after this one are then not loaded.
		If dfi.TryGetValue("ORGANIZATION_CERTIFICATIONDATA", dff) Then
			If dff IsNot Nothing Then
				o = dff.Value
				If o IsNot Nothing AndAlso o IsNot DBNull.Value Then
					If TypeOf (o) Is String Then
						ORGANIZATION_CERTIFICATIONDATA = DataListUtility.DataListStringValueToInt(CStr(o))
					Else
						ORGANIZATION_CERTIFICATIONDATA = CType(o, Integer?)
					End If
				End If
			End If
		End If

		o = Nothing
		dff = Nothing
		' When the key is absent, Nothing or DBNull, the field keeps its value. On a fresh
		' instance that is Nothing, because the public fields have no initializer.
		If dfi.TryGetValue("VALIDATIONCOUNTRIES", dff) Then
			If dff IsNot Nothing Then
				o = dff.Value
					If o IsNot Nothing AndAlso o IsNot DBNull.Value Then
						' Items is late-bound on Object, so this needs Option Strict Off, and it
						' fails at run time if the value has no Items member. Each child keeps its
						' order, and an empty Items gives an empty array, not Nothing.
						o = o.Items
						If o IsNot Nothing Then
							' The list gets one row per child item, in the order the children are
							' enumerated. Three children give three rows in that same order.
							Dim abl As New List(Of VALIDATIONCOUNTRIES_DATAITEM)
						 	' For Each casts every element to DataFormItem, so an element of any
						 	' other type throws InvalidCastException here.
						 	For Each dfi2 As XmlTypes.DataForms.DataFormItem In CType(o, IEnumerable)
						 		' Each row is a new VALIDATIONCOUNTRIES_DATAITEM, so its members
						 		' start as Nothing and stay Nothing for keys the child lacks.
						 		Dim item As New VALIDATIONCOUNTRIES_DATAITEM()
						 		item.SetValues(dfi2)
						 		abl.Add(item)
					Next
							' ToArray gives an array whose length equals the number of children
							' read. Two children give a length of two.
							o = abl.ToArray
							' The whole array is replaced, not merged. A later load with two rows
							' drops a third row kept from an earlier load.
							VALIDATIONCOUNTRIES = CType(o, VALIDATIONCOUNTRIES_DATAITEM())
						End If
				End If
			End If
		End If
		
		o = Nothing
		dff = Nothing
		If dfi.TryGetValue("ZIPLOOKUPCOUNTRIES", dff) Then
			If dff IsNot Nothing Then
				o = dff.Value
					If o IsNot Nothing AndAlso o IsNot DBNull.Value Then
						' Same late-bound Items read as VALIDATIONCOUNTRIES, with the same rules
						' on order, empty lists and replacement.
						o = o.Items
						If o IsNot Nothing Then
							' This list is built the same way as VALIDATIONCOUNTRIES, with one
							' ZIPLOOKUPCOUNTRIES_DATAITEM per child item.
							Dim abl As New List(Of ZIPLOOKUPCOUNTRIES_DATAITEM)
						 	For Each dfi2 As XmlTypes.DataForms.DataFormItem In CType(o, IEnumerable)
						 		Dim item As New ZIPLOOKUPCOUNTRIES_DATAITEM()
						 		' Each row reads only COUNTRYID and COUNTRYNAME from its child.
						 		' Any other key in the child is ignored.
						 		item.SetValues(dfi2)
						 		abl.Add(item)
					Next
							o = abl.ToArray
							' The new array replaces any earlier ZIPLOOKUPCOUNTRIES, even when it
							' has fewer rows.
							ZIPLOOKUPCOUNTRIES = CType(o, ZIPLOOKUPCOUNTRIES_DATAITEM())
						End If
				End If
			End If
		End If
		
		Dim _b14 As Boolean = Nothing	
		' A loaded False here replaces the True initializer, just as it does for
		' COPYPRIMARYINFORMATION.
		If dfi.TryGetValueForPropertyAssignment("ISSPOUSERELATIONSHIP", _b14) Then
			ISSPOUSERELATIONSHIP = _b14
		End If		
		
		Dim _b15 As Boolean = Nothing	
		If dfi.TryGetValueForPropertyAssignment("HOUSEHOLDCOPYPRIMARYCONTACTINFO", _b15) Then
			HOUSEHOLDCOPYPRIMARYCONTACTINFO = _b15
		End If		
		
		_g = Guid.Empty
		' Job category and career level load as separate Guids, with no dependency on each other
		' or on the household flag.
		If dfi.TryGetValueForPropertyAssignment("JOBCATEGORYCODEID", _g) Then
			JOBCATEGORYCODEID = _g
		End If		
		
		_g = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("CAREERLEVELCODEID", _g) Then
			CAREERLEVELCODEID = _g
		End If		
		
		_g = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("ADDRESS_INFOSOURCECODEID", _g) Then
			ADDRESS_INFOSOURCECODEID = _g
		End If		
		
		_g = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("ORGANIZATION_INFOSOURCECODEID", _g) Then
			ORGANIZATION_INFOSOURCECODEID = _g
		End If		
		
		_g = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("TITLE2CODEID", _g) Then
			' TITLE2CODEID and SUFFIX2CODEID load independently of TITLECODEID and SUFFIXCODEID.
			' An item holding only the first title leaves the second as it was.
			TITLE2CODEID = _g
		End If		
		
		_g = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("SUFFIX2CODEID", _g) Then
			SUFFIX2CODEID = _g
		End If		
		
		_g = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("SPOUSE_TITLE2CODEID", _g) Then
			SPOUSE_TITLE2CODEID = _g
		End If		
		
		_g = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("SPOUSE_SUFFIX2CODEID", _g) Then
			SPOUSE_SUFFIX2CODEID = _g
		End If		
		
		Dim _b16 As Boolean = Nothing	
		If dfi.TryGetValueForPropertyAssignment("SKIP_ADDING_SITES", _b16) Then
			SKIP_ADDING_SITES = _b16
		End If		
		
		o = Nothing
		dff = Nothing		
		' Uses the same raw-read pattern as the certification data: text goes through
		' DataListStringValueToInt and other values are cast to Integer?.
		If dfi.TryGetValue("CONSTITUENTTYPE", dff) Then
			If dff IsNot Nothing Then
				o = dff.Value
				If o IsNot Nothing AndAlso o IsNot DBNull.Value Then
					If TypeOf (o) Is String Then
						' Text goes through DataListStringValueToInt. On the other branch, a boxed
						' Integer is unboxed directly by the cast.
						CONSTITUENTTYPE = DataListUtility.DataListStringValueToInt(CStr(o))
					Else
						CONSTITUENTTYPE = CType(o, Integer?)
					End If
				End If
			End If
		End If

		Dim _b17 As Boolean = Nothing	
		If dfi.TryGetValueForPropertyAssignment("ORGANIZATION_PRIMARYSOFTCREDITRELATIONSHIPEXISTS", _b17) Then
			ORGANIZATION_PRIMARYSOFTCREDITRELATIONSHIPEXISTS = _b17
		End If		
		
		o = Nothing
		dff = Nothing		
		' The ORGANIZATION_ match factors follow the individual's path: DataListStringValueToDec
		' for text, CDec for anything else, and the current value when the key is absent.
		If dfi.TryGetValue("ORGANIZATION_PRIMARYSOFTCREDITMATCHFACTOR", dff) Then
			If dff IsNot Nothing Then
				o = dff.Value
				If o IsNot Nothing AndAlso o IsNot DBNull.Value Then
					If TypeOf (o) Is String Then
						ORGANIZATION_PRIMARYSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(CStr(o))
					Else
						ORGANIZATION_PRIMARYSOFTCREDITMATCHFACTOR = CDec(o)
					End If
				End If
			End If
		End If

		Dim _b18 As Boolean = Nothing	
		If dfi.TryGetValueForPropertyAssignment("ORGANIZATION_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", _b18) Then
			ORGANIZATION_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = _b18
		End If		
		
		o = Nothing
		dff = Nothing		
		If dfi.TryGetValue("ORGANIZATION_RECIPROCALSOFTCREDITMATCHFACTOR", dff) Then
			If dff IsNot Nothing Then
				o = dff.Value
				If o IsNot Nothing AndAlso o IsNot DBNull.Value Then
					If TypeOf (o) Is String Then
						ORGANIZATION_RECIPROCALSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(CStr(o))
					Else
						ORGANIZATION_RECIPROCALSOFTCREDITMATCHFACTOR = CDec(o)
					End If
				End If
			End If
		End If

		_g = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("ORGANIZATION_PRIMARYRECOGNITIONTYPECODEID", _g) Then
			ORGANIZATION_PRIMARYRECOGNITIONTYPECODEID = _g
		End If		
		
		_g = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("ORGANIZATION_RECIPROCALRECOGNITIONTYPECODEID", _g) Then
			' This is the last key read. If any earlier raw-read block throws, this assignment and
			' every one before it that had not yet run are skipped.
			ORGANIZATION_RECIPROCALRECOGNITIONTYPECODEID = _g
		End If		
		
	End Sub

	''' <summary>
	''' Builds a new item on every call from the property values at that moment. Later property
	''' changes do not reach an item already returned.
	''' </summary>
	Private Function BuildDataFormItemForSave() As XmlTypes.DataForms.DataFormItem
		' A new empty item is created on each call, so the only keys it holds are the ones written
		' below with a value.
		Dim dfi As New XmlTypes.DataForms.DataFormItem
	
		' _o is an Object, so each value is boxed. A Nullable with no value boxes to Nothing,
		' which is how unset Guid?, Boolean?, Integer? and DateTime? properties end up skipped.
		Dim _o As Object = Nothing
	
		' Each key string here matches the one SetValues reads, so a saved item loads back into
		' the same properties. Renaming a key on only one side breaks that round trip.
		_o = LASTNAME
		dfi.SetValueIfNotNull("LASTNAME", _o)
		
		_o = FIRSTNAME
		dfi.SetValueIfNotNull("FIRSTNAME", _o)
		
		_o = MIDDLENAME
		dfi.SetValueIfNotNull("MIDDLENAME", _o)
		
		' A TITLECODEID with no value boxes to Nothing and is left out. Any Guid it holds is
		' written.
		_o = TITLECODEID
		dfi.SetValueIfNotNull("TITLECODEID", _o)
		
		_o = SUFFIXCODEID
		dfi.SetValueIfNotNull("SUFFIXCODEID", _o)
		
		_o = NICKNAME
		dfi.SetValueIfNotNull("NICKNAME", _o)
		
		_o = MAIDENNAME
		dfi.SetValueIfNotNull("MAIDENNAME", _o)
		
		' The birth date goes out as its storage string, which the load path accepts back through
		' DataListStringValueToFuzzyDate.
		_o = BIRTHDATE.ToStorageString
		dfi.SetValueIfNotNull("BIRTHDATE", _o)
		
		' The enum value is boxed and never Nothing, so it is always written.
		_o = GENDERCODE
		dfi.SetValueIfNotNull("GENDERCODE", _o)
		
		_o = MARITALSTATUSCODEID
		dfi.SetValueIfNotNull("MARITALSTATUSCODEID", _o)
		
		_o = ADDRESS_ADDRESSTYPECODEID
		dfi.SetValueIfNotNull("ADDRESS_ADDRESSTYPECODEID", _o)
		
		_o = ADDRESS_COUNTRYID
		dfi.SetValueIfNotNull("ADDRESS_COUNTRYID", _o)
		
		_o = ADDRESS_ADDRESSBLOCK
		dfi.SetValueIfNotNull("ADDRESS_ADDRESSBLOCK", _o)
		
		_o = ADDRESS_CITY
		dfi.SetValueIfNotNull("ADDRESS_CITY", _o)
		
		_o = ADDRESS_STATEID
		dfi.SetValueIfNotNull("ADDRESS_STATEID", _o)
		
		' The postcode is written as the text held in the property, which SetValues produced with
		' CStr when it was loaded.
		_o = ADDRESS_POSTCODE
		dfi.SetValueIfNotNull("ADDRESS_POSTCODE", _o)
		
		' A Boolean? boxes to True or False when it has a value. With the False initializers,
		' these flag keys are normally present in every saved item.
		_o = ADDRESS_DONOTMAIL
		dfi.SetValueIfNotNull("ADDRESS_DONOTMAIL", _o)
		
		_o = ADDRESS_DONOTMAILREASONCODEID
		dfi.SetValueIfNotNull("ADDRESS_DONOTMAILREASONCODEID", _o)
		
		_o = PHONE_PHONETYPECODEID
		dfi.SetValueIfNotNull("PHONE_PHONETYPECODEID", _o)
		
		_o = PHONE_NUMBER
		dfi.SetValueIfNotNull("PHONE_NUMBER", _o)
		
		_o = EMAILADDRESS_EMAILADDRESSTYPECODEID
		dfi.SetValueIfNotNull("EMAILADDRESS_EMAILADDRESSTYPECODEID", _o)
		
		_o = EMAILADDRESS_EMAILADDRESS
		dfi.SetValueIfNotNull("EMAILADDRESS_EMAILADDRESS", _o)
		
		_o = SKIP_ADDING_SECURITYGROUPS
		dfi.SetValueIfNotNull("SKIP_ADDING_SECURITYGROUPS", _o)
		
		_o = EXISTINGSPOUSE
		dfi.SetValueIfNotNull("EXISTINGSPOUSE", _o)
		
		_o = SPOUSEID
		dfi.SetValueIfNotNull("SPOUSEID", _o)
		
		_o = SPOUSE_LASTNAME
		dfi.SetValueIfNotNull("SPOUSE_LASTNAME", _o)
		
		_o = SPOUSE_FIRSTNAME
		dfi.SetValueIfNotNull("SPOUSE_FIRSTNAME", _o)
		
		_o = SPOUSE_MIDDLENAME
		dfi.SetValueIfNotNull("SPOUSE_MIDDLENAME", _o)
		
		_o = SPOUSE_TITLECODEID
		dfi.SetValueIfNotNull("SPOUSE_TITLECODEID", _o)
		
		_o = SPOUSE_SUFFIXCODEID
		dfi.SetValueIfNotNull("SPOUSE_SUFFIXCODEID", _o)
		
		_o = SPOUSE_NICKNAME
		dfi.SetValueIfNotNull("SPOUSE_NICKNAME", _o)
		
		_o = SPOUSE_MAIDENNAME
		dfi.SetValueIfNotNull("SPOUSE_MAIDENNAME", _o)
		
		' The spouse birth date is written in storage-string form even when no spouse data was
		' loaded, because the field starts with a value.
		_o = SPOUSE_BIRTHDATE.ToStorageString
		dfi.SetValueIfNotNull("SPOUSE_BIRTHDATE", _o)
		
		' This is always written, because the spouse enum cannot be Nothing. An untouched instance
		' sends Unknown.
		_o = SPOUSE_GENDERCODE
		dfi.SetValueIfNotNull("SPOUSE_GENDERCODE", _o)
		
		_o = SPOUSE_RELATIONSHIPTYPECODEID
		dfi.SetValueIfNotNull("SPOUSE_RELATIONSHIPTYPECODEID", _o)
		
		_o = SPOUSE_RECIPROCALTYPECODEID
		dfi.SetValueIfNotNull("SPOUSE_RECIPROCALTYPECODEID", _o)
		
		' This is written only when a start date was loaded or set.
		_o = SPOUSE_STARTDATE
		dfi.SetValueIfNotNull("SPOUSE_STARTDATE", _o)
		
		' With its True initializer, this key is sent as True unless it was loaded or set to
		' something else.
		_o = COPYPRIMARYINFORMATION
		dfi.SetValueIfNotNull("COPYPRIMARYINFORMATION", _o)
		
		_o = PRIMARYSOFTCREDITRELATIONSHIPEXISTS
		dfi.SetValueIfNotNull("PRIMARYSOFTCREDITRELATIONSHIPEXISTS", _o)
		
		' The Decimal is always non-null and always written; an untouched instance sends 100.
		_o = PRIMARYSOFTCREDITMATCHFACTOR
		dfi.SetValueIfNotNull("PRIMARYSOFTCREDITMATCHFACTOR", _o)
		
		_o = RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
		dfi.SetValueIfNotNull("RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", _o)
		
		' Like the primary factor, this Decimal is present in every saved item.
		_o = RECIPROCALSOFTCREDITMATCHFACTOR
		dfi.SetValueIfNotNull("RECIPROCALSOFTCREDITMATCHFACTOR", _o)
		
		_o = EXISTINGORGANIZATION
		dfi.SetValueIfNotNull("EXISTINGORGANIZATION", _o)
		
		' ORGANIZATIONID is written whenever it has a value, whatever EXISTINGORGANIZATION holds.
		_o = ORGANIZATIONID
		dfi.SetValueIfNotNull("ORGANIZATIONID", _o)
		
		_o = ORGANIZATION_NAME
		dfi.SetValueIfNotNull("ORGANIZATION_NAME", _o)
		
		_o = ORGANIZATION_ADDRESSTYPECODEID
		dfi.SetValueIfNotNull("ORGANIZATION_ADDRESSTYPECODEID", _o)
		
		_o = ORGANIZATION_COUNTRYID
		dfi.SetValueIfNotNull("ORGANIZATION_COUNTRYID", _o)
		
		_o = ORGANIZATION_ADDRESSBLOCK
		dfi.SetValueIfNotNull("ORGANIZATION_ADDRESSBLOCK", _o)
		
		_o = ORGANIZATION_CITY
		dfi.SetValueIfNotNull("ORGANIZATION_CITY", _o)
		
		_o = ORGANIZATION_STATEID
		dfi.SetValueIfNotNull("ORGANIZATION_STATEID", _o)
		
		_o = ORGANIZATION_POSTCODE
		dfi.SetValueIfNotNull("ORGANIZATION_POSTCODE", _o)
		
		_o = ORGANIZATION_DONOTMAIL
		dfi.SetValueIfNotNull("ORGANIZATION_DONOTMAIL", _o)
		
		_o = ORGANIZATION_DONOTMAILREASONCODEID
		dfi.SetValueIfNotNull("ORGANIZATION_DONOTMAILREASONCODEID", _o)
		
		_o = ORGANIZATION_PHONETYPECODEID
		dfi.SetValueIfNotNull("ORGANIZATION_PHONETYPECODEID", _o)
		
		_o = ORGANIZATION_NUMBER
		dfi.SetValueIfNotNull("ORGANIZATION_NUMBER", _o)
		
		_o = ORGANIZATION_RELATIONSHIPTYPECODEID
		dfi.SetValueIfNotNull("ORGANIZATION_RELATIONSHIPTYPECODEID", _o)
		
		_o = ORGANIZATION_RECIPROCALTYPECODEID
		dfi.SetValueIfNotNull("ORGANIZATION_RECIPROCALTYPECODEID", _o)
		
		' Each organization date is written only when it has a value, so an end date can be sent
		' without a start date.
		_o = ORGANIZATION_STARTDATE
		dfi.SetValueIfNotNull("ORGANIZATION_STARTDATE", _o)
		
		_o = ORGANIZATION_ENDDATE
		dfi.SetValueIfNotNull("ORGANIZATION_ENDDATE", _o)
		
		_o = ISCONTACT
		dfi.SetValueIfNotNull("ISCONTACT", _o)
		
		_o = CONTACTTYPECODEID
		dfi.SetValueIfNotNull("CONTACTTYPECODEID", _o)
		
		_o = ISPRIMARYCONTACT
		dfi.SetValueIfNotNull("ISPRIMARYCONTACT", _o)
		
		_o = POSITION
		dfi.SetValueIfNotNull("POSITION", _o)
		
		_o = ISMATCHINGGIFTRELATIONSHIP
		dfi.SetValueIfNotNull("ISMATCHINGGIFTRELATIONSHIP", _o)
		
		_o = RECIPROCALRECOGNITIONTYPECODEID
		dfi.SetValueIfNotNull("RECIPROCALRECOGNITIONTYPECODEID", _o)
		
		_o = PRIMARYRECOGNITIONTYPECODEID
		dfi.SetValueIfNotNull("PRIMARYRECOGNITIONTYPECODEID", _o)
		
		_o = ADDRESS_OMITFROMVALIDATION
		dfi.SetValueIfNotNull("ADDRESS_OMITFROMVALIDATION", _o)
		
		_o = ADDRESS_DPC
		dfi.SetValueIfNotNull("ADDRESS_DPC", _o)
		
		_o = ADDRESS_CART
		dfi.SetValueIfNotNull("ADDRESS_CART", _o)
		
		_o = ADDRESS_LOT
		dfi.SetValueIfNotNull("ADDRESS_LOT", _o)
		
		_o = ADDRESS_COUNTYCODEID
		dfi.SetValueIfNotNull("ADDRESS_COUNTYCODEID", _o)
		
		_o = ADDRESS_CONGRESSIONALDISTRICTCODEID
		dfi.SetValueIfNotNull("ADDRESS_CONGRESSIONALDISTRICTCODEID", _o)
		
		_o = ADDRESS_LASTVALIDATIONATTEMPTDATE
		dfi.SetValueIfNotNull("ADDRESS_LASTVALIDATIONATTEMPTDATE", _o)
		
		_o = ADDRESS_VALIDATIONMESSAGE
		dfi.SetValueIfNotNull("ADDRESS_VALIDATIONMESSAGE", _o)
		
		' The 0 initializer makes this key present even when no certification data was loaded.
		_o = ADDRESS_CERTIFICATIONDATA
		dfi.SetValueIfNotNull("ADDRESS_CERTIFICATIONDATA", _o)
		
		_o = ORGANIZATION_OMITFROMVALIDATION
		dfi.SetValueIfNotNull("ORGANIZATION_OMITFROMVALIDATION", _o)
		
		_o = ORGANIZATION_DPC
		dfi.SetValueIfNotNull("ORGANIZATION_DPC", _o)
		
		_o = ORGANIZATION_CART
		dfi.SetValueIfNotNull("ORGANIZATION_CART", _o)
		
		_o = ORGANIZATION_LOT
		dfi.SetValueIfNotNull("ORGANIZATION_LOT", _o)
		
		_o = ORGANIZATION_COUNTYCODEID
		dfi.SetValueIfNotNull("ORGANIZATION_COUNTYCODEID", _o)
		
		_o = ORGANIZATION_CONGRESSIONALDISTRICTCODEID
		dfi.SetValueIfNotNull("ORGANIZATION_CONGRESSIONALDISTRICTCODEID", _o)
		
		_o = ORGANIZATION_LASTVALIDATIONATTEMPTDATE
		dfi.SetValueIfNotNull("ORGANIZATION_LASTVALIDATIONATTEMPTDATE", _o)
		
		_o = ORGANIZATION_VALIDATIONMESSAGE
		dfi.SetValueIfNotNull("ORGANIZATION_VALIDATIONMESSAGE", _o)
		
		' This is written as 0 on an untouched instance, matching ADDRESS_CERTIFICATIONDATA.
		_o = ORGANIZATION_CERTIFICATIONDATA
		dfi.SetValueIfNotNull("ORGANIZATION_CERTIFICATIONDATA", _o)
		
		' ISSPOUSERELATIONSHIP is sent as True on an untouched instance.
		_o = ISSPOUSERELATIONSHIP
		dfi.SetValueIfNotNull("ISSPOUSERELATIONSHIP", _o)
		
		_o = HOUSEHOLDCOPYPRIMARYCONTACTINFO
		dfi.SetValueIfNotNull("HOUSEHOLDCOPYPRIMARYCONTACTINFO", _o)
		
		_o = JOBCATEGORYCODEID
		dfi.SetValueIfNotNull("JOBCATEGORYCODEID", _o)
		
		_o = CAREERLEVELCODEID
		dfi.SetValueIfNotNull("CAREERLEVELCODEID", _o)
		
		_o = ADDRESS_INFOSOURCECODEID
		dfi.SetValueIfNotNull("ADDRESS_INFOSOURCECODEID", _o)
		
		_o = ORGANIZATION_INFOSOURCECODEID
		dfi.SetValueIfNotNull("ORGANIZATION_INFOSOURCECODEID", _o)
		
		_o = TITLE2CODEID
		dfi.SetValueIfNotNull("TITLE2CODEID", _o)
		
		_o = SUFFIX2CODEID
		dfi.SetValueIfNotNull("SUFFIX2CODEID", _o)
		
		_o = SPOUSE_TITLE2CODEID
		dfi.SetValueIfNotNull("SPOUSE_TITLE2CODEID", _o)
		
		_o = SPOUSE_SUFFIX2CODEID
		dfi.SetValueIfNotNull("SPOUSE_SUFFIX2CODEID", _o)
		
		' No CONSTITUENTTYPE key follows here, although SetValues reads one at this point. A
		' CONSTITUENTTYPE held by the instance is not part of the saved item.
		_o = SKIP_ADDING_SITES
		dfi.SetValueIfNotNull("SKIP_ADDING_SITES", _o)
		
		_o = ORGANIZATION_PRIMARYSOFTCREDITRELATIONSHIPEXISTS
		dfi.SetValueIfNotNull("ORGANIZATION_PRIMARYSOFTCREDITRELATIONSHIPEXISTS", _o)
		
		' The organization factors are always written too, so an untouched instance sends 100 for
		' each.
		_o = ORGANIZATION_PRIMARYSOFTCREDITMATCHFACTOR
		dfi.SetValueIfNotNull("ORGANIZATION_PRIMARYSOFTCREDITMATCHFACTOR", _o)
		
		_o = ORGANIZATION_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
		dfi.SetValueIfNotNull("ORGANIZATION_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", _o)
		
		_o = ORGANIZATION_RECIPROCALSOFTCREDITMATCHFACTOR
		dfi.SetValueIfNotNull("ORGANIZATION_RECIPROCALSOFTCREDITMATCHFACTOR", _o)
		
		_o = ORGANIZATION_PRIMARYRECOGNITIONTYPECODEID
		dfi.SetValueIfNotNull("ORGANIZATION_PRIMARYRECOGNITIONTYPECODEID", _o)
		
		_o = ORGANIZATION_RECIPROCALRECOGNITIONTYPECODEID
		dfi.SetValueIfNotNull("ORGANIZATION_RECIPROCALRECOGNITIONTYPECODEID", _o)
		
		' Only scalar properties are written. The VALIDATIONCOUNTRIES and ZIPLOOKUPCOUNTRIES
		' arrays filled by SetValues are not part of the saved item.
		Return dfi
	End Function

	''' <summary>
	''' Routes the base class's item loading into SetValues, so both entry points share one set of
	''' field rules.
	''' </summary>
	Public Overrides Sub SetValuesFromDataFormItem( ByVal dataFormItem As XmlTypes.DataForms.DataFormItem )
		' Because SetValues merges, calling this on an instance that is already loaded keeps the
		' values for keys the new item lacks.
		SetValues(dataFormItem)
	End Sub

#End Region	' Instance Methods

#Region " Inner Types "

	''' <summary>
	''' One row of the VALIDATIONCOUNTRIES list, built from one child item. Both members are
	''' nullable, so keys absent from the row stay Nothing.
	''' </summary>
	Public NotInheritable Class VALIDATIONCOUNTRIES_DATAITEM
		''' <summary>
		''' This starts as Nothing, and only a successful COUNTRYID read gives it a value.
		''' </summary>
		Private _COUNTRYID As Guid?
		''' <summary>
		''' Unlike the outer flags, this Boolean? has no initializer. A row without BROWSABLE keeps
		''' Nothing, and its save leaves the key out.
		''' </summary>
		Private _BROWSABLE As Boolean?

		Public Property COUNTRYID() As Guid? 
			Get 
				Return _COUNTRYID
			End Get
			Set(ByVal value As Guid?)
				_COUNTRYID = value
			End Set
		End Property

		Public Property BROWSABLE() As Boolean? 
			Get 
				Return _BROWSABLE
			End Get
			Set(ByVal value As Boolean?)
				_BROWSABLE = value
			End Set
		End Property


		''' <summary>
		''' In this class it is called from the outer SetValues loop, once for each child item.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As XmlTypes.DataForms.DataFormItem)
			Dim o As Object = Nothing
			Dim dff As XmlTypes.DataForms.DataFormFieldValue = Nothing
		
			Dim _g As Guid = Guid.Empty	
			' The Guid goes through a non-nullable local, as in the outer class, so a successful
			' read always gives COUNTRYID a value.
			If dfi.TryGetValueForPropertyAssignment("COUNTRYID", _g) Then
				COUNTRYID = _g
			End If		
			
			' Nothing for a Boolean is False, so the local starts as False. BROWSABLE still
			' changes only on a successful read.
			Dim _b20 As Boolean = Nothing	
			If dfi.TryGetValueForPropertyAssignment("BROWSABLE", _b20) Then
				BROWSABLE = _b20
			End If		
			
		End Sub		
		
		''' <summary>
		''' Writes only the non-Nothing members of the row into a new item on each call.
		''' </summary>
		Friend Function BuildDataFormItemForSave() As XmlTypes.DataForms.DataFormItem
			' The new item holds COUNTRYID and BROWSABLE only when each has a value, so a row with
			' neither gives an item with no keys.
			Dim dfi As New XmlTypes.DataForms.DataFormItem
	
			Dim _o As Object = Nothing
	
			_o = COUNTRYID
			dfi.SetValueIfNotNull("COUNTRYID", _o)
			
			_o = BROWSABLE
			dfi.SetValueIfNotNull("BROWSABLE", _o)
			
			' The item is returned even when it is empty. This function never returns Nothing.
			Return dfi
		End Function

	End Class

	''' <summary>
	''' One row of the ZIPLOOKUPCOUNTRIES list, built from one child item. Absent keys leave
	''' COUNTRYID and COUNTRYNAME as Nothing.
	''' </summary>
	Public NotInheritable Class ZIPLOOKUPCOUNTRIES_DATAITEM
		''' <summary>
		''' The nullable Guid and the String both start as Nothing, so a row built from an empty
		''' child has neither value.
		''' </summary>
		Private _COUNTRYID As Guid?
		Private _COUNTRYNAME As String

		Public Property COUNTRYID() As Guid? 
			Get 
				Return _COUNTRYID
			End Get
			Set(ByVal value As Guid?)
				_COUNTRYID = value
			End Set
		End Property

		Public Property COUNTRYNAME() As String 
			Get 
				Return _COUNTRYNAME
			End Get
			Set(ByVal value As String)
				_COUNTRYNAME = value
			End Set
		End Property


		''' <summary>
		''' In this class it is called from the outer SetValues loop, once for each child item.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As XmlTypes.DataForms.DataFormItem)
			Dim o As Object = Nothing
			Dim dff As XmlTypes.DataForms.DataFormFieldValue = Nothing
		
			Dim _s As String = Nothing
			Dim _g As Guid = Guid.Empty	
			' A successful read stores a Guid with a value, by way of the non-nullable local.
			If dfi.TryGetValueForPropertyAssignment("COUNTRYID", _g) Then
				COUNTRYID = _g
			End If		
			
			_s = Nothing
			' The country name is stored exactly as read, with no trimming.
			If dfi.TryGetValueForPropertyAssignment("COUNTRYNAME", _s) Then
				COUNTRYNAME = _s
			End If		
			
			Dim _d As DateTime?
		End Sub		
		
		''' <summary>
		''' Writes only the non-Nothing members of the row into a new item on each call.
		''' </summary>
		Friend Function BuildDataFormItemForSave() As XmlTypes.DataForms.DataFormItem
			' Each call builds a fresh item. COUNTRYNAME is left out of it while the property is
			' Nothing.
			Dim dfi As New XmlTypes.DataForms.DataFormItem
	
			Dim _o As Object = Nothing
	
			_o = COUNTRYID
			dfi.SetValueIfNotNull("COUNTRYID", _o)
			
			_o = COUNTRYNAME
			dfi.SetValueIfNotNull("COUNTRYNAME", _o)
			
			' This never returns Nothing. A row with no values yields an item with no keys.
			Return dfi
		End Function

	End Class

#End Region	' Inner Types

End Class
End Namespace

' Holds one constituent batch row as typed fields and converts it to and from the generic
' DataFormItem name/value form. Loading goes through SetValues, which each data-taking constructor
' and the SetValuesFromDataFormItem override call. SetValues reads each field by its string key
' and builds the nested PHONES_DATAITEM, CONSTITUENCY_DATAITEM, INTEREST_DATAITEM,
' EDUCATIONALMAJOR_DATAITEM and EDUCATIONALMINOR_DATAITEM arrays from child items. Saving runs the
' other way, through ToDataFormItem and BuildDataFormItemForSave, which call into each child
' class. The read and write key strings must stay identical, or a value that loads will not save
' back under the same name.
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.ConstituentBatchRow
	''' <summary>
	''' Each instance is a mutable container for one row's values. All state lives in the backing
	''' fields below, and the properties add no checks. Nothing here validates combinations of
	''' values, such as an organization that also carries spouse or birth data. The enum and Decimal
	''' fields always hold a value, while the nullable, String and array fields start as Nothing
	''' until a load or a caller sets them.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentBatchRowEditForm3Data
		Inherits Eltelix.DorveTec.WebAPI.EditFormData

		''' <summary>
		''' Starts at Individual, the enum's zero member, on every new instance. An enum boxes to a
		''' non-null object, so this field never reaches the save call as Nothing, even if no load
		''' ever set it.
		''' </summary>
		Private _ISORGANIZATION As ConstituentBatchRowEditForm3Data.ISORGANIZATIONVALUES
		''' <summary>
		''' String fields start as Nothing and change only when a load finds their key or a caller
		''' assigns them, so Nothing means "not supplied" rather than an empty text.
		''' </summary>
		Private _KEYNAME As String
		Private _FIRSTNAME As String
		Private _MIDDLENAME As String
		Private _MAIDENNAME As String
		Private _NICKNAME As String
		''' <summary>
		''' Code and record references are Nullable(Of Guid), and Nothing means the load supplied no
		''' value. SetValues reads into a plain Guid first, so a successful lookup always leaves
		''' HasValue True.
		''' </summary>
		Private _TITLECODEID As System.Nullable(Of System.Guid)
		Private _SUFFIXCODEID As System.Nullable(Of System.Guid)
		''' <summary>
		''' FuzzyDate fields load in one of two ways: a string is parsed through DataListUtility,
		''' and anything else is cast directly. They are saved in their ToStorageString form, not as
		''' the object itself.
		''' </summary>
		Private _BIRTHDATE As FuzzyDate
		Private _GENDERCODE As ConstituentBatchRowEditForm3Data.GENDERCODEVALUES
		Private _WEBADDRESS As String
		Private _INDUSTRYCODEID As System.Nullable(Of System.Guid)
		Private _PARENTCORPID As System.Nullable(Of System.Guid)
		Private _NUMEMPLOYEES As System.Nullable(Of Integer)
		Private _NUMSUBSIDIARIES As System.Nullable(Of Integer)
		''' <summary>
		''' The ADDRESS_ prefix groups the main address columns. Each one maps to a DataFormItem key
		''' with exactly the same name, prefix included, both when loading and when saving.
		''' </summary>
		Private _ADDRESS_ADDRESSTYPECODEID As System.Nullable(Of System.Guid)
		Private _ADDRESS_COUNTRYID As System.Nullable(Of System.Guid)
		Private _ADDRESS_ADDRESSBLOCK As String
		Private _ADDRESS_CITY As String
		Private _ADDRESS_STATEID As System.Nullable(Of System.Guid)
		Private _ADDRESS_POSTCODE As String
		Private _ADDRESS_DONOTMAIL As System.Nullable(Of Boolean)
		Private _ADDRESS_COUNTYCODEID As System.Nullable(Of System.Guid)
		Private _ADDRESS_OMITFROMVALIDATION As System.Nullable(Of Boolean)
		Private _ADDRESS_CONGRESSIONALDISTRICTCODEID As System.Nullable(Of System.Guid)
		Private _ADDRESS_STATEHOUSEDISTRICTCODEID As System.Nullable(Of System.Guid)
		Private _ADDRESS_STATESENATEDISTRICTCODEID As System.Nullable(Of System.Guid)
		Private _ADDRESS_LOCALPRECINCTCODEID As System.Nullable(Of System.Guid)
		Private _ADDRESS_INFOSOURCECODEID As System.Nullable(Of System.Guid)
		Private _ADDRESS_REGIONCODEID As System.Nullable(Of System.Guid)
		''' <summary>
		''' This is read into a Date? local and passed on in whatever nullable state the lookup
		''' leaves that local. Every other scalar type here goes through a non-nullable local first.
		''' </summary>
		Private _ADDRESS_LASTVALIDATIONATTEMPTDATE As System.Nullable(Of Date)
		Private _ADDRESS_VALIDATIONMESSAGE As String
		''' <summary>
		''' Integer fields like this one use the string-or-cast read, not the typed lookup. A String
		''' value goes through DataListStringValueToInt, and any other non-DBNull value is cast to
		''' Nullable(Of Integer).
		''' </summary>
		Private _ADDRESS_CERTIFICATIONDATA As System.Nullable(Of Integer)
		''' <summary>
		''' This is a public field, not a property, so callers can replace or change the array
		''' directly. When a load carries PHONES items, SetValues swaps in a whole new array.
		''' BuildDataFormItemForSave turns each entry into a child item, in array order.
		''' </summary>
		Public PHONES As ConstituentBatchRowEditForm3Data.PHONES_DATAITEM()
		''' <summary>
		''' The single e-mail address is kept as a type code and a text value. Both are read and
		''' written independently, and nothing requires one whenever the other is present.
		''' </summary>
		Private _EMAILADDRESS_EMAILADDRESSTYPECODEID As System.Nullable(Of System.Guid)
		Private _EMAILADDRESS_EMAILADDRESS As String
		Private _CUSTOMIDENTIFIER As String
		''' <summary>
		''' Uses the same string-or-cast read as the other Integer fields. For example, a boxed
		''' Integer 3 gives SEQUENCE = 3 directly, while the text form is handed to DataListUtility.
		''' </summary>
		Private _SEQUENCE As System.Nullable(Of Integer)
		Private _ADDRESS_CART As String
		Private _ADDRESS_DPC As String
		Private _ADDRESS_LOT As String
		''' <summary>
		''' MonthDay fields load like FuzzyDate ones: strings go through
		''' DataListStringValueToMonthDay, other objects are cast. On save they are passed as
		''' ToStorageString.
		''' </summary>
		Private _ADDRESS_STARTDATE As MonthDay
		Private _ADDRESS_ENDDATE As MonthDay
		''' <summary>
		''' The addressee and salutation formats each carry a type code and a function reference.
		''' All four are plain Guid lookups, with no check that a type and its function belong
		''' together.
		''' </summary>
		Private _PRIMARYADDRESSEE_NAMEFORMATTYPECODEID As System.Nullable(Of System.Guid)
		Private _PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID As System.Nullable(Of System.Guid)
		Private _PRIMARYSALUTATION_NAMEFORMATTYPECODEID As System.Nullable(Of System.Guid)
		Private _PRIMARYSALUTATION_NAMEFORMATFUNCTIONID As System.Nullable(Of System.Guid)
		''' <summary>
		''' ISDECEASED and DECEASEDDATE load and save independently. Nothing here stops a date from
		''' being kept when the flag is False or absent.
		''' </summary>
		Private _ISDECEASED As System.Nullable(Of Boolean)
		Private _DECEASEDDATE As FuzzyDate
		''' <summary>
		''' The EDUCATIONALHISTORY_ fields describe a single education record flattened into this
		''' row. They are not a collection; only the major and minor lists further down repeat.
		''' </summary>
		Private _EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID As System.Nullable(Of System.Guid)
		Private _EDUCATIONALHISTORY_ISPRIMARYRECORD As System.Nullable(Of Boolean)
		Private _EDUCATIONALHISTORY_EDUCATIONALHISTORYTYPECODEID As System.Nullable(Of System.Guid)
		Private _EDUCATIONALHISTORY_EDUCATIONALHISTORYSTATUSCODEID As System.Nullable(Of System.Guid)
		''' <summary>
		''' This is an enum with Unknown as its zero member, so a new instance reports Unknown
		''' rather than "not supplied". It is always passed to the save item as a value.
		''' </summary>
		Private _EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE As ConstituentBatchRowEditForm3Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES
		Private _EDUCATIONALHISTORY_CLASSOF As System.Nullable(Of Integer)
		Private _EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID As System.Nullable(Of System.Guid)
		''' <summary>
		''' This is a plain Decimal, not a nullable one. A new instance holds 0, and a load without
		''' EDUCATIONALHISTORY_GPA leaves it at 0. Save always hands over a number, so after a round
		''' trip an absent GPA and a GPA of 0 look the same.
		''' </summary>
		Private _EDUCATIONALHISTORY_GPA As Decimal
		Private _EDUCATIONALHISTORY_STARTDATE As FuzzyDate
		Private _EDUCATIONALHISTORY_ENDDATE As FuzzyDate
		Private _EDUCATIONALHISTORY_KNOWNNAME As String
		Private _EDUCATIONALHISTORY_FRATERNITY As String
		''' <summary>
		''' Spouse data is kept both as a reference (SPOUSEID) and as name fields. Both sets load
		''' and save side by side, and this class does not require either.
		''' </summary>
		Private _SPOUSEID As System.Nullable(Of System.Guid)
		Private _SPOUSE_RELATIONSHIPTYPECODEID As System.Nullable(Of System.Guid)
		Private _SPOUSE_RECIPROCALTYPECODEID As System.Nullable(Of System.Guid)
		Private _SPOUSE_KEYNAME As String
		Private _SPOUSE_FIRSTNAME As String
		Private _SPOUSE_MIDDLENAME As String
		Private _SPOUSE_MAIDENNAME As String
		Private _SPOUSE_NICKNAME As String
		Private _SPOUSE_TITLECODEID As System.Nullable(Of System.Guid)
		Private _SPOUSE_SUFFIXCODEID As System.Nullable(Of System.Guid)
		Private _SPOUSE_GENDERCODE As ConstituentBatchRowEditForm3Data.SPOUSE_GENDERCODEVALUES
		Private _SPOUSE_BIRTHDATE As FuzzyDate
		Private _SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID As System.Nullable(Of System.Guid)
		Private _SPOUSE_EMAILADDRESS_EMAILADDRESS As String
		''' <summary>
		''' Three-state flags: Nothing when the load had no key, otherwise True or False. An unset
		''' flag boxes to Nothing on save instead of defaulting to False.
		''' </summary>
		Private _SPOUSE_COPY_ADDRESS As System.Nullable(Of Boolean)
		Private _SPOUSE_COPY_PHONENUMBER As System.Nullable(Of Boolean)
		Private _SPOUSE_COPY_EMAILADDRESS As System.Nullable(Of Boolean)
		''' <summary>
		''' The PRIMARYBUSINESS_ fields mirror the row's own organization, address, phone and e-mail
		''' fields under a prefix. Each is read and written under its full prefixed key.
		''' </summary>
		Private _PRIMARYBUSINESSID As System.Nullable(Of System.Guid)
		Private _PRIMARYBUSINESS_RELATIONSHIPTYPECODEID As System.Nullable(Of System.Guid)
		Private _PRIMARYBUSINESS_RECIPROCALTYPECODEID As System.Nullable(Of System.Guid)
		Private _PRIMARYBUSINESS_KEYNAME As String
		Private _PRIMARYBUSINESS_PHONE_PHONETYPECODEID As System.Nullable(Of System.Guid)
		Private _PRIMARYBUSINESS_PHONE_NUMBER As String
		Private _PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID As System.Nullable(Of System.Guid)
		Private _PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS As String
		Private _PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID As System.Nullable(Of System.Guid)
		Private _PRIMARYBUSINESS_ADDRESS_COUNTRYID As System.Nullable(Of System.Guid)
		Private _PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK As String
		Private _PRIMARYBUSINESS_ADDRESS_CITY As String
		Private _PRIMARYBUSINESS_ADDRESS_STATEID As System.Nullable(Of System.Guid)
		Private _PRIMARYBUSINESS_ADDRESS_POSTCODE As String
		Private _PRIMARYBUSINESS_ADDRESS_CART As String
		Private _PRIMARYBUSINESS_ADDRESS_DPC As String
		Private _PRIMARYBUSINESS_ADDRESS_LOT As String
		Private _PRIMARYBUSINESS_ADDRESS_DONOTMAIL As System.Nullable(Of Boolean)
		Private _PRIMARYBUSINESS_INDUSTRYCODEID As System.Nullable(Of System.Guid)
		Private _PRIMARYBUSINESS_NUMEMPLOYEES As System.Nullable(Of Integer)
		Private _PRIMARYBUSINESS_NUMSUBSIDIARIES As System.Nullable(Of Integer)
		Private _PRIMARYBUSINESS_WEBADDRESS As String
		Private _PRIMARYBUSINESS_PARENTCORPID As System.Nullable(Of System.Guid)
		''' <summary>
		''' Public array fields for the repeated child rows. Like PHONES, each is Nothing until
		''' loaded or assigned, and a load replaces the whole array rather than merging entries into
		''' it.
		''' </summary>
		Public CONSTITUENCY As ConstituentBatchRowEditForm3Data.CONSTITUENCY_DATAITEM()
		Public INTEREST As ConstituentBatchRowEditForm3Data.INTEREST_DATAITEM()
		Public EDUCATIONALMAJOR As ConstituentBatchRowEditForm3Data.EDUCATIONALMAJOR_DATAITEM()
		Public EDUCATIONALMINOR As ConstituentBatchRowEditForm3Data.EDUCATIONALMINOR_DATAITEM()
		''' <summary>
		''' Read and written like the other Guid references; it is the last key handled by both
		''' SetValues and BuildDataFormItemForSave.
		''' </summary>
		Private _CONSTIT_SECURITY_ATTRIBUTEID As System.Nullable(Of System.Guid)

		''' <summary>
		''' Creates a new instance of the ConstituentBatchRowEditForm3Data class.
		''' </summary>
		Public Sub New()
			' Passes Nothing to the base constructor in the place where the load constructor
			' passes request.RecordID. The result is an instance whose fields all keep their
			' defaults until set.
			MyBase.New(Nothing)
		End Sub

		Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
			' Reads request.RecordID before anything else, so request must not be Nothing; reply,
			' on the other hand, may be Nothing.
			MyBase.New(request.RecordID)

			' A missing reply, or a reply without a DataFormItem, leaves every field at its
			' default instead of failing. The instance is still tied to the request's record.
			If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
				Me.SetValues(reply.DataFormItem)
			End If
		End Sub

		''' <summary>
		''' Creates a new instance of the ConstituentBatchRowEditForm3Data class and initializes its values from a DataFormItem object.
		''' </summary>
		Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			' A Nothing item simply gives a default-valued instance. This overload passes no
			' record identifier to the base class.
			If dfi IsNot Nothing Then
				Me.SetValues(dfi)
			End If
		End Sub

		''' <summary>
		''' Creates a new instance of the ConstituentBatchRowEditForm3Data class and initializes its values from a DataFormItem xml string.
		''' </summary>
		Public Sub New(ByVal dataFormItemXml As String)
			' Calls the string overload of SetValuesFromDataFormItem. That overload is declared on
			' EditFormData, not here; this class only overrides the DataFormItem overload.
			Me.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub

		''' <summary>
		''' Like every scalar property in this class, this is a bare pass-through to its backing
		''' field, with no validation or change notice. Setting it affects only what
		''' BuildDataFormItemForSave reads later.
		''' </summary>
		Public Property [ISORGANIZATION]() As ConstituentBatchRowEditForm3Data.ISORGANIZATIONVALUES
			Get
				Return Me._ISORGANIZATION
			End Get
			Set(Value As ConstituentBatchRowEditForm3Data.ISORGANIZATIONVALUES)
				Me._ISORGANIZATION = Value
			End Set
		End Property

		Public Property [KEYNAME]() As String
			Get
				Return Me._KEYNAME
			End Get
			Set(Value As String)
				Me._KEYNAME = Value
			End Set
		End Property

		Public Property [FIRSTNAME]() As String
			Get
				Return Me._FIRSTNAME
			End Get
			Set(Value As String)
				Me._FIRSTNAME = Value
			End Set
		End Property

		Public Property [MIDDLENAME]() As String
			Get
				Return Me._MIDDLENAME
			End Get
			Set(Value As String)
				Me._MIDDLENAME = Value
			End Set
		End Property

		Public Property [MAIDENNAME]() As String
			Get
				Return Me._MAIDENNAME
			End Get
			Set(Value As String)
				Me._MAIDENNAME = Value
			End Set
		End Property

		Public Property [NICKNAME]() As String
			Get
				Return Me._NICKNAME
			End Get
			Set(Value As String)
				Me._NICKNAME = Value
			End Set
		End Property

		Public Property [TITLECODEID]() As System.Nullable(Of System.Guid)
			Get
				Return Me._TITLECODEID
			End Get
			Set(Value As System.Nullable(Of System.Guid))
				Me._TITLECODEID = Value
			End Set
		End Property

		Public Property [SUFFIXCODEID]() As System.Nullable(Of System.Guid)
			Get
				Return Me._SUFFIXCODEID
			End Get
			Set(Value As System.Nullable(Of System.Guid))
				Me._SUFFIXCODEID = Value
			End Set
		End Property

		''' <summary>
		''' Holds whatever FuzzyDate a load produced or a caller assigned. Save calls
		''' ToStorageString on it without any check.
		''' </summary>
		Public Property [BIRTHDATE]() As FuzzyDate
			Get
				Return Me._BIRTHDATE
			End Get
			Set(Value As FuzzyDate)
				Me._BIRTHDATE = Value
			End Set
		End Property

		''' <summary>
		''' Values other than Unknown, Male and Female can still be stored, because SetValues casts
		''' the raw Byte without a range check.
		''' </summary>
		Public Property [GENDERCODE]() As ConstituentBatchRowEditForm3Data.GENDERCODEVALUES
			Get
				Return Me._GENDERCODE
			End Get
			Set(Value As ConstituentBatchRowEditForm3Data.GENDERCODEVALUES)
				Me._GENDERCODE = Value
			End Set
		End Property

		Public Property [WEBADDRESS]() As String
			Get
				Return Me._WEBADDRESS
			End Get
			Set(Value As String)
				Me._WEBADDRESS = Value
			End Set
		End Property

		Public Property [INDUSTRYCODEID]() As System.Nullable(Of System.Guid)
			Get
				Return Me._INDUSTRYCODEID
			End Get
			Set(Value As System.Nullable(Of System.Guid))
				Me._INDUSTRYCODEID = Value
			End Set
		End Property

		Public Property [PARENTCORPID]() As System.Nullable(Of System.Guid)
			Get
				Return Me._PARENTCORPID
			End Get
			Set(Value As System.Nullable(Of System.Guid))
				Me._PARENTCORPID = Value
			End Set
		End Property

		''' <summary>
		''' Stays Nothing until a load finds a non-DBNull value or a caller assigns one. When it is
		''' Nothing, save passes it on as Nothing rather than 0.
		''' </summary>
		Public Property [NUMEMPLOYEES]() As System.Nullable(Of Integer)
			Get
				Return Me._NUMEMPLOYEES
			End Get
			Set(Value As System.Nullable(Of Integer))
				Me._NUMEMPLOYEES = Value
			End Set
		End Property

		Public Property [NUMSUBSIDIARIES]() As System.Nullable(Of Integer)
			Get
				Return Me._NUMSUBSIDIARIES
			End Get
			Set(Value As System.Nullable(Of Integer))
				Me._NUMSUBSIDIARIES = Value
			End Set
		End Property

		Public Property [ADDRESS_ADDRESSTYPECODEID]() As System.Nullable(Of System.Guid)
			Get
				Return Me._ADDRESS_ADDRESSTYPECODEID
			End Get
			Set(Value As System.Nullable(Of System.Guid))
				Me._ADDRESS_ADDRESSTYPECODEID = Value
			End Set
		End Property

		Public Property [ADDRESS_COUNTRYID]() As System.Nullable(Of System.Guid)
			Get
				Return Me._ADDRESS_COUNTRYID
			End Get
			Set(Value As System.Nullable(Of System.Guid))
				Me._ADDRESS_COUNTRYID = Value
			End Set
		End Property

		Public Property [ADDRESS_ADDRESSBLOCK]() As String
			Get
				Return Me._ADDRESS_ADDRESSBLOCK
			End Get
			Set(Value As String)
				Me._ADDRESS_ADDRESSBLOCK = Value
			End Set
		End Property

		Public Property [ADDRESS_CITY]() As String
			Get
				Return Me._ADDRESS_CITY
			End Get
			Set(Value As String)
				Me._ADDRESS_CITY = Value
			End Set
		End Property

		Public Property [ADDRESS_STATEID]() As System.Nullable(Of System.Guid)
			Get
				Return Me._ADDRESS_STATEID
			End Get
			Set(Value As System.Nullable(Of System.Guid))
				Me._ADDRESS_STATEID = Value
			End Set
		End Property

		Public Property [ADDRESS_POSTCODE]() As String
			Get
				Return Me._ADDRESS_POSTCODE
			End Get
			Set(Value As String)
				Me._ADDRESS_POSTCODE = Value
			End Set
		End Property

		Public Property [ADDRESS_DONOTMAIL]() As System.Nullable(Of Boolean)
			Get
				Return Me._ADDRESS_DONOTMAIL
			End Get
			Set(Value As System.Nullable(Of Boolean))
				Me._ADDRESS_DONOTMAIL = Value
			End Set
		End Property

		Public Property [ADDRESS_COUNTYCODEID]() As System.Nullable(Of System.Guid)
			Get
				Return Me._ADDRESS_COUNTYCODEID
			End Get
			Set(Value As System.Nullable(Of System.Guid))
				Me._ADDRESS_COUNTYCODEID = Value
			End Set
		End Property

		Public Property [ADDRESS_OMITFROMVALIDATION]() As System.Nullable(Of Boolean)
			Get
				Return Me._ADDRESS_OMITFROMVALIDATION
			End Get
			Set(Value As System.Nullable(Of Boolean))
				Me._ADDRESS_OMITFROMVALIDATION = Value
			End Set
		End Property

		Public Property [ADDRESS_CONGRESSIONALDISTRICTCODEID]() As System.Nullable(Of System.Guid)
			Get
				Return Me._ADDRESS_CONGRESSIONALDISTRICTCODEID
			End Get
			Set(Value As System.Nullable(Of System.Guid))
				Me._ADDRESS_CONGRESSIONALDISTRICTCODEID = Value
			End Set
		End Property

		Public Property [ADDRESS_STATEHOUSEDISTRICTCODEID]() As System.Nullable(Of System.Guid)
			Get
				Return Me._ADDRESS_STATEHOUSEDISTRICTCODEID
			End Get
			Set(Value As System.Nullable(Of System.Guid))
				Me._ADDRESS_STATEHOUSEDISTRICTCODEID = Value
			End Set
		End Property

		Public Property [ADDRESS_STATESENATEDISTRICTCODEID]() As System.Nullable(Of System.Guid)
			Get
				Return Me._ADDRESS_STATESENATEDISTRICTCODEID
			End Get
			Set(Value As System.Nullable(Of System.Guid))
				Me._ADDRESS_STATESENATEDISTRICTCODEID = Value
			End Set
		End Property

		Public Property [ADDRESS_LOCALPRECINCTCODEID]() As System.Nullable(Of System.Guid)
			Get
				Return Me._ADDRESS_LOCALPRECINCTCODEID
			End Get
			Set(Value As System.Nullable(Of System.Guid))
				Me._ADDRESS_LOCALPRECINCTCODEID = Value
			End Set
		End Property

		Public Property [ADDRESS_INFOSOURCECODEID]() As System.Nullable(Of System.Guid)
			Get
				Return Me._ADDRESS_INFOSOURCECODEID
			End Get
			Set(Value As System.Nullable(Of System.Guid))
				Me._ADDRESS_INFOSOURCECODEID = Value
			End Set
		End Property

		Public Property [ADDRESS_REGIONCODEID]() As System.Nullable(Of System.Guid)
			Get
				Return Me._ADDRESS_REGIONCODEID
			End Get
			Set(Value As System.Nullable(Of System.Guid))
				Me._ADDRESS_REGIONCODEID = Value
			End Set
		End Property

		''' <summary>
		''' Stays Nothing on a fresh instance, and a load passes the lookup's Date? result straight
		''' into it.
		''' </summary>
		Public Property [ADDRESS_LASTVALIDATIONATTEMPTDATE]() As System.Nullable(Of Date)
			Get
				Return Me._ADDRESS_LASTVALIDATIONATTEMPTDATE
			End Get
			Set(Value As System.Nullable(Of Date))
				Me._ADDRESS_LASTVALIDATIONATTEMPTDATE = Value
			End Set
		End Property

		Public Property [ADDRESS_VALIDATIONMESSAGE]() As String
			Get
				Return Me._ADDRESS_VALIDATIONMESSAGE
			End Get
			Set(Value As String)
				Me._ADDRESS_VALIDATIONMESSAGE = Value
			End Set
		End Property

		Public Property [ADDRESS_CERTIFICATIONDATA]() As System.Nullable(Of Integer)
			Get
				Return Me._ADDRESS_CERTIFICATIONDATA
			End Get
			Set(Value As System.Nullable(Of Integer))
				Me._ADDRESS_CERTIFICATIONDATA = Value
			End Set
		End Property

		Public Property [EMAILADDRESS_EMAILADDRESSTYPECODEID]() As System.Nullable(Of System.Guid)
			Get
				Return Me._EMAILADDRESS_EMAILADDRESSTYPECODEID
			End Get
			Set(Value As System.Nullable(Of System.Guid))
				Me._EMAILADDRESS_EMAILADDRESSTYPECODEID = Value
			End Set
		End Property

		Public Property [EMAILADDRESS_EMAILADDRESS]() As String
			Get
				Return Me._EMAILADDRESS_EMAILADDRESS
			End Get
			Set(Value As String)
				Me._EMAILADDRESS_EMAILADDRESS = Value
			End Set
		End Property

		Public Property [CUSTOMIDENTIFIER]() As String
			Get
				Return Me._CUSTOMIDENTIFIER
			End Get
			Set(Value As String)
				Me._CUSTOMIDENTIFIER = Value
			End Set
		End Property

		Public Property [SEQUENCE]() As System.Nullable(Of Integer)
			Get
				Return Me._SEQUENCE
			End Get
			Set(Value As System.Nullable(Of Integer))
				Me._SEQUENCE = Value
			End Set
		End Property

		Public Property [ADDRESS_CART]() As String
			Get
				Return Me._ADDRESS_CART
			End Get
			Set(Value As String)
				Me._ADDRESS_CART = Value
			End Set
		End Property

		Public Property [ADDRESS_DPC]() As String
			Get
				Return Me._ADDRESS_DPC
			End Get
			Set(Value As String)
				Me._ADDRESS_DPC = Value
			End Set
		End Property

		Public Property [ADDRESS_LOT]() As String
			Get
				Return Me._ADDRESS_LOT
			End Get
			Set(Value As String)
				Me._ADDRESS_LOT = Value
			End Set
		End Property

		Public Property [ADDRESS_STARTDATE]() As MonthDay
			Get
				Return Me._ADDRESS_STARTDATE
			End Get
			Set(Value As MonthDay)
				Me._ADDRESS_STARTDATE = Value
			End Set
		End Property

		Public Property [ADDRESS_ENDDATE]() As MonthDay
			Get
				Return Me._ADDRESS_ENDDATE
			End Get
			Set(Value As MonthDay)
				Me._ADDRESS_ENDDATE = Value
			End Set
		End Property

		Public Property [PRIMARYADDRESSEE_NAMEFORMATTYPECODEID]() As System.Nullable(Of System.Guid)
			Get
				Return Me._PRIMARYADDRESSEE_NAMEFORMATTYPECODEID
			End Get
			Set(Value As System.Nullable(Of System.Guid))
				Me._PRIMARYADDRESSEE_NAMEFORMATTYPECODEID = Value
			End Set
		End Property

		Public Property [PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID]() As System.Nullable(Of System.Guid)
			Get
				Return Me._PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID
			End Get
			Set(Value As System.Nullable(Of System.Guid))
				Me._PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID = Value
			End Set
		End Property

		Public Property [PRIMARYSALUTATION_NAMEFORMATTYPECODEID]() As System.Nullable(Of System.Guid)
			Get
				Return Me._PRIMARYSALUTATION_NAMEFORMATTYPECODEID
			End Get
			Set(Value As System.Nullable(Of System.Guid))
				Me._PRIMARYSALUTATION_NAMEFORMATTYPECODEID = Value
			End Set
		End Property

		Public Property [PRIMARYSALUTATION_NAMEFORMATFUNCTIONID]() As System.Nullable(Of System.Guid)
			Get
				Return Me._PRIMARYSALUTATION_NAMEFORMATFUNCTIONID
			End Get
			Set(Value As System.Nullable(Of System.Guid))
				Me._PRIMARYSALUTATION_NAMEFORMATFUNCTIONID = Value
			End Set
		End Property

		Public Property [ISDECEASED]() As System.Nullable(Of Boolean)
			Get
				Return Me._ISDECEASED
			End Get
			Set(Value As System.Nullable(Of Boolean))
				Me._ISDECEASED = Value
			End Set
		End Property

		Public Property [DECEASEDDATE]() As FuzzyDate
			Get
				Return Me._DECEASEDDATE
			End Get
			Set(Value As FuzzyDate)
				Me._DECEASEDDATE = Value
			End Set
		End Property

		Public Property [EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID]() As System.Nullable(Of System.Guid)
			Get
				Return Me._EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID
			End Get
			Set(Value As System.Nullable(Of System.Guid))
				Me._EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID = Value
			End Set
		End Property

		Public Property [EDUCATIONALHISTORY_ISPRIMARYRECORD]() As System.Nullable(Of Boolean)
			Get
				Return Me._EDUCATIONALHISTORY_ISPRIMARYRECORD
			End Get
			Set(Value As System.Nullable(Of Boolean))
				Me._EDUCATIONALHISTORY_ISPRIMARYRECORD = Value
			End Set
		End Property

		Public Property [EDUCATIONALHISTORY_EDUCATIONALHISTORYTYPECODEID]() As System.Nullable(Of System.Guid)
			Get
				Return Me._EDUCATIONALHISTORY_EDUCATIONALHISTORYTYPECODEID
			End Get
			Set(Value As System.Nullable(Of System.Guid))
				Me._EDUCATIONALHISTORY_EDUCATIONALHISTORYTYPECODEID = Value
			End Set
		End Property

		Public Property [EDUCATIONALHISTORY_EDUCATIONALHISTORYSTATUSCODEID]() As System.Nullable(Of System.Guid)
			Get
				Return Me._EDUCATIONALHISTORY_EDUCATIONALHISTORYSTATUSCODEID
			End Get
			Set(Value As System.Nullable(Of System.Guid))
				Me._EDUCATIONALHISTORY_EDUCATIONALHISTORYSTATUSCODEID = Value
			End Set
		End Property

		Public Property [EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE]() As ConstituentBatchRowEditForm3Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES
			Get
				Return Me._EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE
			End Get
			Set(Value As ConstituentBatchRowEditForm3Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES)
				Me._EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE = Value
			End Set
		End Property

		Public Property [EDUCATIONALHISTORY_CLASSOF]() As System.Nullable(Of Integer)
			Get
				Return Me._EDUCATIONALHISTORY_CLASSOF
			End Get
			Set(Value As System.Nullable(Of Integer))
				Me._EDUCATIONALHISTORY_CLASSOF = Value
			End Set
		End Property

		Public Property [EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID]() As System.Nullable(Of System.Guid)
			Get
				Return Me._EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID
			End Get
			Set(Value As System.Nullable(Of System.Guid))
				Me._EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID = Value
			End Set
		End Property

		''' <summary>
		''' The getter returns 0, never Nothing, when no GPA was ever set, because the backing field
		''' is a non-nullable Decimal.
		''' </summary>
		Public Property [EDUCATIONALHISTORY_GPA]() As Decimal
			Get
				Return Me._EDUCATIONALHISTORY_GPA
			End Get
			Set(Value As Decimal)
				Me._EDUCATIONALHISTORY_GPA = Value
			End Set
		End Property

		Public Property [EDUCATIONALHISTORY_STARTDATE]() As FuzzyDate
			Get
				Return Me._EDUCATIONALHISTORY_STARTDATE
			End Get
			Set(Value As FuzzyDate)
				Me._EDUCATIONALHISTORY_STARTDATE = Value
			End Set
		End Property

		Public Property [EDUCATIONALHISTORY_ENDDATE]() As FuzzyDate
			Get
				Return Me._EDUCATIONALHISTORY_ENDDATE
			End Get
			Set(Value As FuzzyDate)
				Me._EDUCATIONALHISTORY_ENDDATE = Value
			End Set
		End Property

		Public Property [EDUCATIONALHISTORY_KNOWNNAME]() As String
			Get
				Return Me._EDUCATIONALHISTORY_KNOWNNAME
			End Get
			Set(Value As String)
				Me._EDUCATIONALHISTORY_KNOWNNAME = Value
			End Set
		End Property

		Public Property [EDUCATIONALHISTORY_FRATERNITY]() As String
			Get
				Return Me._EDUCATIONALHISTORY_FRATERNITY
			End Get
			Set(Value As String)
				Me._EDUCATIONALHISTORY_FRATERNITY = Value
			End Set
		End Property

		''' <summary>
		''' A reference to an existing spouse record. It sits alongside the SPOUSE_ name fields, and
		''' this class does not reconcile the two.
		''' </summary>
		Public Property [SPOUSEID]() As System.Nullable(Of System.Guid)
			Get
				Return Me._SPOUSEID
			End Get
			Set(Value As System.Nullable(Of System.Guid))
				Me._SPOUSEID = Value
			End Set
		End Property

		Public Property [SPOUSE_RELATIONSHIPTYPECODEID]() As System.Nullable(Of System.Guid)
			Get
				Return Me._SPOUSE_RELATIONSHIPTYPECODEID
			End Get
			Set(Value As System.Nullable(Of System.Guid))
				Me._SPOUSE_RELATIONSHIPTYPECODEID = Value
			End Set
		End Property

		Public Property [SPOUSE_RECIPROCALTYPECODEID]() As System.Nullable(Of System.Guid)
			Get
				Return Me._SPOUSE_RECIPROCALTYPECODEID
			End Get
			Set(Value As System.Nullable(Of System.Guid))
				Me._SPOUSE_RECIPROCALTYPECODEID = Value
			End Set
		End Property

		Public Property [SPOUSE_KEYNAME]() As String
			Get
				Return Me._SPOUSE_KEYNAME
			End Get
			Set(Value As String)
				Me._SPOUSE_KEYNAME = Value
			End Set
		End Property

		Public Property [SPOUSE_FIRSTNAME]() As String
			Get
				Return Me._SPOUSE_FIRSTNAME
			End Get
			Set(Value As String)
				Me._SPOUSE_FIRSTNAME = Value
			End Set
		End Property

		Public Property [SPOUSE_MIDDLENAME]() As String
			Get
				Return Me._SPOUSE_MIDDLENAME
			End Get
			Set(Value As String)
				Me._SPOUSE_MIDDLENAME = Value
			End Set
		End Property

		Public Property [SPOUSE_MAIDENNAME]() As String
			Get
				Return Me._SPOUSE_MAIDENNAME
			End Get
			Set(Value As String)
				Me._SPOUSE_MAIDENNAME = Value
			End Set
		End Property

		Public Property [SPOUSE_NICKNAME]() As String
			Get
				Return Me._SPOUSE_NICKNAME
			End Get
			Set(Value As String)
				Me._SPOUSE_NICKNAME = Value
			End Set
		End Property

		Public Property [SPOUSE_TITLECODEID]() As System.Nullable(Of System.Guid)
			Get
				Return Me._SPOUSE_TITLECODEID
			End Get
			Set(Value As System.Nullable(Of System.Guid))
				Me._SPOUSE_TITLECODEID = Value
			End Set
		End Property

		Public Property [SPOUSE_SUFFIXCODEID]() As System.Nullable(Of System.Guid)
			Get
				Return Me._SPOUSE_SUFFIXCODEID
			End Get
			Set(Value As System.Nullable(Of System.Guid))
				Me._SPOUSE_SUFFIXCODEID = Value
			End Set
		End Property

		Public Property [SPOUSE_GENDERCODE]() As ConstituentBatchRowEditForm3Data.SPOUSE_GENDERCODEVALUES
			Get
				Return Me._SPOUSE_GENDERCODE
			End Get
			Set(Value As ConstituentBatchRowEditForm3Data.SPOUSE_GENDERCODEVALUES)
				Me._SPOUSE_GENDERCODE = Value
			End Set
		End Property

		Public Property [SPOUSE_BIRTHDATE]() As FuzzyDate
			Get
				Return Me._SPOUSE_BIRTHDATE
			End Get
			Set(Value As FuzzyDate)
				Me._SPOUSE_BIRTHDATE = Value
			End Set
		End Property

		Public Property [SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID]() As System.Nullable(Of System.Guid)
			Get
				Return Me._SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID
			End Get
			Set(Value As System.Nullable(Of System.Guid))
				Me._SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID = Value
			End Set
		End Property

		Public Property [SPOUSE_EMAILADDRESS_EMAILADDRESS]() As String
			Get
				Return Me._SPOUSE_EMAILADDRESS_EMAILADDRESS
			End Get
			Set(Value As String)
				Me._SPOUSE_EMAILADDRESS_EMAILADDRESS = Value
			End Set
		End Property

		''' <summary>
		''' One of three copy flags, each loaded through a Boolean local. A successful load always
		''' gives True or False, never Nothing.
		''' </summary>
		Public Property [SPOUSE_COPY_ADDRESS]() As System.Nullable(Of Boolean)
			Get
				Return Me._SPOUSE_COPY_ADDRESS
			End Get
			Set(Value As System.Nullable(Of Boolean))
				Me._SPOUSE_COPY_ADDRESS = Value
			End Set
		End Property

		Public Property [SPOUSE_COPY_PHONENUMBER]() As System.Nullable(Of Boolean)
			Get
				Return Me._SPOUSE_COPY_PHONENUMBER
			End Get
			Set(Value As System.Nullable(Of Boolean))
				Me._SPOUSE_COPY_PHONENUMBER = Value
			End Set
		End Property

		Public Property [SPOUSE_COPY_EMAILADDRESS]() As System.Nullable(Of Boolean)
			Get
				Return Me._SPOUSE_COPY_EMAILADDRESS
			End Get
			Set(Value As System.Nullable(Of Boolean))
				Me._SPOUSE_COPY_EMAILADDRESS = Value
			End Set
		End Property

		''' <summary>
		''' A reference to an existing business record. It is kept alongside the PRIMARYBUSINESS_
		''' detail fields, which load and save separately.
		''' </summary>
		Public Property [PRIMARYBUSINESSID]() As System.Nullable(Of System.Guid)
			Get
				Return Me._PRIMARYBUSINESSID
			End Get
			Set(Value As System.Nullable(Of System.Guid))
				Me._PRIMARYBUSINESSID = Value
			End Set
		End Property

		Public Property [PRIMARYBUSINESS_RELATIONSHIPTYPECODEID]() As System.Nullable(Of System.Guid)
			Get
				Return Me._PRIMARYBUSINESS_RELATIONSHIPTYPECODEID
			End Get
			Set(Value As System.Nullable(Of System.Guid))
				Me._PRIMARYBUSINESS_RELATIONSHIPTYPECODEID = Value
			End Set
		End Property

		Public Property [PRIMARYBUSINESS_RECIPROCALTYPECODEID]() As System.Nullable(Of System.Guid)
			Get
				Return Me._PRIMARYBUSINESS_RECIPROCALTYPECODEID
			End Get
			Set(Value As System.Nullable(Of System.Guid))
				Me._PRIMARYBUSINESS_RECIPROCALTYPECODEID = Value
			End Set
		End Property

		Public Property [PRIMARYBUSINESS_KEYNAME]() As String
			Get
				Return Me._PRIMARYBUSINESS_KEYNAME
			End Get
			Set(Value As String)
				Me._PRIMARYBUSINESS_KEYNAME = Value
			End Set
		End Property

		Public Property [PRIMARYBUSINESS_PHONE_PHONETYPECODEID]() As System.Nullable(Of System.Guid)
			Get
				Return Me._PRIMARYBUSINESS_PHONE_PHONETYPECODEID
			End Get
			Set(Value As System.Nullable(Of System.Guid))
				Me._PRIMARYBUSINESS_PHONE_PHONETYPECODEID = Value
			End Set
		End Property

		Public Property [PRIMARYBUSINESS_PHONE_NUMBER]() As String
			Get
				Return Me._PRIMARYBUSINESS_PHONE_NUMBER
			End Get
			Set(Value As String)
				Me._PRIMARYBUSINESS_PHONE_NUMBER = Value
			End Set
		End Property

		Public Property [PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID]() As System.Nullable(Of System.Guid)
			Get
				Return Me._PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID
			End Get
			Set(Value As System.Nullable(Of System.Guid))
				Me._PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID = Value
			End Set
		End Property

		Public Property [PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS]() As String
			Get
				Return Me._PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS
			End Get
			Set(Value As String)
				Me._PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS = Value
			End Set
		End Property

		Public Property [PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID]() As System.Nullable(Of System.Guid)
			Get
				Return Me._PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID
			End Get
			Set(Value As System.Nullable(Of System.Guid))
				Me._PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID = Value
			End Set
		End Property

		Public Property [PRIMARYBUSINESS_ADDRESS_COUNTRYID]() As System.Nullable(Of System.Guid)
			Get
				Return Me._PRIMARYBUSINESS_ADDRESS_COUNTRYID
			End Get
			Set(Value As System.Nullable(Of System.Guid))
				Me._PRIMARYBUSINESS_ADDRESS_COUNTRYID = Value
			End Set
		End Property

		Public Property [PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK]() As String
			Get
				Return Me._PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK
			End Get
			Set(Value As String)
				Me._PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK = Value
			End Set
		End Property

		Public Property [PRIMARYBUSINESS_ADDRESS_CITY]() As String
			Get
				Return Me._PRIMARYBUSINESS_ADDRESS_CITY
			End Get
			Set(Value As String)
				Me._PRIMARYBUSINESS_ADDRESS_CITY = Value
			End Set
		End Property

		Public Property [PRIMARYBUSINESS_ADDRESS_STATEID]() As System.Nullable(Of System.Guid)
			Get
				Return Me._PRIMARYBUSINESS_ADDRESS_STATEID
			End Get
			Set(Value As System.Nullable(Of System.Guid))
				Me._PRIMARYBUSINESS_ADDRESS_STATEID = Value
			End Set
		End Property

		Public Property [PRIMARYBUSINESS_ADDRESS_POSTCODE]() As String
			Get
				Return Me._PRIMARYBUSINESS_ADDRESS_POSTCODE
			End Get
			Set(Value As String)
				Me._PRIMARYBUSINESS_ADDRESS_POSTCODE = Value
			End Set
		End Property

		Public Property [PRIMARYBUSINESS_ADDRESS_CART]() As String
			Get
				Return Me._PRIMARYBUSINESS_ADDRESS_CART
			End Get
			Set(Value As String)
				Me._PRIMARYBUSINESS_ADDRESS_CART = Value
			End Set
		End Property

		Public Property [PRIMARYBUSINESS_ADDRESS_DPC]() As String
			Get
				Return Me._PRIMARYBUSINESS_ADDRESS_DPC
			End Get
			Set(Value As String)
				Me._PRIMARYBUSINESS_ADDRESS_DPC = Value
			End Set
		End Property

		Public Property [PRIMARYBUSINESS_ADDRESS_LOT]() As String
			Get
				Return Me._PRIMARYBUSINESS_ADDRESS_LOT
			End Get
			Set(Value As String)
				Me._PRIMARYBUSINESS_ADDRESS_LOT = Value
			End Set
		End Property

		Public Property [PRIMARYBUSINESS_ADDRESS_DONOTMAIL]() As System.Nullable(Of Boolean)
			Get
				Return Me._PRIMARYBUSINESS_ADDRESS_DONOTMAIL
			End Get
			Set(Value As System.Nullable(Of Boolean))
				Me._PRIMARYBUSINESS_ADDRESS_DONOTMAIL = Value
			End Set
		End Property

		Public Property [PRIMARYBUSINESS_INDUSTRYCODEID]() As System.Nullable(Of System.Guid)
			Get
				Return Me._PRIMARYBUSINESS_INDUSTRYCODEID
			End Get
			Set(Value As System.Nullable(Of System.Guid))
				Me._PRIMARYBUSINESS_INDUSTRYCODEID = Value
			End Set
		End Property

		Public Property [PRIMARYBUSINESS_NUMEMPLOYEES]() As System.Nullable(Of Integer)
			Get
				Return Me._PRIMARYBUSINESS_NUMEMPLOYEES
			End Get
			Set(Value As System.Nullable(Of Integer))
				Me._PRIMARYBUSINESS_NUMEMPLOYEES = Value
			End Set
		End Property

		Public Property [PRIMARYBUSINESS_NUMSUBSIDIARIES]() As System.Nullable(Of Integer)
			Get
				Return Me._PRIMARYBUSINESS_NUMSUBSIDIARIES
			End Get
			Set(Value As System.Nullable(Of Integer))
				Me._PRIMARYBUSINESS_NUMSUBSIDIARIES = Value
			End Set
		End Property

		Public Property [PRIMARYBUSINESS_WEBADDRESS]() As String
			Get
				Return Me._PRIMARYBUSINESS_WEBADDRESS
			End Get
			Set(Value As String)
				Me._PRIMARYBUSINESS_WEBADDRESS = Value
			End Set
		End Property

		Public Property [PRIMARYBUSINESS_PARENTCORPID]() As System.Nullable(Of System.Guid)
			Get
				Return Me._PRIMARYBUSINESS_PARENTCORPID
			End Get
			Set(Value As System.Nullable(Of System.Guid))
				Me._PRIMARYBUSINESS_PARENTCORPID = Value
			End Set
		End Property

		''' <summary>
		''' An ordinary nullable Guid property. Nothing here interprets it beyond passing it through
		''' on load and save.
		''' </summary>
		Public Property [CONSTIT_SECURITY_ATTRIBUTEID]() As System.Nullable(Of System.Guid)
			Get
				Return Me._CONSTIT_SECURITY_ATTRIBUTEID
			End Get
			Set(Value As System.Nullable(Of System.Guid))
				Me._CONSTIT_SECURITY_ATTRIBUTEID = Value
			End Set
		End Property

		''' <summary>
		''' Returns the shared SpecId of ConstituentBatchRowEditForm3 for every instance, so the
		''' form identity never depends on which record or values an instance holds.
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
			Get
				Return ConstituentBatchRowEditForm3.SpecId
			End Get
		End Property

		''' <summary>
		''' The public save entry point required by EditFormData. Each call builds a fresh
		''' DataFormItem from the current property values, so two calls with no changes in between
		''' give equal but separate items.
		''' </summary>
		Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Return BuildDataFormItemForSave()
		End Function

		''' <summary>
		''' Copies every field present in dfi into this instance, key by key, in declaration order.
		''' A field whose key is absent or whose lookup fails keeps its current value, so a second
		''' call overlays its item on the first rather than resetting it. Collection keys are the
		''' exception: when they are present with items, they replace the whole array.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			' val and dffv are scratch locals shared by all the structured reads below. Each block
			' resets them first, so nothing left from one key is reused for the next.
			Dim val As Object = Nothing
			Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing


			Dim valstr As String = Nothing

			' ISORGANIZATION arrives as a Byte and is cast to the enum: a stored 1 becomes
			' Organization and 0 becomes Individual. Any other byte becomes an unnamed enum value,
			' because CType does not check the range.
			Dim valByte As Byte = 0
			If dfi.TryGetValueForPropertyAssignment("ISORGANIZATION", valByte) Then Me.ISORGANIZATION = CType(valByte, ConstituentBatchRowEditForm3Data.ISORGANIZATIONVALUES)

			valstr = Nothing
			' String fields all follow one pattern: reset valstr, try the typed lookup, and assign
			' only on success. A missing key therefore leaves the property as it was, instead of
			' setting it to Nothing.
			If dfi.TryGetValueForPropertyAssignment("KEYNAME", valstr) Then Me.KEYNAME = valstr

			valstr = Nothing
			If dfi.TryGetValueForPropertyAssignment("FIRSTNAME", valstr) Then Me.FIRSTNAME = valstr

			valstr = Nothing
			If dfi.TryGetValueForPropertyAssignment("MIDDLENAME", valstr) Then Me.MIDDLENAME = valstr

			valstr = Nothing
			If dfi.TryGetValueForPropertyAssignment("MAIDENNAME", valstr) Then Me.MAIDENNAME = valstr

			valstr = Nothing
			If dfi.TryGetValueForPropertyAssignment("NICKNAME", valstr) Then Me.NICKNAME = valstr

			' Guid lookups read into a non-nullable Guid, so on success the nullable property
			' always gets a real value. On failure the property keeps its previous state, which is
			' Nothing on a fresh instance.
			Dim valguid As Guid = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("TITLECODEID", valguid) Then Me.TITLECODEID = valguid

			valguid = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("SUFFIXCODEID", valguid) Then Me.SUFFIXCODEID = valguid

			val = Nothing
			dffv = Nothing
			' A structured read: fetch the raw DataFormFieldValue, then handle Nothing, DBNull,
			' string and typed values separately. An absent key, a Nothing field value and DBNull
			' all leave BIRTHDATE untouched.
			If dfi.TryGetValue("BIRTHDATE", dffv) Then
				If dffv IsNot Nothing Then
					val = dffv.Value
					If val IsNot Nothing AndAlso val IsNot DBNull.Value Then
						' A string value is the text storage form, and DataListUtility turns it
						' back into a FuzzyDate. Any other object is cast, and an object of an
						' unrelated type makes that cast throw.
						If TypeOf val Is String Then
							Me.BIRTHDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(val, String))
						Else
							Me.BIRTHDATE = CType(val, FuzzyDate)
						End If
					End If
				End If
			End If

			' The same Byte-to-enum cast as ISORGANIZATION, but through its own local valenum. For
			' example, a stored 2 gives Female.
			Dim valenum As Byte = 0
			If dfi.TryGetValueForPropertyAssignment("GENDERCODE", valenum) Then Me.GENDERCODE = CType(valenum, ConstituentBatchRowEditForm3Data.GENDERCODEVALUES)

			valstr = Nothing
			If dfi.TryGetValueForPropertyAssignment("WEBADDRESS", valstr) Then Me.WEBADDRESS = valstr

			valguid = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("INDUSTRYCODEID", valguid) Then Me.INDUSTRYCODEID = valguid

			valguid = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("PARENTCORPID", valguid) Then Me.PARENTCORPID = valguid

			' Integer read: a boxed Integer 250 becomes NUMEMPLOYEES = 250 through the cast
			' branch, while a String goes through DataListStringValueToInt. DBNull leaves the
			' property unchanged rather than clearing it.
			val = Nothing
			dffv = Nothing
			If dfi.TryGetValue("NUMEMPLOYEES", dffv) Then
				If dffv IsNot Nothing Then
					val = dffv.Value
					If val IsNot Nothing AndAlso val IsNot DBNull.Value Then
						If TypeOf val Is String Then
							Me.NUMEMPLOYEES = DataListUtility.DataListStringValueToInt(CType(val, String))
						Else
							Me.NUMEMPLOYEES = CType(val, System.Nullable(Of Integer))
						End If
					End If
				End If
			End If

			val = Nothing
			dffv = Nothing
			' Same Integer read as NUMEMPLOYEES. The two counts are independent, and neither is
			' checked against the other.
			If dfi.TryGetValue("NUMSUBSIDIARIES", dffv) Then
				If dffv IsNot Nothing Then
					val = dffv.Value
					If val IsNot Nothing AndAlso val IsNot DBNull.Value Then
						If TypeOf val Is String Then
							Me.NUMSUBSIDIARIES = DataListUtility.DataListStringValueToInt(CType(val, String))
						Else
							Me.NUMSUBSIDIARIES = CType(val, System.Nullable(Of Integer))
						End If
					End If
				End If
			End If

			valguid = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("ADDRESS_ADDRESSTYPECODEID", valguid) Then Me.ADDRESS_ADDRESSTYPECODEID = valguid

			valguid = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("ADDRESS_COUNTRYID", valguid) Then Me.ADDRESS_COUNTRYID = valguid

			valstr = Nothing
			If dfi.TryGetValueForPropertyAssignment("ADDRESS_ADDRESSBLOCK", valstr) Then Me.ADDRESS_ADDRESSBLOCK = valstr

			valstr = Nothing
			If dfi.TryGetValueForPropertyAssignment("ADDRESS_CITY", valstr) Then Me.ADDRESS_CITY = valstr

			valguid = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("ADDRESS_STATEID", valguid) Then Me.ADDRESS_STATEID = valguid

			valstr = Nothing
			If dfi.TryGetValueForPropertyAssignment("ADDRESS_POSTCODE", valstr) Then Me.ADDRESS_POSTCODE = valstr

			' Boolean lookups go through a plain Boolean, so a successful read always leaves the
			' nullable flag with a value. Only a failed lookup leaves it Nothing on a fresh
			' instance.
			Dim valbool As Boolean = False
			If dfi.TryGetValueForPropertyAssignment("ADDRESS_DONOTMAIL", valbool) Then Me.ADDRESS_DONOTMAIL = valbool

			valguid = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("ADDRESS_COUNTYCODEID", valguid) Then Me.ADDRESS_COUNTYCODEID = valguid

			valbool = False
			If dfi.TryGetValueForPropertyAssignment("ADDRESS_OMITFROMVALIDATION", valbool) Then Me.ADDRESS_OMITFROMVALIDATION = valbool

			valguid = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("ADDRESS_CONGRESSIONALDISTRICTCODEID", valguid) Then Me.ADDRESS_CONGRESSIONALDISTRICTCODEID = valguid

			valguid = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("ADDRESS_STATEHOUSEDISTRICTCODEID", valguid) Then Me.ADDRESS_STATEHOUSEDISTRICTCODEID = valguid

			valguid = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("ADDRESS_STATESENATEDISTRICTCODEID", valguid) Then Me.ADDRESS_STATESENATEDISTRICTCODEID = valguid

			valguid = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("ADDRESS_LOCALPRECINCTCODEID", valguid) Then Me.ADDRESS_LOCALPRECINCTCODEID = valguid

			valguid = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("ADDRESS_INFOSOURCECODEID", valguid) Then Me.ADDRESS_INFOSOURCECODEID = valguid

			valguid = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("ADDRESS_REGIONCODEID", valguid) Then Me.ADDRESS_REGIONCODEID = valguid

			' The date reads into a Date? local directly and passes that nullable value on as it
			' stands; this is the only scalar read here that does so.
			Dim valnullabledatetime As Date?
			If dfi.TryGetValueForPropertyAssignment("ADDRESS_LASTVALIDATIONATTEMPTDATE", valnullabledatetime) Then Me.ADDRESS_LASTVALIDATIONATTEMPTDATE = valnullabledatetime

			valstr = Nothing
			If dfi.TryGetValueForPropertyAssignment("ADDRESS_VALIDATIONMESSAGE", valstr) Then Me.ADDRESS_VALIDATIONMESSAGE = valstr

			' Certification data uses the Integer string-or-cast read, not the typed lookup that
			' the Guid and String fields use.
			val = Nothing
			dffv = Nothing
			If dfi.TryGetValue("ADDRESS_CERTIFICATIONDATA", dffv) Then
				If dffv IsNot Nothing Then
					val = dffv.Value
					If val IsNot Nothing AndAlso val IsNot DBNull.Value Then
						If TypeOf val Is String Then
							Me.ADDRESS_CERTIFICATIONDATA = DataListUtility.DataListStringValueToInt(CType(val, String))
						Else
							Me.ADDRESS_CERTIFICATIONDATA = CType(val, System.Nullable(Of Integer))
						End If
					End If
				End If
			End If

			val = Nothing
			dffv = Nothing
			' Collection read. The field value must expose an Items member, whose entries are
			' child DataFormItems, and each child becomes a new PHONES_DATAITEM filled by its own
			' SetValues.
			If dfi.TryGetValue("PHONES", dffv) Then
				If dffv IsNot Nothing Then
					val = dffv.Value
					If val IsNot Nothing AndAlso val IsNot DBNull.Value Then
						' Late-bound member access on an Object. It compiles only with Option
						' Strict off, and it throws at run time if the value has no Items member.
						val = val.Items
						' A value whose Items is Nothing leaves PHONES as it was. An empty Items
						' gives a zero-length array, which is not the same as Nothing when the row
						' is saved.
						If val IsNot Nothing Then
							Dim vals As New Generic.List(Of ConstituentBatchRowEditForm3Data.PHONES_DATAITEM)
							Dim childDFI As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
							Dim childEditData As ConstituentBatchRowEditForm3Data.PHONES_DATAITEM
							' The loop variable is typed as DataFormItem, so an element of any
							' other type makes the loop throw InvalidCastException. Order is kept,
							' so the first child becomes PHONES(0).
							For Each childDFI In CType(val, IEnumerable)
								childEditData = New ConstituentBatchRowEditForm3Data.PHONES_DATAITEM
								childEditData.SetValues(childDFI)
								vals.Add(childEditData)
							Next
							' The list becomes a new array that replaces PHONES outright. For
							' example, a load with two phone children sets a two-element array
							' even if PHONES held five entries before.
							val = vals.ToArray
							Me.PHONES = CType(val, ConstituentBatchRowEditForm3Data.PHONES_DATAITEM())
						End If
					End If
				End If
			End If

			' The row's own e-mail type and text load as a Guid and a String, each assigned only
			' when its own lookup succeeds.
			valguid = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("EMAILADDRESS_EMAILADDRESSTYPECODEID", valguid) Then Me.EMAILADDRESS_EMAILADDRESSTYPECODEID = valguid

			valstr = Nothing
			If dfi.TryGetValueForPropertyAssignment("EMAILADDRESS_EMAILADDRESS", valstr) Then Me.EMAILADDRESS_EMAILADDRESS = valstr

			valstr = Nothing
			If dfi.TryGetValueForPropertyAssignment("CUSTOMIDENTIFIER", valstr) Then Me.CUSTOMIDENTIFIER = valstr

			val = Nothing
			dffv = Nothing
			' Integer read; a text value such as "4" goes to DataListStringValueToInt, and a boxed
			' Integer is cast.
			If dfi.TryGetValue("SEQUENCE", dffv) Then
				If dffv IsNot Nothing Then
					val = dffv.Value
					If val IsNot Nothing AndAlso val IsNot DBNull.Value Then
						If TypeOf val Is String Then
							Me.SEQUENCE = DataListUtility.DataListStringValueToInt(CType(val, String))
						Else
							Me.SEQUENCE = CType(val, System.Nullable(Of Integer))
						End If
					End If
				End If
			End If

			valstr = Nothing
			If dfi.TryGetValueForPropertyAssignment("ADDRESS_CART", valstr) Then Me.ADDRESS_CART = valstr

			valstr = Nothing
			If dfi.TryGetValueForPropertyAssignment("ADDRESS_DPC", valstr) Then Me.ADDRESS_DPC = valstr

			valstr = Nothing
			If dfi.TryGetValueForPropertyAssignment("ADDRESS_LOT", valstr) Then Me.ADDRESS_LOT = valstr

			' MonthDay read, following the same Nothing, DBNull, string and cast steps as the
			' FuzzyDate fields.
			val = Nothing
			dffv = Nothing
			If dfi.TryGetValue("ADDRESS_STARTDATE", dffv) Then
				If dffv IsNot Nothing Then
					val = dffv.Value
					If val IsNot Nothing AndAlso val IsNot DBNull.Value Then
						If TypeOf val Is String Then
							' Text values are parsed by DataListStringValueToMonthDay, the same
							' text form ToStorageString produces when the row is saved.
							Me.ADDRESS_STARTDATE = DataListUtility.DataListStringValueToMonthDay(CType(val, String))
						Else
							Me.ADDRESS_STARTDATE = CType(val, MonthDay)
						End If
					End If
				End If
			End If

			val = Nothing
			dffv = Nothing
			If dfi.TryGetValue("ADDRESS_ENDDATE", dffv) Then
				If dffv IsNot Nothing Then
					val = dffv.Value
					If val IsNot Nothing AndAlso val IsNot DBNull.Value Then
						If TypeOf val Is String Then
							Me.ADDRESS_ENDDATE = DataListUtility.DataListStringValueToMonthDay(CType(val, String))
						Else
							Me.ADDRESS_ENDDATE = CType(val, MonthDay)
						End If
					End If
				End If
			End If

			valguid = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("PRIMARYADDRESSEE_NAMEFORMATTYPECODEID", valguid) Then Me.PRIMARYADDRESSEE_NAMEFORMATTYPECODEID = valguid

			valguid = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID", valguid) Then Me.PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID = valguid

			valguid = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("PRIMARYSALUTATION_NAMEFORMATTYPECODEID", valguid) Then Me.PRIMARYSALUTATION_NAMEFORMATTYPECODEID = valguid

			valguid = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("PRIMARYSALUTATION_NAMEFORMATFUNCTIONID", valguid) Then Me.PRIMARYSALUTATION_NAMEFORMATFUNCTIONID = valguid

			valbool = False
			' The deceased flag and the deceased date are read separately, so either can be
			' present without the other.
			If dfi.TryGetValueForPropertyAssignment("ISDECEASED", valbool) Then Me.ISDECEASED = valbool

			val = Nothing
			dffv = Nothing
			' FuzzyDate read, with the same steps as BIRTHDATE.
			If dfi.TryGetValue("DECEASEDDATE", dffv) Then
				If dffv IsNot Nothing Then
					val = dffv.Value
					If val IsNot Nothing AndAlso val IsNot DBNull.Value Then
						If TypeOf val Is String Then
							Me.DECEASEDDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(val, String))
						Else
							Me.DECEASEDDATE = CType(val, FuzzyDate)
						End If
					End If
				End If
			End If

			valguid = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID", valguid) Then Me.EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID = valguid

			valbool = False
			If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_ISPRIMARYRECORD", valbool) Then Me.EDUCATIONALHISTORY_ISPRIMARYRECORD = valbool

			valguid = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_EDUCATIONALHISTORYTYPECODEID", valguid) Then Me.EDUCATIONALHISTORY_EDUCATIONALHISTORYTYPECODEID = valguid

			valguid = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_EDUCATIONALHISTORYSTATUSCODEID", valguid) Then Me.EDUCATIONALHISTORY_EDUCATIONALHISTORYSTATUSCODEID = valguid

			valByte = 0
			' valByte is reused from the ISORGANIZATION read and reset first. A stored 3 maps to
			' Graduated, and 0 maps to Unknown.
			If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE", valByte) Then Me.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE = CType(valByte, ConstituentBatchRowEditForm3Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES)

			val = Nothing
			dffv = Nothing
			' Integer read of the class year. The cast branch expects a boxed Integer, and text is
			' handed to DataListUtility.
			If dfi.TryGetValue("EDUCATIONALHISTORY_CLASSOF", dffv) Then
				If dffv IsNot Nothing Then
					val = dffv.Value
					If val IsNot Nothing AndAlso val IsNot DBNull.Value Then
						If TypeOf val Is String Then
							Me.EDUCATIONALHISTORY_CLASSOF = DataListUtility.DataListStringValueToInt(CType(val, String))
						Else
							Me.EDUCATIONALHISTORY_CLASSOF = CType(val, System.Nullable(Of Integer))
						End If
					End If
				End If
			End If

			valguid = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID", valguid) Then Me.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID = valguid

			val = Nothing
			dffv = Nothing
			' Decimal read: a String goes through DataListStringValueToDec, and anything else is
			' cast to Decimal. The property is non-nullable, so an absent or DBNull GPA leaves the
			' earlier value, which is 0 on a new instance.
			If dfi.TryGetValue("EDUCATIONALHISTORY_GPA", dffv) Then
				If dffv IsNot Nothing Then
					val = dffv.Value
					If val IsNot Nothing AndAlso val IsNot DBNull.Value Then
						If TypeOf val Is String Then
							Me.EDUCATIONALHISTORY_GPA = DataListUtility.DataListStringValueToDec(CType(val, String))
						Else
							Me.EDUCATIONALHISTORY_GPA = CType(val, Decimal)
						End If
					End If
				End If
			End If

			val = Nothing
			dffv = Nothing
			' The start and end dates are read separately as FuzzyDate; nothing here checks that
			' the end falls after the start.
			If dfi.TryGetValue("EDUCATIONALHISTORY_STARTDATE", dffv) Then
				If dffv IsNot Nothing Then
					val = dffv.Value
					If val IsNot Nothing AndAlso val IsNot DBNull.Value Then
						If TypeOf val Is String Then
							Me.EDUCATIONALHISTORY_STARTDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(val, String))
						Else
							Me.EDUCATIONALHISTORY_STARTDATE = CType(val, FuzzyDate)
						End If
					End If
				End If
			End If

			val = Nothing
			dffv = Nothing
			If dfi.TryGetValue("EDUCATIONALHISTORY_ENDDATE", dffv) Then
				If dffv IsNot Nothing Then
					val = dffv.Value
					If val IsNot Nothing AndAlso val IsNot DBNull.Value Then
						If TypeOf val Is String Then
							Me.EDUCATIONALHISTORY_ENDDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(val, String))
						Else
							Me.EDUCATIONALHISTORY_ENDDATE = CType(val, FuzzyDate)
						End If
					End If
				End If
			End If

			valstr = Nothing
			If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_KNOWNNAME", valstr) Then Me.EDUCATIONALHISTORY_KNOWNNAME = valstr

			valstr = Nothing
			If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_FRATERNITY", valstr) Then Me.EDUCATIONALHISTORY_FRATERNITY = valstr

			' The spouse fields start here. Each is an independent lookup, assigned only when its
			' own key is found.
			valguid = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("SPOUSEID", valguid) Then Me.SPOUSEID = valguid

			valguid = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_RELATIONSHIPTYPECODEID", valguid) Then Me.SPOUSE_RELATIONSHIPTYPECODEID = valguid

			valguid = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_RECIPROCALTYPECODEID", valguid) Then Me.SPOUSE_RECIPROCALTYPECODEID = valguid

			valstr = Nothing
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_KEYNAME", valstr) Then Me.SPOUSE_KEYNAME = valstr

			valstr = Nothing
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_FIRSTNAME", valstr) Then Me.SPOUSE_FIRSTNAME = valstr

			valstr = Nothing
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_MIDDLENAME", valstr) Then Me.SPOUSE_MIDDLENAME = valstr

			valstr = Nothing
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_MAIDENNAME", valstr) Then Me.SPOUSE_MAIDENNAME = valstr

			valstr = Nothing
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_NICKNAME", valstr) Then Me.SPOUSE_NICKNAME = valstr

			valguid = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_TITLECODEID", valguid) Then Me.SPOUSE_TITLECODEID = valguid

			valguid = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_SUFFIXCODEID", valguid) Then Me.SPOUSE_SUFFIXCODEID = valguid

			valByte = 0
			' The spouse gender uses its own enum type, even though its numbering matches
			' GENDERCODEVALUES, so converting between the two needs an explicit cast.
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_GENDERCODE", valByte) Then Me.SPOUSE_GENDERCODE = CType(valByte, ConstituentBatchRowEditForm3Data.SPOUSE_GENDERCODEVALUES)

			val = Nothing
			dffv = Nothing
			If dfi.TryGetValue("SPOUSE_BIRTHDATE", dffv) Then
				If dffv IsNot Nothing Then
					val = dffv.Value
					If val IsNot Nothing AndAlso val IsNot DBNull.Value Then
						If TypeOf val Is String Then
							Me.SPOUSE_BIRTHDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(val, String))
						Else
							Me.SPOUSE_BIRTHDATE = CType(val, FuzzyDate)
						End If
					End If
				End If
			End If

			valguid = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID", valguid) Then Me.SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID = valguid

			valstr = Nothing
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_EMAILADDRESS_EMAILADDRESS", valstr) Then Me.SPOUSE_EMAILADDRESS_EMAILADDRESS = valstr

			' Each copy flag is read through valbool, which is reset to False first, so a
			' successful read always stores True or False.
			valbool = False
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_COPY_ADDRESS", valbool) Then Me.SPOUSE_COPY_ADDRESS = valbool

			valbool = False
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_COPY_PHONENUMBER", valbool) Then Me.SPOUSE_COPY_PHONENUMBER = valbool

			valbool = False
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_COPY_EMAILADDRESS", valbool) Then Me.SPOUSE_COPY_EMAILADDRESS = valbool

			' The primary business fields start here, following the same per-type patterns as the
			' row's own fields.
			valguid = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESSID", valguid) Then Me.PRIMARYBUSINESSID = valguid

			valguid = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_RELATIONSHIPTYPECODEID", valguid) Then Me.PRIMARYBUSINESS_RELATIONSHIPTYPECODEID = valguid

			valguid = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_RECIPROCALTYPECODEID", valguid) Then Me.PRIMARYBUSINESS_RECIPROCALTYPECODEID = valguid

			valstr = Nothing
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_KEYNAME", valstr) Then Me.PRIMARYBUSINESS_KEYNAME = valstr

			valguid = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_PHONE_PHONETYPECODEID", valguid) Then Me.PRIMARYBUSINESS_PHONE_PHONETYPECODEID = valguid

			valstr = Nothing
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_PHONE_NUMBER", valstr) Then Me.PRIMARYBUSINESS_PHONE_NUMBER = valstr

			valguid = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID", valguid) Then Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID = valguid

			valstr = Nothing
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS", valstr) Then Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS = valstr

			valguid = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID", valguid) Then Me.PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID = valguid

			valguid = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_COUNTRYID", valguid) Then Me.PRIMARYBUSINESS_ADDRESS_COUNTRYID = valguid

			valstr = Nothing
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK", valstr) Then Me.PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK = valstr

			valstr = Nothing
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_CITY", valstr) Then Me.PRIMARYBUSINESS_ADDRESS_CITY = valstr

			valguid = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_STATEID", valguid) Then Me.PRIMARYBUSINESS_ADDRESS_STATEID = valguid

			valstr = Nothing
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_POSTCODE", valstr) Then Me.PRIMARYBUSINESS_ADDRESS_POSTCODE = valstr

			valstr = Nothing
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_CART", valstr) Then Me.PRIMARYBUSINESS_ADDRESS_CART = valstr

			valstr = Nothing
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_DPC", valstr) Then Me.PRIMARYBUSINESS_ADDRESS_DPC = valstr

			valstr = Nothing
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_LOT", valstr) Then Me.PRIMARYBUSINESS_ADDRESS_LOT = valstr

			valbool = False
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_DONOTMAIL", valbool) Then Me.PRIMARYBUSINESS_ADDRESS_DONOTMAIL = valbool

			valguid = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_INDUSTRYCODEID", valguid) Then Me.PRIMARYBUSINESS_INDUSTRYCODEID = valguid

			' Integer read for the business employee count, the same as the row's own
			' NUMEMPLOYEES.
			val = Nothing
			dffv = Nothing
			If dfi.TryGetValue("PRIMARYBUSINESS_NUMEMPLOYEES", dffv) Then
				If dffv IsNot Nothing Then
					val = dffv.Value
					If val IsNot Nothing AndAlso val IsNot DBNull.Value Then
						If TypeOf val Is String Then
							Me.PRIMARYBUSINESS_NUMEMPLOYEES = DataListUtility.DataListStringValueToInt(CType(val, String))
						Else
							Me.PRIMARYBUSINESS_NUMEMPLOYEES = CType(val, System.Nullable(Of Integer))
						End If
					End If
				End If
			End If

			val = Nothing
			dffv = Nothing
			If dfi.TryGetValue("PRIMARYBUSINESS_NUMSUBSIDIARIES", dffv) Then
				If dffv IsNot Nothing Then
					val = dffv.Value
					If val IsNot Nothing AndAlso val IsNot DBNull.Value Then
						If TypeOf val Is String Then
							Me.PRIMARYBUSINESS_NUMSUBSIDIARIES = DataListUtility.DataListStringValueToInt(CType(val, String))
						Else
							Me.PRIMARYBUSINESS_NUMSUBSIDIARIES = CType(val, System.Nullable(Of Integer))
						End If
					End If
				End If
			End If

			valstr = Nothing
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_WEBADDRESS", valstr) Then Me.PRIMARYBUSINESS_WEBADDRESS = valstr

			valguid = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_PARENTCORPID", valguid) Then Me.PRIMARYBUSINESS_PARENTCORPID = valguid

			' Collection read for CONSTITUENCY, the same as PHONES. Each child DataFormItem
			' becomes a CONSTITUENCY_DATAITEM, and a present, non-empty Items replaces the whole
			' array.
			val = Nothing
			dffv = Nothing
			If dfi.TryGetValue("CONSTITUENCY", dffv) Then
				If dffv IsNot Nothing Then
					val = dffv.Value
					If val IsNot Nothing AndAlso val IsNot DBNull.Value Then
						val = val.Items
						If val IsNot Nothing Then
							Dim vals As New Generic.List(Of ConstituentBatchRowEditForm3Data.CONSTITUENCY_DATAITEM)
							Dim childDFI As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
							Dim childEditData As ConstituentBatchRowEditForm3Data.CONSTITUENCY_DATAITEM
							For Each childDFI In CType(val, IEnumerable)
								childEditData = New ConstituentBatchRowEditForm3Data.CONSTITUENCY_DATAITEM
								childEditData.SetValues(childDFI)
								vals.Add(childEditData)
							Next
							val = vals.ToArray
							Me.CONSTITUENCY = CType(val, ConstituentBatchRowEditForm3Data.CONSTITUENCY_DATAITEM())
						End If
					End If
				End If
			End If

			' Collection read for INTEREST. An item set without Items leaves the existing array in
			' place.
			val = Nothing
			dffv = Nothing
			If dfi.TryGetValue("INTEREST", dffv) Then
				If dffv IsNot Nothing Then
					val = dffv.Value
					If val IsNot Nothing AndAlso val IsNot DBNull.Value Then
						val = val.Items
						If val IsNot Nothing Then
							Dim vals As New Generic.List(Of ConstituentBatchRowEditForm3Data.INTEREST_DATAITEM)
							Dim childDFI As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
							Dim childEditData As ConstituentBatchRowEditForm3Data.INTEREST_DATAITEM
							For Each childDFI In CType(val, IEnumerable)
								childEditData = New ConstituentBatchRowEditForm3Data.INTEREST_DATAITEM
								childEditData.SetValues(childDFI)
								vals.Add(childEditData)
							Next
							val = vals.ToArray
							Me.INTEREST = CType(val, ConstituentBatchRowEditForm3Data.INTEREST_DATAITEM())
						End If
					End If
				End If
			End If

			' Collection read for EDUCATIONALMAJOR, with children kept in the order the item lists
			' them.
			val = Nothing
			dffv = Nothing
			If dfi.TryGetValue("EDUCATIONALMAJOR", dffv) Then
				If dffv IsNot Nothing Then
					val = dffv.Value
					If val IsNot Nothing AndAlso val IsNot DBNull.Value Then
						val = val.Items
						If val IsNot Nothing Then
							Dim vals As New Generic.List(Of ConstituentBatchRowEditForm3Data.EDUCATIONALMAJOR_DATAITEM)
							Dim childDFI As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
							Dim childEditData As ConstituentBatchRowEditForm3Data.EDUCATIONALMAJOR_DATAITEM
							For Each childDFI In CType(val, IEnumerable)
								childEditData = New ConstituentBatchRowEditForm3Data.EDUCATIONALMAJOR_DATAITEM
								childEditData.SetValues(childDFI)
								vals.Add(childEditData)
							Next
							val = vals.ToArray
							Me.EDUCATIONALMAJOR = CType(val, ConstituentBatchRowEditForm3Data.EDUCATIONALMAJOR_DATAITEM())
						End If
					End If
				End If
			End If

			' Collection read for EDUCATIONALMINOR. Its children are filled by
			' EDUCATIONALMINOR_DATAITEM.SetValues.
			val = Nothing
			dffv = Nothing
			If dfi.TryGetValue("EDUCATIONALMINOR", dffv) Then
				If dffv IsNot Nothing Then
					val = dffv.Value
					If val IsNot Nothing AndAlso val IsNot DBNull.Value Then
						val = val.Items
						If val IsNot Nothing Then
							Dim vals As New Generic.List(Of ConstituentBatchRowEditForm3Data.EDUCATIONALMINOR_DATAITEM)
							Dim childDFI As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
							Dim childEditData As ConstituentBatchRowEditForm3Data.EDUCATIONALMINOR_DATAITEM
							For Each childDFI In CType(val, IEnumerable)
								childEditData = New ConstituentBatchRowEditForm3Data.EDUCATIONALMINOR_DATAITEM
								childEditData.SetValues(childDFI)
								vals.Add(childEditData)
							Next
							val = vals.ToArray
							Me.EDUCATIONALMINOR = CType(val, ConstituentBatchRowEditForm3Data.EDUCATIONALMINOR_DATAITEM())
						End If
					End If
				End If
			End If

			' Last key read. The order of reads does not matter for correctness, because no read
			' depends on a value set by an earlier one.
			valguid = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("CONSTIT_SECURITY_ATTRIBUTEID", valguid) Then Me.CONSTIT_SECURITY_ATTRIBUTEID = valguid

		End Sub

		''' <summary>
		''' Builds a new DataFormItem from the current properties, using the same key names
		''' SetValues reads. Each value is boxed into val and passed to SetValueIfNotNull. The
		''' FuzzyDate and MonthDay fields are first converted with ToStorageString, and each child
		''' array is rebuilt as an array of child DataFormItems.
		''' </summary>
		Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim val As Object = Nothing

			' Boxing decides what reaches SetValueIfNotNull. An enum or Decimal always boxes to an
			' object, an empty Nullable boxes to Nothing, and a Nothing String stays Nothing.
			' ISORGANIZATION is therefore always passed as a value.
			val = Me.ISORGANIZATION
			dfi.SetValueIfNotNull("ISORGANIZATION", val)

			val = Me.KEYNAME
			dfi.SetValueIfNotNull("KEYNAME", val)

			val = Me.FIRSTNAME
			dfi.SetValueIfNotNull("FIRSTNAME", val)

			val = Me.MIDDLENAME
			dfi.SetValueIfNotNull("MIDDLENAME", val)

			val = Me.MAIDENNAME
			dfi.SetValueIfNotNull("MAIDENNAME", val)

			val = Me.NICKNAME
			dfi.SetValueIfNotNull("NICKNAME", val)

			' An unset Nullable(Of Guid) boxes to Nothing, so TITLECODEID reaches the call as
			' Nothing. A set one boxes to the plain Guid, not to a Nullable wrapper.
			val = Me.TITLECODEID
			dfi.SetValueIfNotNull("TITLECODEID", val)

			val = Me.SUFFIXCODEID
			dfi.SetValueIfNotNull("SUFFIXCODEID", val)

			' The date is passed in its storage-string form, the same text form SetValues parses
			' back through DataListStringValueToFuzzyDate.
			val = Me.BIRTHDATE.ToStorageString()
			dfi.SetValueIfNotNull("BIRTHDATE", val)

			' The enum is passed as its boxed value, e.g. Female as GENDERCODEVALUES 2, never as
			' Nothing.
			val = Me.GENDERCODE
			dfi.SetValueIfNotNull("GENDERCODE", val)

			val = Me.WEBADDRESS
			dfi.SetValueIfNotNull("WEBADDRESS", val)

			val = Me.INDUSTRYCODEID
			dfi.SetValueIfNotNull("INDUSTRYCODEID", val)

			val = Me.PARENTCORPID
			dfi.SetValueIfNotNull("PARENTCORPID", val)

			' NUMEMPLOYEES = 250 is passed as a boxed Integer 250; when unset, it is passed as
			' Nothing.
			val = Me.NUMEMPLOYEES
			dfi.SetValueIfNotNull("NUMEMPLOYEES", val)

			val = Me.NUMSUBSIDIARIES
			dfi.SetValueIfNotNull("NUMSUBSIDIARIES", val)

			val = Me.ADDRESS_ADDRESSTYPECODEID
			dfi.SetValueIfNotNull("ADDRESS_ADDRESSTYPECODEID", val)

			val = Me.ADDRESS_COUNTRYID
			dfi.SetValueIfNotNull("ADDRESS_COUNTRYID", val)

			val = Me.ADDRESS_ADDRESSBLOCK
			dfi.SetValueIfNotNull("ADDRESS_ADDRESSBLOCK", val)

			val = Me.ADDRESS_CITY
			dfi.SetValueIfNotNull("ADDRESS_CITY", val)

			val = Me.ADDRESS_STATEID
			dfi.SetValueIfNotNull("ADDRESS_STATEID", val)

			val = Me.ADDRESS_POSTCODE
			dfi.SetValueIfNotNull("ADDRESS_POSTCODE", val)

			val = Me.ADDRESS_DONOTMAIL
			dfi.SetValueIfNotNull("ADDRESS_DONOTMAIL", val)

			val = Me.ADDRESS_COUNTYCODEID
			dfi.SetValueIfNotNull("ADDRESS_COUNTYCODEID", val)

			val = Me.ADDRESS_OMITFROMVALIDATION
			dfi.SetValueIfNotNull("ADDRESS_OMITFROMVALIDATION", val)

			val = Me.ADDRESS_CONGRESSIONALDISTRICTCODEID
			dfi.SetValueIfNotNull("ADDRESS_CONGRESSIONALDISTRICTCODEID", val)

			val = Me.ADDRESS_STATEHOUSEDISTRICTCODEID
			dfi.SetValueIfNotNull("ADDRESS_STATEHOUSEDISTRICTCODEID", val)

			val = Me.ADDRESS_STATESENATEDISTRICTCODEID
			dfi.SetValueIfNotNull("ADDRESS_STATESENATEDISTRICTCODEID", val)

			val = Me.ADDRESS_LOCALPRECINCTCODEID
			dfi.SetValueIfNotNull("ADDRESS_LOCALPRECINCTCODEID", val)

			val = Me.ADDRESS_INFOSOURCECODEID
			dfi.SetValueIfNotNull("ADDRESS_INFOSOURCECODEID", val)

			val = Me.ADDRESS_REGIONCODEID
			dfi.SetValueIfNotNull("ADDRESS_REGIONCODEID", val)

			val = Me.ADDRESS_LASTVALIDATIONATTEMPTDATE
			dfi.SetValueIfNotNull("ADDRESS_LASTVALIDATIONATTEMPTDATE", val)

			val = Me.ADDRESS_VALIDATIONMESSAGE
			dfi.SetValueIfNotNull("ADDRESS_VALIDATIONMESSAGE", val)

			val = Me.ADDRESS_CERTIFICATIONDATA
			dfi.SetValueIfNotNull("ADDRESS_CERTIFICATIONDATA", val)

			' A Nothing array is passed on unchanged. Otherwise each entry is converted through
			' PHONES_DATAITEM.BuildDataFormItemForSave.
			val = Me.PHONES
			If val IsNot Nothing AndAlso val IsNot DBNull.Value Then
				Dim vals As New Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
				Dim childEditData As ConstituentBatchRowEditForm3Data.PHONES_DATAITEM
				Dim childDFI As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
				' Every entry must be non-Nothing, because the loop calls a method on it. A
				' zero-length array produces a zero-length DataFormItem array.
				For Each childEditData In CType(val, IEnumerable)
					childDFI = childEditData.BuildDataFormItemForSave()
					vals.Add(childDFI)
				Next
				' val now holds a DataFormItem array in the same order as PHONES, so child n of
				' the saved item comes from PHONES(n).
				val = vals.ToArray
			End If
			' The same call is used whether val is the converted child array or Nothing.
			dfi.SetValueIfNotNull("PHONES", val)

			val = Me.EMAILADDRESS_EMAILADDRESSTYPECODEID
			dfi.SetValueIfNotNull("EMAILADDRESS_EMAILADDRESSTYPECODEID", val)

			val = Me.EMAILADDRESS_EMAILADDRESS
			dfi.SetValueIfNotNull("EMAILADDRESS_EMAILADDRESS", val)

			val = Me.CUSTOMIDENTIFIER
			dfi.SetValueIfNotNull("CUSTOMIDENTIFIER", val)

			val = Me.SEQUENCE
			dfi.SetValueIfNotNull("SEQUENCE", val)

			val = Me.ADDRESS_CART
			dfi.SetValueIfNotNull("ADDRESS_CART", val)

			val = Me.ADDRESS_DPC
			dfi.SetValueIfNotNull("ADDRESS_DPC", val)

			val = Me.ADDRESS_LOT
			dfi.SetValueIfNotNull("ADDRESS_LOT", val)

			' Both MonthDay fields are passed as ToStorageString text, the form
			' DataListStringValueToMonthDay reads back.
			val = Me.ADDRESS_STARTDATE.ToStorageString()
			dfi.SetValueIfNotNull("ADDRESS_STARTDATE", val)

			val = Me.ADDRESS_ENDDATE.ToStorageString()
			dfi.SetValueIfNotNull("ADDRESS_ENDDATE", val)

			val = Me.PRIMARYADDRESSEE_NAMEFORMATTYPECODEID
			dfi.SetValueIfNotNull("PRIMARYADDRESSEE_NAMEFORMATTYPECODEID", val)

			val = Me.PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID
			dfi.SetValueIfNotNull("PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID", val)

			val = Me.PRIMARYSALUTATION_NAMEFORMATTYPECODEID
			dfi.SetValueIfNotNull("PRIMARYSALUTATION_NAMEFORMATTYPECODEID", val)

			val = Me.PRIMARYSALUTATION_NAMEFORMATFUNCTIONID
			dfi.SetValueIfNotNull("PRIMARYSALUTATION_NAMEFORMATFUNCTIONID", val)

			val = Me.ISDECEASED
			dfi.SetValueIfNotNull("ISDECEASED", val)

			val = Me.DECEASEDDATE.ToStorageString()
			dfi.SetValueIfNotNull("DECEASEDDATE", val)

			val = Me.EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID
			dfi.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID", val)

			val = Me.EDUCATIONALHISTORY_ISPRIMARYRECORD
			dfi.SetValueIfNotNull("EDUCATIONALHISTORY_ISPRIMARYRECORD", val)

			val = Me.EDUCATIONALHISTORY_EDUCATIONALHISTORYTYPECODEID
			dfi.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALHISTORYTYPECODEID", val)

			val = Me.EDUCATIONALHISTORY_EDUCATIONALHISTORYSTATUSCODEID
			dfi.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALHISTORYSTATUSCODEID", val)

			val = Me.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE
			dfi.SetValueIfNotNull("EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE", val)

			val = Me.EDUCATIONALHISTORY_CLASSOF
			dfi.SetValueIfNotNull("EDUCATIONALHISTORY_CLASSOF", val)

			val = Me.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID
			dfi.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID", val)

			' Always a real Decimal: 0 is sent when no GPA was loaded or set.
			val = Me.EDUCATIONALHISTORY_GPA
			dfi.SetValueIfNotNull("EDUCATIONALHISTORY_GPA", val)

			val = Me.EDUCATIONALHISTORY_STARTDATE.ToStorageString()
			dfi.SetValueIfNotNull("EDUCATIONALHISTORY_STARTDATE", val)

			val = Me.EDUCATIONALHISTORY_ENDDATE.ToStorageString()
			dfi.SetValueIfNotNull("EDUCATIONALHISTORY_ENDDATE", val)

			val = Me.EDUCATIONALHISTORY_KNOWNNAME
			dfi.SetValueIfNotNull("EDUCATIONALHISTORY_KNOWNNAME", val)

			val = Me.EDUCATIONALHISTORY_FRATERNITY
			dfi.SetValueIfNotNull("EDUCATIONALHISTORY_FRATERNITY", val)

			val = Me.SPOUSEID
			dfi.SetValueIfNotNull("SPOUSEID", val)

			val = Me.SPOUSE_RELATIONSHIPTYPECODEID
			dfi.SetValueIfNotNull("SPOUSE_RELATIONSHIPTYPECODEID", val)

			val = Me.SPOUSE_RECIPROCALTYPECODEID
			dfi.SetValueIfNotNull("SPOUSE_RECIPROCALTYPECODEID", val)

			val = Me.SPOUSE_KEYNAME
			dfi.SetValueIfNotNull("SPOUSE_KEYNAME", val)

			val = Me.SPOUSE_FIRSTNAME
			dfi.SetValueIfNotNull("SPOUSE_FIRSTNAME", val)

			val = Me.SPOUSE_MIDDLENAME
			dfi.SetValueIfNotNull("SPOUSE_MIDDLENAME", val)

			val = Me.SPOUSE_MAIDENNAME
			dfi.SetValueIfNotNull("SPOUSE_MAIDENNAME", val)

			val = Me.SPOUSE_NICKNAME
			dfi.SetValueIfNotNull("SPOUSE_NICKNAME", val)

			val = Me.SPOUSE_TITLECODEID
			dfi.SetValueIfNotNull("SPOUSE_TITLECODEID", val)

			val = Me.SPOUSE_SUFFIXCODEID
			dfi.SetValueIfNotNull("SPOUSE_SUFFIXCODEID", val)

			' The spouse enum is always passed as a value, Unknown (0) when nothing was loaded.
			val = Me.SPOUSE_GENDERCODE
			dfi.SetValueIfNotNull("SPOUSE_GENDERCODE", val)

			val = Me.SPOUSE_BIRTHDATE.ToStorageString()
			dfi.SetValueIfNotNull("SPOUSE_BIRTHDATE", val)

			val = Me.SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID
			dfi.SetValueIfNotNull("SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID", val)

			val = Me.SPOUSE_EMAILADDRESS_EMAILADDRESS
			dfi.SetValueIfNotNull("SPOUSE_EMAILADDRESS_EMAILADDRESS", val)

			val = Me.SPOUSE_COPY_ADDRESS
			dfi.SetValueIfNotNull("SPOUSE_COPY_ADDRESS", val)

			val = Me.SPOUSE_COPY_PHONENUMBER
			dfi.SetValueIfNotNull("SPOUSE_COPY_PHONENUMBER", val)

			val = Me.SPOUSE_COPY_EMAILADDRESS
			dfi.SetValueIfNotNull("SPOUSE_COPY_EMAILADDRESS", val)

			val = Me.PRIMARYBUSINESSID
			dfi.SetValueIfNotNull("PRIMARYBUSINESSID", val)

			val = Me.PRIMARYBUSINESS_RELATIONSHIPTYPECODEID
			dfi.SetValueIfNotNull("PRIMARYBUSINESS_RELATIONSHIPTYPECODEID", val)

			val = Me.PRIMARYBUSINESS_RECIPROCALTYPECODEID
			dfi.SetValueIfNotNull("PRIMARYBUSINESS_RECIPROCALTYPECODEID", val)

			val = Me.PRIMARYBUSINESS_KEYNAME
			dfi.SetValueIfNotNull("PRIMARYBUSINESS_KEYNAME", val)

			val = Me.PRIMARYBUSINESS_PHONE_PHONETYPECODEID
			dfi.SetValueIfNotNull("PRIMARYBUSINESS_PHONE_PHONETYPECODEID", val)

			val = Me.PRIMARYBUSINESS_PHONE_NUMBER
			dfi.SetValueIfNotNull("PRIMARYBUSINESS_PHONE_NUMBER", val)

			val = Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID
			dfi.SetValueIfNotNull("PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID", val)

			val = Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS
			dfi.SetValueIfNotNull("PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS", val)

			val = Me.PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID
			dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID", val)

			val = Me.PRIMARYBUSINESS_ADDRESS_COUNTRYID
			dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_COUNTRYID", val)

			val = Me.PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK
			dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK", val)

			val = Me.PRIMARYBUSINESS_ADDRESS_CITY
			dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_CITY", val)

			val = Me.PRIMARYBUSINESS_ADDRESS_STATEID
			dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_STATEID", val)

			val = Me.PRIMARYBUSINESS_ADDRESS_POSTCODE
			dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_POSTCODE", val)

			val = Me.PRIMARYBUSINESS_ADDRESS_CART
			dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_CART", val)

			val = Me.PRIMARYBUSINESS_ADDRESS_DPC
			dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_DPC", val)

			val = Me.PRIMARYBUSINESS_ADDRESS_LOT
			dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_LOT", val)

			val = Me.PRIMARYBUSINESS_ADDRESS_DONOTMAIL
			dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_DONOTMAIL", val)

			val = Me.PRIMARYBUSINESS_INDUSTRYCODEID
			dfi.SetValueIfNotNull("PRIMARYBUSINESS_INDUSTRYCODEID", val)

			val = Me.PRIMARYBUSINESS_NUMEMPLOYEES
			dfi.SetValueIfNotNull("PRIMARYBUSINESS_NUMEMPLOYEES", val)

			val = Me.PRIMARYBUSINESS_NUMSUBSIDIARIES
			dfi.SetValueIfNotNull("PRIMARYBUSINESS_NUMSUBSIDIARIES", val)

			val = Me.PRIMARYBUSINESS_WEBADDRESS
			dfi.SetValueIfNotNull("PRIMARYBUSINESS_WEBADDRESS", val)

			val = Me.PRIMARYBUSINESS_PARENTCORPID
			dfi.SetValueIfNotNull("PRIMARYBUSINESS_PARENTCORPID", val)

			' CONSTITUENCY entries are converted one by one, in the same way as PHONES. A Nothing
			' array is passed as Nothing, and an empty array as an empty DataFormItem array.
			val = Me.CONSTITUENCY
			If val IsNot Nothing AndAlso val IsNot DBNull.Value Then
				Dim vals As New Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
				Dim childEditData As ConstituentBatchRowEditForm3Data.CONSTITUENCY_DATAITEM
				Dim childDFI As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
				For Each childEditData In CType(val, IEnumerable)
					childDFI = childEditData.BuildDataFormItemForSave()
					vals.Add(childDFI)
				Next
				val = vals.ToArray
			End If
			dfi.SetValueIfNotNull("CONSTITUENCY", val)

			' INTEREST conversion; each entry must be non-Nothing, as in the other child arrays.
			val = Me.INTEREST
			If val IsNot Nothing AndAlso val IsNot DBNull.Value Then
				Dim vals As New Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
				Dim childEditData As ConstituentBatchRowEditForm3Data.INTEREST_DATAITEM
				Dim childDFI As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
				For Each childEditData In CType(val, IEnumerable)
					childDFI = childEditData.BuildDataFormItemForSave()
					vals.Add(childDFI)
				Next
				val = vals.ToArray
			End If
			dfi.SetValueIfNotNull("INTEREST", val)

			' EDUCATIONALMAJOR conversion, which keeps the array order.
			val = Me.EDUCATIONALMAJOR
			If val IsNot Nothing AndAlso val IsNot DBNull.Value Then
				Dim vals As New Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
				Dim childEditData As ConstituentBatchRowEditForm3Data.EDUCATIONALMAJOR_DATAITEM
				Dim childDFI As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
				For Each childEditData In CType(val, IEnumerable)
					childDFI = childEditData.BuildDataFormItemForSave()
					vals.Add(childDFI)
				Next
				val = vals.ToArray
			End If
			dfi.SetValueIfNotNull("EDUCATIONALMAJOR", val)

			' EDUCATIONALMINOR conversion, which uses the minor item's own build method.
			val = Me.EDUCATIONALMINOR
			If val IsNot Nothing AndAlso val IsNot DBNull.Value Then
				Dim vals As New Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
				Dim childEditData As ConstituentBatchRowEditForm3Data.EDUCATIONALMINOR_DATAITEM
				Dim childDFI As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
				For Each childEditData In CType(val, IEnumerable)
					childDFI = childEditData.BuildDataFormItemForSave()
					vals.Add(childDFI)
				Next
				val = vals.ToArray
			End If
			dfi.SetValueIfNotNull("EDUCATIONALMINOR", val)

			val = Me.CONSTIT_SECURITY_ATTRIBUTEID
			dfi.SetValueIfNotNull("CONSTIT_SECURITY_ATTRIBUTEID", val)

			' The returned item belongs only to the caller, because a new one is created on every
			' call.
			Return dfi

		End Function

		''' <summary>
		''' Routes base-class loading through the same SetValues used by the constructors, so there
		''' is only one code path that maps keys to fields.
		''' </summary>
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			Me.SetValues(dataFormItem)
		End Sub

		''' <summary>
		''' Matches the Byte stored under ISORGANIZATION: 0 for Individual and 1 for Organization.
		''' </summary>
		Public Enum ISORGANIZATIONVALUES
			Individual = 0
			Organization = 1
		End Enum

		''' <summary>
		''' Byte values for GENDERCODE. Zero is Unknown, which is also what a new instance reports.
		''' </summary>
		Public Enum GENDERCODEVALUES
			Unknown = 0
			Male = 1
			Female = 2
		End Enum

		''' <summary>
		''' Same numbering as GENDERCODEVALUES but a separate type, used only for SPOUSE_GENDERCODE.
		''' </summary>
		Public Enum SPOUSE_GENDERCODEVALUES
			Unknown = 0
			Male = 1
			Female = 2
		End Enum

		''' <summary>
		''' Byte values for EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE, from Unknown (0) to Graduated
		''' (3). The underscore in Currently_Attending is part of the member name.
		''' </summary>
		Public Enum EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES
			Unknown = 0
			Currently_Attending = 1
			Incomplete = 2
			Graduated = 3
		End Enum

		''' <summary>
		''' One phone entry of the PHONES array. Its own SetValues and BuildDataFormItemForSave map
		''' the ID, type, number, primary flag and sequence keys of a single child item.
		''' </summary>
		Public NotInheritable Class PHONES_DATAITEM

			''' <summary>
			''' An entry's ID stays Nothing unless the child item carries an ID key, so newly built
			''' entries save with no ID.
			''' </summary>
			Private _ID As System.Nullable(Of System.Guid)
			Private _PHONETYPECODEID As System.Nullable(Of System.Guid)
			Private _NUMBER As String
			Private _ISPRIMARY As System.Nullable(Of Boolean)
			Private _SEQUENCE As System.Nullable(Of Integer)

			Public Property [ID]() As System.Nullable(Of System.Guid)
				Get
					Return Me._ID
				End Get
				Set(Value As System.Nullable(Of System.Guid))
					Me._ID = Value
				End Set
			End Property

			Public Property [PHONETYPECODEID]() As System.Nullable(Of System.Guid)
				Get
					Return Me._PHONETYPECODEID
				End Get
				Set(Value As System.Nullable(Of System.Guid))
					Me._PHONETYPECODEID = Value
				End Set
			End Property

			Public Property [NUMBER]() As String
				Get
					Return Me._NUMBER
				End Get
				Set(Value As String)
					Me._NUMBER = Value
				End Set
			End Property

			Public Property [ISPRIMARY]() As System.Nullable(Of Boolean)
				Get
					Return Me._ISPRIMARY
				End Get
				Set(Value As System.Nullable(Of Boolean))
					Me._ISPRIMARY = Value
				End Set
			End Property

			Public Property [SEQUENCE]() As System.Nullable(Of Integer)
				Get
					Return Me._SEQUENCE
				End Get
				Set(Value As System.Nullable(Of Integer))
					Me._SEQUENCE = Value
				End Set
			End Property

			''' <summary>
			''' Fills this entry from one child DataFormItem. It is called once per child by the
			''' parent's PHONES loop, and a missing key leaves that property Nothing.
			''' </summary>
			Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
				Dim val As Object = Nothing
				Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing


				Dim valstr As String = Nothing

				Dim valguid As Guid = Guid.Empty
				' The Guid lookup pattern again: a success always gives a value, and a failure
				' leaves the property unchanged.
				If dfi.TryGetValueForPropertyAssignment("ID", valguid) Then Me.ID = valguid

				valguid = Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("PHONETYPECODEID", valguid) Then Me.PHONETYPECODEID = valguid

				valstr = Nothing
				If dfi.TryGetValueForPropertyAssignment("NUMBER", valstr) Then Me.NUMBER = valstr

				Dim valbool As Boolean = False
				' ISPRIMARY goes through a plain Boolean, so a read flag is always True or False.
				' Nothing here makes sure only one phone is marked primary.
				If dfi.TryGetValueForPropertyAssignment("ISPRIMARY", valbool) Then Me.ISPRIMARY = valbool

				val = Nothing
				dffv = Nothing
				' Integer read with the same string-or-cast steps as the parent's SEQUENCE.
				If dfi.TryGetValue("SEQUENCE", dffv) Then
					If dffv IsNot Nothing Then
						val = dffv.Value
						If val IsNot Nothing AndAlso val IsNot DBNull.Value Then
							If TypeOf val Is String Then
								Me.SEQUENCE = DataListUtility.DataListStringValueToInt(CType(val, String))
							Else
								Me.SEQUENCE = CType(val, System.Nullable(Of Integer))
							End If
						End If
					End If
				End If

			End Sub

			''' <summary>
			''' Converts this entry into a child DataFormItem for the parent's save. The keys match
			''' those read in SetValues above.
			''' </summary>
			Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
				Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
				Dim val As Object = Nothing

				' Unset nullable properties box to Nothing before reaching the call.
				val = Me.ID
				dfi.SetValueIfNotNull("ID", val)

				val = Me.PHONETYPECODEID
				dfi.SetValueIfNotNull("PHONETYPECODEID", val)

				val = Me.NUMBER
				dfi.SetValueIfNotNull("NUMBER", val)

				val = Me.ISPRIMARY
				dfi.SetValueIfNotNull("ISPRIMARY", val)

				val = Me.SEQUENCE
				dfi.SetValueIfNotNull("SEQUENCE", val)

				Return dfi

			End Function

		End Class

		''' <summary>
		''' One entry of the CONSTITUENCY array: an ID, a constituency code and an optional date
		''' range.
		''' </summary>
		Public NotInheritable Class CONSTITUENCY_DATAITEM

			Private _ID As System.Nullable(Of System.Guid)
			Private _CONSTITUENCYCODEID As System.Nullable(Of System.Guid)
			''' <summary>
			''' The dates are plain nullable Date values rather than FuzzyDate, so they load through
			''' the typed lookup and save without any string conversion.
			''' </summary>
			Private _DATEFROM As System.Nullable(Of Date)
			Private _DATETO As System.Nullable(Of Date)

			Public Property [ID]() As System.Nullable(Of System.Guid)
				Get
					Return Me._ID
				End Get
				Set(Value As System.Nullable(Of System.Guid))
					Me._ID = Value
				End Set
			End Property

			Public Property [CONSTITUENCYCODEID]() As System.Nullable(Of System.Guid)
				Get
					Return Me._CONSTITUENCYCODEID
				End Get
				Set(Value As System.Nullable(Of System.Guid))
					Me._CONSTITUENCYCODEID = Value
				End Set
			End Property

			Public Property [DATEFROM]() As System.Nullable(Of Date)
				Get
					Return Me._DATEFROM
				End Get
				Set(Value As System.Nullable(Of Date))
					Me._DATEFROM = Value
				End Set
			End Property

			Public Property [DATETO]() As System.Nullable(Of Date)
				Get
					Return Me._DATETO
				End Get
				Set(Value As System.Nullable(Of Date))
					Me._DATETO = Value
				End Set
			End Property

			''' <summary>
			''' Fills this entry from one child item. The Guid keys use the reset-then-lookup
			''' pattern, and the dates use a shared Date? local.
			''' </summary>
			Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
				Dim val As Object = Nothing
				Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing


				Dim valguid As Guid = Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("ID", valguid) Then Me.ID = valguid

				valguid = Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("CONSTITUENCYCODEID", valguid) Then Me.CONSTITUENCYCODEID = valguid

				' The Date? local is passed to the property as the lookup leaves it.
				Dim valnullabledatetime As Date?
				If dfi.TryGetValueForPropertyAssignment("DATEFROM", valnullabledatetime) Then Me.DATEFROM = valnullabledatetime

				' Reuses the same Date? local as DATEFROM. The property is assigned only when this
				' lookup succeeds.
				If dfi.TryGetValueForPropertyAssignment("DATETO", valnullabledatetime) Then Me.DATETO = valnullabledatetime

			End Sub

			''' <summary>
			''' Writes ID, code and both dates. Each nullable left unset boxes to Nothing.
			''' </summary>
			Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
				Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
				Dim val As Object = Nothing

				val = Me.ID
				dfi.SetValueIfNotNull("ID", val)

				val = Me.CONSTITUENCYCODEID
				dfi.SetValueIfNotNull("CONSTITUENCYCODEID", val)

				val = Me.DATEFROM
				dfi.SetValueIfNotNull("DATEFROM", val)

				val = Me.DATETO
				dfi.SetValueIfNotNull("DATETO", val)

				Return dfi

			End Function

		End Class

		''' <summary>
		''' One entry of the INTEREST array: an ID, an interest code and a free-text note.
		''' </summary>
		Public NotInheritable Class INTEREST_DATAITEM

			Private _ID As System.Nullable(Of System.Guid)
			Private _CONSTITUENTINTERESTCODEID As System.Nullable(Of System.Guid)
			Private _NOTE As String

			Public Property [ID]() As System.Nullable(Of System.Guid)
				Get
					Return Me._ID
				End Get
				Set(Value As System.Nullable(Of System.Guid))
					Me._ID = Value
				End Set
			End Property

			Public Property [CONSTITUENTINTERESTCODEID]() As System.Nullable(Of System.Guid)
				Get
					Return Me._CONSTITUENTINTERESTCODEID
				End Get
				Set(Value As System.Nullable(Of System.Guid))
					Me._CONSTITUENTINTERESTCODEID = Value
				End Set
			End Property

			Public Property [NOTE]() As String
				Get
					Return Me._NOTE
				End Get
				Set(Value As String)
					Me._NOTE = Value
				End Set
			End Property

			Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
				Dim val As Object = Nothing
				Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing


				' valguid is reset again before its first use below, so every lookup starts from
				' the same value.
				Dim valguid As Guid = Guid.Empty
				Dim valstr As String = Nothing

				valguid = Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("ID", valguid) Then Me.ID = valguid

				valguid = Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("CONSTITUENTINTERESTCODEID", valguid) Then Me.CONSTITUENTINTERESTCODEID = valguid

				valstr = Nothing
				If dfi.TryGetValueForPropertyAssignment("NOTE", valstr) Then Me.NOTE = valstr

			End Sub

			''' <summary>
			''' Converts this interest entry into a child DataFormItem using the keys read in
			''' SetValues.
			''' </summary>
			Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
				Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
				Dim val As Object = Nothing

				val = Me.ID
				dfi.SetValueIfNotNull("ID", val)

				val = Me.CONSTITUENTINTERESTCODEID
				dfi.SetValueIfNotNull("CONSTITUENTINTERESTCODEID", val)

				val = Me.NOTE
				dfi.SetValueIfNotNull("NOTE", val)

				Return dfi

			End Function

		End Class

		''' <summary>
		''' One entry of the EDUCATIONALMAJOR array: an ID, a major code and a comment.
		''' </summary>
		Public NotInheritable Class EDUCATIONALMAJOR_DATAITEM

			Private _ID As System.Nullable(Of System.Guid)
			Private _EDUCATIONALMAJORCODEID As System.Nullable(Of System.Guid)
			Private _COMMENT As String

			Public Property [ID]() As System.Nullable(Of System.Guid)
				Get
					Return Me._ID
				End Get
				Set(Value As System.Nullable(Of System.Guid))
					Me._ID = Value
				End Set
			End Property

			Public Property [EDUCATIONALMAJORCODEID]() As System.Nullable(Of System.Guid)
				Get
					Return Me._EDUCATIONALMAJORCODEID
				End Get
				Set(Value As System.Nullable(Of System.Guid))
					Me._EDUCATIONALMAJORCODEID = Value
				End Set
			End Property

			Public Property [COMMENT]() As String
				Get
					Return Me._COMMENT
				End Get
				Set(Value As String)
					Me._COMMENT = Value
				End Set
			End Property

			''' <summary>
			''' Fills this entry from one child item using the ID, EDUCATIONALMAJORCODEID and
			''' COMMENT keys.
			''' </summary>
			Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
				Dim val As Object = Nothing
				Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing


				Dim valguid As Guid = Guid.Empty
				Dim valstr As String = Nothing

				valguid = Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("ID", valguid) Then Me.ID = valguid

				valguid = Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("EDUCATIONALMAJORCODEID", valguid) Then Me.EDUCATIONALMAJORCODEID = valguid

				valstr = Nothing
				If dfi.TryGetValueForPropertyAssignment("COMMENT", valstr) Then Me.COMMENT = valstr

			End Sub

			''' <summary>
			''' Writes the same three keys, so a round trip keeps each major entry's values under
			''' the same names.
			''' </summary>
			Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
				Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
				Dim val As Object = Nothing

				val = Me.ID
				dfi.SetValueIfNotNull("ID", val)

				val = Me.EDUCATIONALMAJORCODEID
				dfi.SetValueIfNotNull("EDUCATIONALMAJORCODEID", val)

				val = Me.COMMENT
				dfi.SetValueIfNotNull("COMMENT", val)

				Return dfi

			End Function

		End Class

		''' <summary>
		''' Same shape as EDUCATIONALMAJOR_DATAITEM, including the EDUCATIONALMAJORCODEID key for
		''' its code. A minor entry therefore stores its code under the same key name a major entry
		''' uses.
		''' </summary>
		Public NotInheritable Class EDUCATIONALMINOR_DATAITEM

			Private _ID As System.Nullable(Of System.Guid)
			Private _EDUCATIONALMAJORCODEID As System.Nullable(Of System.Guid)
			Private _COMMENT As String

			Public Property [ID]() As System.Nullable(Of System.Guid)
				Get
					Return Me._ID
				End Get
				Set(Value As System.Nullable(Of System.Guid))
					Me._ID = Value
				End Set
			End Property

			Public Property [EDUCATIONALMAJORCODEID]() As System.Nullable(Of System.Guid)
				Get
					Return Me._EDUCATIONALMAJORCODEID
				End Get
				Set(Value As System.Nullable(Of System.Guid))
					Me._EDUCATIONALMAJORCODEID = Value
				End Set
			End Property

			Public Property [COMMENT]() As String
				Get
					Return Me._COMMENT
				End Get
				Set(Value As String)
					Me._COMMENT = Value
				End Set
			End Property

			Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
				Dim val As Object = Nothing
				Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing


				Dim valguid As Guid = Guid.Empty
				Dim valstr As String = Nothing

				valguid = Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("ID", valguid) Then Me.ID = valguid

				valguid = Guid.Empty
				' Reads the code under EDUCATIONALMAJORCODEID, the key that
				' BuildDataFormItemForSave below writes back for minors.
				If dfi.TryGetValueForPropertyAssignment("EDUCATIONALMAJORCODEID", valguid) Then Me.EDUCATIONALMAJORCODEID = valguid

				valstr = Nothing
				If dfi.TryGetValueForPropertyAssignment("COMMENT", valstr) Then Me.COMMENT = valstr

			End Sub

			''' <summary>
			''' Converts this minor entry into a child DataFormItem using the keys read in SetValues
			''' above.
			''' </summary>
			Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
				Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
				Dim val As Object = Nothing

				val = Me.ID
				dfi.SetValueIfNotNull("ID", val)

				val = Me.EDUCATIONALMAJORCODEID
				' Written under the same key name it was read from, so a minor entry loads back
				' into the same property.
				dfi.SetValueIfNotNull("EDUCATIONALMAJORCODEID", val)

				val = Me.COMMENT
				dfi.SetValueIfNotNull("COMMENT", val)

				Return dfi

			End Function

		End Class

	End Class
End Namespace

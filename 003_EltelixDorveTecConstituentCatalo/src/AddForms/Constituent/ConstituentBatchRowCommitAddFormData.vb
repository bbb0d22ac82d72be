Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes

Namespace AddForms.Constituent
	
	''' <summary>
	''' Holds one constituent batch row for the commit add form and converts it to and from a
	''' DataFormItem. Item keys are the upper-case property names. Repeating sections are public
	''' arrays of nested _DATAITEM classes, each with its own SetValues and
	''' BuildDataFormItemForSave.
	''' </summary>
	<Global.System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1034:NestedTypesShouldNotBeVisible")> _
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentBatchRowCommitAddFormData
		Inherits AddFormData
		
		'''<summary>
		'''Initializes a new instance of ConstituentBatchRowCommitAddFormData.
		'''</summary>
		Public Sub New()
			' MyBase.New has to stay first, because VB allows no statement before it in a
			' constructor. After it, the twenty assignments below give all four constructors the
			' same starting state. Fields not named here keep their type defaults. String and
			' Nullable fields start as Nothing, and so do all ten public collection arrays. Code
			' that reads PHONES or any other array right after construction must test it for
			' Nothing before looping.
			MyBase.New
			' These defaults are repeated in every constructor. Change them in all four, or the
			' starting state will depend on which constructor built the object.
			Me._GENDERCODE = ConstituentBatchRowCommitAddFormData.GENDERCODEVALUES.Unknown
			' Several Nullable fields start at 0 or false rather than Nothing, so they are passed
			' to the save item even if never set. Assign Nothing to pass no value instead.
			Me._NUMEMPLOYEES = 0
			' All seven Nullable(Of Integer) fields of the outer class get 0 from the
			' constructors, this one included, so none of them starts as Nothing.
			Me._NUMSUBSIDIARIES = 0
			' Each of the nine Nullable(Of Boolean) fields of the outer class gets a start value.
			' Six start False and the three spouse copy flags start True, so none of them begins
			' as Nothing.
			Me._ADDRESS_DONOTMAIL = false
			Me._ADDRESS_OMITFROMVALIDATION = false
			' This class keeps ADDRESS_CERTIFICATIONDATA as a bare number with no named values.
			' Its 0 start survives SetValues unless the incoming item carries this key.
			Me._ADDRESS_CERTIFICATIONDATA = 0
			Me._VALIDATEONLY = false
			Me._ISDECEASED = false
			Me._EDUCATIONALHISTORY_ISPRIMARYRECORD = false
			' Assigning Unknown gives the same 0 the enum would default to anyway. The explicit
			' line keeps the start value visible beside the other defaults, and it has to be
			' revisited if Unknown is ever renumbered.
			Me._EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE = ConstituentBatchRowCommitAddFormData.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Unknown
			' The String "0" is assigned to a Nullable(Of Integer). With Option Strict Off it
			' converts to 0, so CLASSOF starts at 0, not Nothing, and is passed to the save item
			' as 0 unless cleared.
			Me._EDUCATIONALHISTORY_CLASSOF = "0"
			' GPA is a Decimal, so 0 is also its type default. Unlike the Nullable numbers, it can
			' never be cleared to Nothing later.
			Me._EDUCATIONALHISTORY_GPA = 0
			' SPOUSE_GENDERCODE has its own enum type, so this is SPOUSE_GENDERCODEVALUES.Unknown
			' and not GENDERCODEVALUES.Unknown, although both are 0.
			Me._SPOUSE_GENDERCODE = ConstituentBatchRowCommitAddFormData.SPOUSE_GENDERCODEVALUES.Unknown
			' The three spouse copy flags are the only Boolean fields that start as True.
			Me._SPOUSE_COPY_ADDRESS = true
			Me._SPOUSE_COPY_PHONENUMBER = true
			Me._SPOUSE_COPY_EMAILADDRESS = true
			' The primary business address has its own do-not-mail flag. It starts False on its
			' own terms, and nothing in this class keeps it in step with ADDRESS_DONOTMAIL.
			Me._PRIMARYBUSINESS_ADDRESS_DONOTMAIL = false
			Me._PRIMARYBUSINESS_NUMEMPLOYEES = 0
			Me._PRIMARYBUSINESS_NUMSUBSIDIARIES = 0
			' Same String-to-Integer conversion as CLASSOF above: PREFERREDCLASSYEAR starts at 0,
			' not Nothing.
			Me._EDUCATIONALHISTORY_PREFERREDCLASSYEAR = "0"
		End Sub
		
		''' <summary>
		''' This Friend constructor is used when a load reply is in hand. It sets the same twenty
		''' defaults as the others and then copies the reply's item over them. Any field the reply
		''' leaves out keeps its constructor default.
		''' </summary>
		Friend Sub New(reply As DataFormLoadReply, request As DataFormLoadRequest)
			MyBase.New
			Me._GENDERCODE = ConstituentBatchRowCommitAddFormData.GENDERCODEVALUES.Unknown
			Me._NUMEMPLOYEES = 0
			Me._NUMSUBSIDIARIES = 0
			Me._ADDRESS_DONOTMAIL = false
			Me._ADDRESS_OMITFROMVALIDATION = false
			Me._ADDRESS_CERTIFICATIONDATA = 0
			Me._VALIDATEONLY = false
			Me._ISDECEASED = false
			Me._EDUCATIONALHISTORY_ISPRIMARYRECORD = false
			Me._EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE = ConstituentBatchRowCommitAddFormData.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Unknown
			Me._EDUCATIONALHISTORY_CLASSOF = "0"
			Me._EDUCATIONALHISTORY_GPA = 0
			Me._SPOUSE_GENDERCODE = ConstituentBatchRowCommitAddFormData.SPOUSE_GENDERCODEVALUES.Unknown
			Me._SPOUSE_COPY_ADDRESS = true
			Me._SPOUSE_COPY_PHONENUMBER = true
			Me._SPOUSE_COPY_EMAILADDRESS = true
			Me._PRIMARYBUSINESS_ADDRESS_DONOTMAIL = false
			Me._PRIMARYBUSINESS_NUMEMPLOYEES = 0
			Me._PRIMARYBUSINESS_NUMSUBSIDIARIES = 0
			Me._EDUCATIONALHISTORY_PREFERREDCLASSYEAR = "0"
			' A missing reply, or a reply without an item, leaves the defaults in place instead of
			' throwing.
			If ((Not (reply) Is Nothing)  _
						AndAlso (Not (reply.DataFormItem) Is Nothing)) Then
				' The reply's item is read field by field into this object's own fields and
				' arrays, and SetValues never stores dfi itself. Later changes to
				' reply.DataFormItem therefore do not reach this object.
				Me.SetValues(reply.DataFormItem)
			End If
		End Sub
		
		''' <summary>
		''' This public constructor takes an item already in memory. Defaults are set first and
		''' SetValues runs last, so the item's values win wherever the item has the key.
		''' </summary>
		Public Sub New(ByVal dfi As XmlTypes.DataForms.DataFormItem)
			MyBase.New
			Me._GENDERCODE = ConstituentBatchRowCommitAddFormData.GENDERCODEVALUES.Unknown
			Me._NUMEMPLOYEES = 0
			Me._NUMSUBSIDIARIES = 0
			Me._ADDRESS_DONOTMAIL = false
			Me._ADDRESS_OMITFROMVALIDATION = false
			Me._ADDRESS_CERTIFICATIONDATA = 0
			Me._VALIDATEONLY = false
			Me._ISDECEASED = false
			Me._EDUCATIONALHISTORY_ISPRIMARYRECORD = false
			Me._EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE = ConstituentBatchRowCommitAddFormData.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Unknown
			Me._EDUCATIONALHISTORY_CLASSOF = "0"
			Me._EDUCATIONALHISTORY_GPA = 0
			Me._SPOUSE_GENDERCODE = ConstituentBatchRowCommitAddFormData.SPOUSE_GENDERCODEVALUES.Unknown
			Me._SPOUSE_COPY_ADDRESS = true
			Me._SPOUSE_COPY_PHONENUMBER = true
			Me._SPOUSE_COPY_EMAILADDRESS = true
			Me._PRIMARYBUSINESS_ADDRESS_DONOTMAIL = false
			Me._PRIMARYBUSINESS_NUMEMPLOYEES = 0
			Me._PRIMARYBUSINESS_NUMSUBSIDIARIES = 0
			Me._EDUCATIONALHISTORY_PREFERREDCLASSYEAR = "0"
			' SetValues returns at once on a null item, so New(Nothing) gives the same state as
			' New().
			Me.SetValues(dfi)
		End Sub
		
		''' <summary>
		''' This is the only one of the four constructors that does not call SetValues directly. It
		''' reaches the base class's String overload of SetValuesFromDataFormItem instead.
		''' </summary>
		Public Sub New(ByVal dataFormItemXml As String)
			MyBase.New
			Me._GENDERCODE = ConstituentBatchRowCommitAddFormData.GENDERCODEVALUES.Unknown
			Me._NUMEMPLOYEES = 0
			Me._NUMSUBSIDIARIES = 0
			Me._ADDRESS_DONOTMAIL = false
			Me._ADDRESS_OMITFROMVALIDATION = false
			Me._ADDRESS_CERTIFICATIONDATA = 0
			Me._VALIDATEONLY = false
			Me._ISDECEASED = false
			Me._EDUCATIONALHISTORY_ISPRIMARYRECORD = false
			Me._EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE = ConstituentBatchRowCommitAddFormData.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Unknown
			Me._EDUCATIONALHISTORY_CLASSOF = "0"
			Me._EDUCATIONALHISTORY_GPA = 0
			Me._SPOUSE_GENDERCODE = ConstituentBatchRowCommitAddFormData.SPOUSE_GENDERCODEVALUES.Unknown
			Me._SPOUSE_COPY_ADDRESS = true
			Me._SPOUSE_COPY_PHONENUMBER = true
			Me._SPOUSE_COPY_EMAILADDRESS = true
			Me._PRIMARYBUSINESS_ADDRESS_DONOTMAIL = false
			Me._PRIMARYBUSINESS_NUMEMPLOYEES = 0
			Me._PRIMARYBUSINESS_NUMSUBSIDIARIES = 0
			Me._EDUCATIONALHISTORY_PREFERREDCLASSYEAR = "0"
			' The XML string is handed to the base class for parsing; nothing in this class checks
			' it.
			MyBase.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub
		
		''' <summary>
		''' BATCHNUMBER has no start value, so it stays Nothing until a caller or SetValues fills
		''' it.
		''' </summary>
		Private _BATCHNUMBER As String
		
		''' <summary>
		''' _ISORGANIZATION is the only enum field that none of the constructors assign. It
		''' therefore begins at its type default of 0, which is Individual, until a load or a caller
		''' changes it.
		''' </summary>
		Private _ISORGANIZATION As ConstituentBatchRowCommitAddFormData.ISORGANIZATIONVALUES
		
		Private _KEYNAME As String
		
		Private _FIRSTNAME As String
		
		Private _MIDDLENAME As String
		
		Private _MAIDENNAME As String
		
		Private _NICKNAME As String
		
		''' <summary>
		''' Code-table references such as _TITLECODEID are Nullable(Of Guid). While unset they hold
		''' Nothing, and BuildDataFormItemForSave then boxes them to Nothing rather than to a Guid.
		''' </summary>
		Private _TITLECODEID As Global.System.Nullable(Of Global.System.Guid)
		
		Private _SUFFIXCODEID As Global.System.Nullable(Of Global.System.Guid)
		
		''' <summary>
		''' Field initializers like this run in every constructor, just after MyBase.New. That is
		''' why FuzzyDate and MonthDay fields have no line in the constructor bodies.
		''' </summary>
		Private _BIRTHDATE As FuzzyDate = "00000000"
		
		''' <summary>
		''' _GENDERCODE is a plain enum and can never be Nothing. It therefore always has a value to
		''' hand to the save item; see GENDERCODEVALUES for the numbers.
		''' </summary>
		Private _GENDERCODE As ConstituentBatchRowCommitAddFormData.GENDERCODEVALUES
		
		Private _WEBADDRESS As String
		
		Private _INDUSTRYCODEID As Global.System.Nullable(Of Global.System.Guid)
		
		Private _PARENTCORPID As Global.System.Nullable(Of Global.System.Guid)
		
		''' <summary>
		''' Because the type is Nullable(Of Integer), Nothing and 0 stay distinct. The constructors
		''' choose 0, so a caller who wants no count at all must assign Nothing.
		''' </summary>
		Private _NUMEMPLOYEES As Global.System.Nullable(Of Integer)
		
		Private _NUMSUBSIDIARIES As Global.System.Nullable(Of Integer)
		
		Private _ADDRESS_ADDRESSTYPECODEID As Global.System.Nullable(Of Global.System.Guid)
		
		Private _ADDRESS_COUNTRYID As Global.System.Nullable(Of Global.System.Guid)
		
		Private _ADDRESS_ADDRESSBLOCK As String
		
		Private _ADDRESS_CITY As String
		
		Private _ADDRESS_STATEID As Global.System.Nullable(Of Global.System.Guid)
		
		Private _ADDRESS_POSTCODE As String
		
		Private _ADDRESS_DONOTMAIL As Global.System.Nullable(Of Boolean)
		
		Private _ADDRESS_COUNTYCODEID As Global.System.Nullable(Of Global.System.Guid)
		
		Private _ADDRESS_OMITFROMVALIDATION As Global.System.Nullable(Of Boolean)
		
		Private _ADDRESS_CONGRESSIONALDISTRICTCODEID As Global.System.Nullable(Of Global.System.Guid)
		
		Private _ADDRESS_STATEHOUSEDISTRICTCODEID As Global.System.Nullable(Of Global.System.Guid)
		
		Private _ADDRESS_STATESENATEDISTRICTCODEID As Global.System.Nullable(Of Global.System.Guid)
		
		Private _ADDRESS_LOCALPRECINCTCODEID As Global.System.Nullable(Of Global.System.Guid)
		
		Private _ADDRESS_INFOSOURCECODEID As Global.System.Nullable(Of Global.System.Guid)
		
		Private _ADDRESS_REGIONCODEID As Global.System.Nullable(Of Global.System.Guid)
		
		''' <summary>
		''' This field is a Nullable(Of Date), not a FuzzyDate. SetValues reads it through
		''' TryGetValueForPropertyAssignment instead of the String-or-typed branch, and
		''' BuildDataFormItemForSave passes the Date itself rather than a storage string.
		''' </summary>
		Private _ADDRESS_LASTVALIDATIONATTEMPTDATE As Global.System.Nullable(Of Date)
		
		Private _ADDRESS_VALIDATIONMESSAGE As String
		
		''' <summary>
		''' This value is read on the same String-or-typed path as NUMEMPLOYEES. A String value goes
		''' through DataListStringValueToInt, and any other value is cast straight to Nullable(Of
		''' Integer).
		''' </summary>
		Private _ADDRESS_CERTIFICATIONDATA As Global.System.Nullable(Of Integer)
		
		''' <summary>
		''' The collection members are public fields, not properties, and start as Nothing rather
		''' than as empty arrays.
		''' </summary>
		Public PHONES() As ConstituentBatchRowCommitAddFormData.PHONES_DATAITEM
		
		Private _EMAILADDRESS_EMAILADDRESSTYPECODEID As Global.System.Nullable(Of Global.System.Guid)
		
		Private _EMAILADDRESS_EMAILADDRESS As String
		
		Private _CUSTOMIDENTIFIER As String
		
		Private _VALIDATEONLY As Global.System.Nullable(Of Boolean)
		
		Private _ADDRESS_CART As String
		
		Private _ADDRESS_DPC As String
		
		Private _ADDRESS_LOT As String
		
		''' <summary>
		''' The two MonthDay fields take a four-character String initializer, where the FuzzyDate
		''' fields take eight characters. Each literal is converted to its field's type when it is
		''' assigned.
		''' </summary>
		Private _ADDRESS_STARTDATE As MonthDay = "0000"
		
		Private _ADDRESS_ENDDATE As MonthDay = "0000"
		
		Private _PRIMARYADDRESSEE_NAMEFORMATTYPECODEID As Global.System.Nullable(Of Global.System.Guid)
		
		Private _PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID As Global.System.Nullable(Of Global.System.Guid)
		
		Private _PRIMARYSALUTATION_NAMEFORMATTYPECODEID As Global.System.Nullable(Of Global.System.Guid)
		
		Private _PRIMARYSALUTATION_NAMEFORMATFUNCTIONID As Global.System.Nullable(Of Global.System.Guid)
		
		''' <summary>
		''' ISDECEASED and DECEASEDDATE are separate fields. Nothing in this class keeps the date in
		''' step with the flag, neither on load nor on save.
		''' </summary>
		Private _ISDECEASED As Global.System.Nullable(Of Boolean)
		
		Private _DECEASEDDATE As FuzzyDate = "00000000"
		
		Private _EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID As Global.System.Nullable(Of Global.System.Guid)
		
		Private _EDUCATIONALHISTORY_ISPRIMARYRECORD As Global.System.Nullable(Of Boolean)
		
		Private _EDUCATIONALHISTORY_EDUCATIONALHISTORYTYPECODEID As Global.System.Nullable(Of Global.System.Guid)
		
		Private _EDUCATIONALHISTORY_EDUCATIONALHISTORYSTATUSCODEID As Global.System.Nullable(Of Global.System.Guid)
		
		Private _EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE As ConstituentBatchRowCommitAddFormData.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES
		
		''' <summary>
		''' CLASSOF and PREFERREDCLASSYEAR are the two Nullable(Of Integer) fields whose constructor
		''' default is written as a String literal.
		''' </summary>
		Private _EDUCATIONALHISTORY_CLASSOF As Global.System.Nullable(Of Integer)
		
		Private _EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID As Global.System.Nullable(Of Global.System.Guid)
		
		''' <summary>
		''' The only non-nullable numeric field. It can never be Nothing, so it is always passed to
		''' the save item.
		''' </summary>
		Private _EDUCATIONALHISTORY_GPA As Decimal
		
		Private _EDUCATIONALHISTORY_STARTDATE As FuzzyDate = "00000000"
		
		Private _EDUCATIONALHISTORY_ENDDATE As FuzzyDate = "00000000"
		
		Private _EDUCATIONALHISTORY_KNOWNNAME As String
		
		Private _EDUCATIONALHISTORY_FRATERNITY As String
		
		''' <summary>
		''' The spouse is held as flat SPOUSE_ fields rather than a nested type. This class applies
		''' no rule between SPOUSEID and the spouse name fields, so both can be filled at once.
		''' </summary>
		Private _SPOUSEID As Global.System.Nullable(Of Global.System.Guid)
		
		Private _SPOUSE_RELATIONSHIPTYPECODEID As Global.System.Nullable(Of Global.System.Guid)
		
		Private _SPOUSE_RECIPROCALTYPECODEID As Global.System.Nullable(Of Global.System.Guid)
		
		Private _SPOUSE_KEYNAME As String
		
		Private _SPOUSE_FIRSTNAME As String
		
		Private _SPOUSE_MIDDLENAME As String
		
		Private _SPOUSE_MAIDENNAME As String
		
		Private _SPOUSE_NICKNAME As String
		
		Private _SPOUSE_TITLECODEID As Global.System.Nullable(Of Global.System.Guid)
		
		Private _SPOUSE_SUFFIXCODEID As Global.System.Nullable(Of Global.System.Guid)
		
		Private _SPOUSE_GENDERCODE As ConstituentBatchRowCommitAddFormData.SPOUSE_GENDERCODEVALUES
		
		Private _SPOUSE_BIRTHDATE As FuzzyDate = "00000000"
		
		Private _SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID As Global.System.Nullable(Of Global.System.Guid)
		
		Private _SPOUSE_EMAILADDRESS_EMAILADDRESS As String
		
		''' <summary>
		''' The three SPOUSE_COPY flags are read and written like the other Booleans. Only their
		''' True start value sets them apart.
		''' </summary>
		Private _SPOUSE_COPY_ADDRESS As Global.System.Nullable(Of Boolean)
		
		Private _SPOUSE_COPY_PHONENUMBER As Global.System.Nullable(Of Boolean)
		
		Private _SPOUSE_COPY_EMAILADDRESS As Global.System.Nullable(Of Boolean)
		
		''' <summary>
		''' PRIMARYBUSINESSID sits beside PRIMARYBUSINESS_KEYNAME and the other business fields, and
		''' this class links none of them. An ID and a key name can both be present.
		''' </summary>
		Private _PRIMARYBUSINESSID As Global.System.Nullable(Of Global.System.Guid)
		
		Private _PRIMARYBUSINESS_RELATIONSHIPTYPECODEID As Global.System.Nullable(Of Global.System.Guid)
		
		Private _PRIMARYBUSINESS_RECIPROCALTYPECODEID As Global.System.Nullable(Of Global.System.Guid)
		
		Private _PRIMARYBUSINESS_KEYNAME As String
		
		Private _PRIMARYBUSINESS_PHONE_PHONETYPECODEID As Global.System.Nullable(Of Global.System.Guid)
		
		Private _PRIMARYBUSINESS_PHONE_NUMBER As String
		
		Private _PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID As Global.System.Nullable(Of Global.System.Guid)
		
		Private _PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS As String
		
		Private _PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID As Global.System.Nullable(Of Global.System.Guid)
		
		Private _PRIMARYBUSINESS_ADDRESS_COUNTRYID As Global.System.Nullable(Of Global.System.Guid)
		
		Private _PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK As String
		
		Private _PRIMARYBUSINESS_ADDRESS_CITY As String
		
		Private _PRIMARYBUSINESS_ADDRESS_STATEID As Global.System.Nullable(Of Global.System.Guid)
		
		Private _PRIMARYBUSINESS_ADDRESS_POSTCODE As String
		
		Private _PRIMARYBUSINESS_ADDRESS_CART As String
		
		Private _PRIMARYBUSINESS_ADDRESS_DPC As String
		
		Private _PRIMARYBUSINESS_ADDRESS_LOT As String
		
		Private _PRIMARYBUSINESS_ADDRESS_DONOTMAIL As Global.System.Nullable(Of Boolean)
		
		Private _PRIMARYBUSINESS_INDUSTRYCODEID As Global.System.Nullable(Of Global.System.Guid)
		
		Private _PRIMARYBUSINESS_NUMEMPLOYEES As Global.System.Nullable(Of Integer)
		
		Private _PRIMARYBUSINESS_NUMSUBSIDIARIES As Global.System.Nullable(Of Integer)
		
		Private _PRIMARYBUSINESS_WEBADDRESS As String
		
		Private _PRIMARYBUSINESS_PARENTCORPID As Global.System.Nullable(Of Global.System.Guid)
		
		''' <summary>
		''' Like PHONES, CONSTITUENCY is a public array field. Callers can replace it or edit its
		''' elements directly, and BuildDataFormItemForSave reads whatever it holds at the moment of
		''' the call.
		''' </summary>
		Public CONSTITUENCY() As ConstituentBatchRowCommitAddFormData.CONSTITUENCY_DATAITEM
		
		Public INTEREST() As ConstituentBatchRowCommitAddFormData.INTEREST_DATAITEM
		
		Public EDUCATIONALMAJOR() As ConstituentBatchRowCommitAddFormData.EDUCATIONALMAJOR_DATAITEM
		
		Public EDUCATIONALMINOR() As ConstituentBatchRowCommitAddFormData.EDUCATIONALMINOR_DATAITEM
		
		Private _CONSTIT_SECURITY_ATTRIBUTEID As Global.System.Nullable(Of Global.System.Guid)
		
		Private _GROUPTYPEID As Global.System.Nullable(Of Global.System.Guid)
		
		''' <summary>
		''' GROUPSTARTDATE is a full Nullable(Of Date), unlike the FuzzyDate education dates. It
		''' loads and saves like ADDRESS_LASTVALIDATIONATTEMPTDATE.
		''' </summary>
		Private _GROUPSTARTDATE As Global.System.Nullable(Of Date)
		
		Private _GROUPDESCRIPTION As String
		
		''' <summary>
		''' Each GROUPMEMBERS row holds only a constituent reference and a primary flag. The order
		''' of the array is the order in which rows are written into the save item.
		''' </summary>
		Public GROUPMEMBERS() As ConstituentBatchRowCommitAddFormData.GROUPMEMBERS_DATAITEM
		
		Private _EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID As Global.System.Nullable(Of Global.System.Guid)
		
		Private _EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID As Global.System.Nullable(Of Global.System.Guid)
		
		Private _EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID As Global.System.Nullable(Of Global.System.Guid)
		
		Private _EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID As Global.System.Nullable(Of Global.System.Guid)
		
		Private _EDUCATIONALHISTORY_PREFERREDCLASSYEAR As Global.System.Nullable(Of Integer)
		
		Private _EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID As Global.System.Nullable(Of Global.System.Guid)
		
		Private _EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE As FuzzyDate = "00000000"
		
		Private _EDUCATIONALHISTORY_COMMENT As String
		
		''' <summary>
		''' The affiliated and unaffiliated lists use different row types. The affiliated rows hold
		''' academic catalog references, and the unaffiliated rows hold educational code references.
		''' </summary>
		Public AFFILIATEDADDITIONALINFORMATION() As ConstituentBatchRowCommitAddFormData.AFFILIATEDADDITIONALINFORMATION_DATAITEM
		
		Public UNAFFILIATEDADDITIONALINFORMATION() As ConstituentBatchRowCommitAddFormData.UNAFFILIATEDADDITIONALINFORMATION_DATAITEM
		
		Public EDUCATIONALINVOLVEMENT() As ConstituentBatchRowCommitAddFormData.EDUCATIONALINVOLVEMENT_DATAITEM
		
		Private _EDUCATIONALHISTORY_DATEGRADUATED As FuzzyDate = "00000000"
		
		Private _EDUCATIONALHISTORY_DATELEFT As FuzzyDate = "00000000"
		
		Private _EDUCATIONALHISTORY_LEVELCODEID As Global.System.Nullable(Of Global.System.Guid)
		
		Private _EDUCATIONALHISTORY_REASONCODEID As Global.System.Nullable(Of Global.System.Guid)
		
		''' <summary>
		''' The reason code is stored apart from ADDRESS_DONOTMAIL. Nothing here clears the reason
		''' when the flag is False, or requires a reason when the flag is True.
		''' </summary>
		Private _ADDRESS_DONOTMAILREASONCODEID As Global.System.Nullable(Of Global.System.Guid)
		
		Private _PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID As Global.System.Nullable(Of Global.System.Guid)
		
		''' <summary>
		''' ALTERNATELOOKUPIDS follows the same Nothing-or-array rules as the other nine
		''' collections. Each row pairs a code reference with a text value.
		''' </summary>
		Public ALTERNATELOOKUPIDS() As ConstituentBatchRowCommitAddFormData.ALTERNATELOOKUPIDS_DATAITEM
		
		''' <summary>
		''' Every property in this class passes straight through to its backing field, with no
		''' validation, trimming or change notice. SetValues and BuildDataFormItemForSave both go
		''' through these properties, so logic added to any getter or setter also changes how items
		''' are loaded and saved.
		''' </summary>
		Public Property BATCHNUMBER() As String
			Get
				Return Me._BATCHNUMBER
			End Get
			Set
				Me._BATCHNUMBER = value
			End Set
		End Property
		
		''' <summary>
		''' The setter accepts any ISORGANIZATIONVALUES value, including unnamed numbers that reach
		''' it through the byte cast in SetValues.
		''' </summary>
		Public Property ISORGANIZATION() As ConstituentBatchRowCommitAddFormData.ISORGANIZATIONVALUES
			Get
				Return Me._ISORGANIZATION
			End Get
			Set
				Me._ISORGANIZATION = value
			End Set
		End Property
		
		Public Property KEYNAME() As String
			Get
				Return Me._KEYNAME
			End Get
			Set
				Me._KEYNAME = value
			End Set
		End Property
		
		Public Property FIRSTNAME() As String
			Get
				Return Me._FIRSTNAME
			End Get
			Set
				Me._FIRSTNAME = value
			End Set
		End Property
		
		Public Property MIDDLENAME() As String
			Get
				Return Me._MIDDLENAME
			End Get
			Set
				Me._MIDDLENAME = value
			End Set
		End Property
		
		Public Property MAIDENNAME() As String
			Get
				Return Me._MAIDENNAME
			End Get
			Set
				Me._MAIDENNAME = value
			End Set
		End Property
		
		Public Property NICKNAME() As String
			Get
				Return Me._NICKNAME
			End Get
			Set
				Me._NICKNAME = value
			End Set
		End Property
		
		''' <summary>
		''' Assigning Nothing clears the code and assigning a Guid stores it as given. Nothing here
		''' checks that the Guid matches an existing code entry.
		''' </summary>
		Public Property TITLECODEID() As Global.System.Nullable(Of Global.System.Guid)
			Get
				Return Me._TITLECODEID
			End Get
			Set
				Me._TITLECODEID = value
			End Set
		End Property
		
		Public Property SUFFIXCODEID() As Global.System.Nullable(Of Global.System.Guid)
			Get
				Return Me._SUFFIXCODEID
			End Get
			Set
				Me._SUFFIXCODEID = value
			End Set
		End Property
		
		''' <summary>
		''' BuildDataFormItemForSave calls ToStorageString on whatever this property returns. Any
		''' value assigned here must therefore support that call.
		''' </summary>
		Public Property BIRTHDATE() As FuzzyDate
			Get
				Return Me._BIRTHDATE
			End Get
			Set
				Me._BIRTHDATE = value
			End Set
		End Property
		
		''' <summary>
		''' As with ISORGANIZATION, any GENDERCODEVALUES value is accepted, whether it is named or
		''' not.
		''' </summary>
		Public Property GENDERCODE() As ConstituentBatchRowCommitAddFormData.GENDERCODEVALUES
			Get
				Return Me._GENDERCODE
			End Get
			Set
				Me._GENDERCODE = value
			End Set
		End Property
		
		Public Property WEBADDRESS() As String
			Get
				Return Me._WEBADDRESS
			End Get
			Set
				Me._WEBADDRESS = value
			End Set
		End Property
		
		Public Property INDUSTRYCODEID() As Global.System.Nullable(Of Global.System.Guid)
			Get
				Return Me._INDUSTRYCODEID
			End Get
			Set
				Me._INDUSTRYCODEID = value
			End Set
		End Property
		
		Public Property PARENTCORPID() As Global.System.Nullable(Of Global.System.Guid)
			Get
				Return Me._PARENTCORPID
			End Get
			Set
				Me._PARENTCORPID = value
			End Set
		End Property
		
		''' <summary>
		''' The setter enforces no range, so negative counts and Nothing are both stored as given.
		''' </summary>
		Public Property NUMEMPLOYEES() As Global.System.Nullable(Of Integer)
			Get
				Return Me._NUMEMPLOYEES
			End Get
			Set
				Me._NUMEMPLOYEES = value
			End Set
		End Property
		
		Public Property NUMSUBSIDIARIES() As Global.System.Nullable(Of Integer)
			Get
				Return Me._NUMSUBSIDIARIES
			End Get
			Set
				Me._NUMSUBSIDIARIES = value
			End Set
		End Property
		
		Public Property ADDRESS_ADDRESSTYPECODEID() As Global.System.Nullable(Of Global.System.Guid)
			Get
				Return Me._ADDRESS_ADDRESSTYPECODEID
			End Get
			Set
				Me._ADDRESS_ADDRESSTYPECODEID = value
			End Set
		End Property
		
		Public Property ADDRESS_COUNTRYID() As Global.System.Nullable(Of Global.System.Guid)
			Get
				Return Me._ADDRESS_COUNTRYID
			End Get
			Set
				Me._ADDRESS_COUNTRYID = value
			End Set
		End Property
		
		Public Property ADDRESS_ADDRESSBLOCK() As String
			Get
				Return Me._ADDRESS_ADDRESSBLOCK
			End Get
			Set
				Me._ADDRESS_ADDRESSBLOCK = value
			End Set
		End Property
		
		Public Property ADDRESS_CITY() As String
			Get
				Return Me._ADDRESS_CITY
			End Get
			Set
				Me._ADDRESS_CITY = value
			End Set
		End Property
		
		Public Property ADDRESS_STATEID() As Global.System.Nullable(Of Global.System.Guid)
			Get
				Return Me._ADDRESS_STATEID
			End Get
			Set
				Me._ADDRESS_STATEID = value
			End Set
		End Property
		
		Public Property ADDRESS_POSTCODE() As String
			Get
				Return Me._ADDRESS_POSTCODE
			End Get
			Set
				Me._ADDRESS_POSTCODE = value
			End Set
		End Property
		
		''' <summary>
		''' This is a three-state value: True, False or Nothing. The constructors start it at False,
		''' and SetValues only ever writes True or False, so Nothing appears only when a caller
		''' assigns it.
		''' </summary>
		Public Property ADDRESS_DONOTMAIL() As Global.System.Nullable(Of Boolean)
			Get
				Return Me._ADDRESS_DONOTMAIL
			End Get
			Set
				Me._ADDRESS_DONOTMAIL = value
			End Set
		End Property
		
		Public Property ADDRESS_COUNTYCODEID() As Global.System.Nullable(Of Global.System.Guid)
			Get
				Return Me._ADDRESS_COUNTYCODEID
			End Get
			Set
				Me._ADDRESS_COUNTYCODEID = value
			End Set
		End Property
		
		Public Property ADDRESS_OMITFROMVALIDATION() As Global.System.Nullable(Of Boolean)
			Get
				Return Me._ADDRESS_OMITFROMVALIDATION
			End Get
			Set
				Me._ADDRESS_OMITFROMVALIDATION = value
			End Set
		End Property
		
		Public Property ADDRESS_CONGRESSIONALDISTRICTCODEID() As Global.System.Nullable(Of Global.System.Guid)
			Get
				Return Me._ADDRESS_CONGRESSIONALDISTRICTCODEID
			End Get
			Set
				Me._ADDRESS_CONGRESSIONALDISTRICTCODEID = value
			End Set
		End Property
		
		Public Property ADDRESS_STATEHOUSEDISTRICTCODEID() As Global.System.Nullable(Of Global.System.Guid)
			Get
				Return Me._ADDRESS_STATEHOUSEDISTRICTCODEID
			End Get
			Set
				Me._ADDRESS_STATEHOUSEDISTRICTCODEID = value
			End Set
		End Property
		
		Public Property ADDRESS_STATESENATEDISTRICTCODEID() As Global.System.Nullable(Of Global.System.Guid)
			Get
				Return Me._ADDRESS_STATESENATEDISTRICTCODEID
			End Get
			Set
				Me._ADDRESS_STATESENATEDISTRICTCODEID = value
			End Set
		End Property
		
		Public Property ADDRESS_LOCALPRECINCTCODEID() As Global.System.Nullable(Of Global.System.Guid)
			Get
				Return Me._ADDRESS_LOCALPRECINCTCODEID
			End Get
			Set
				Me._ADDRESS_LOCALPRECINCTCODEID = value
			End Set
		End Property
		
		Public Property ADDRESS_INFOSOURCECODEID() As Global.System.Nullable(Of Global.System.Guid)
			Get
				Return Me._ADDRESS_INFOSOURCECODEID
			End Get
			Set
				Me._ADDRESS_INFOSOURCECODEID = value
			End Set
		End Property
		
		Public Property ADDRESS_REGIONCODEID() As Global.System.Nullable(Of Global.System.Guid)
			Get
				Return Me._ADDRESS_REGIONCODEID
			End Get
			Set
				Me._ADDRESS_REGIONCODEID = value
			End Set
		End Property
		
		''' <summary>
		''' Only callers or SetValues set this field. Nothing in this class stamps it with the
		''' current time during validation or save.
		''' </summary>
		Public Property ADDRESS_LASTVALIDATIONATTEMPTDATE() As Global.System.Nullable(Of Date)
			Get
				Return Me._ADDRESS_LASTVALIDATIONATTEMPTDATE
			End Get
			Set
				Me._ADDRESS_LASTVALIDATIONATTEMPTDATE = value
			End Set
		End Property
		
		Public Property ADDRESS_VALIDATIONMESSAGE() As String
			Get
				Return Me._ADDRESS_VALIDATIONMESSAGE
			End Get
			Set
				Me._ADDRESS_VALIDATIONMESSAGE = value
			End Set
		End Property
		
		Public Property ADDRESS_CERTIFICATIONDATA() As Global.System.Nullable(Of Integer)
			Get
				Return Me._ADDRESS_CERTIFICATIONDATA
			End Get
			Set
				Me._ADDRESS_CERTIFICATIONDATA = value
			End Set
		End Property
		
		Public Property EMAILADDRESS_EMAILADDRESSTYPECODEID() As Global.System.Nullable(Of Global.System.Guid)
			Get
				Return Me._EMAILADDRESS_EMAILADDRESSTYPECODEID
			End Get
			Set
				Me._EMAILADDRESS_EMAILADDRESSTYPECODEID = value
			End Set
		End Property
		
		Public Property EMAILADDRESS_EMAILADDRESS() As String
			Get
				Return Me._EMAILADDRESS_EMAILADDRESS
			End Get
			Set
				Me._EMAILADDRESS_EMAILADDRESS = value
			End Set
		End Property
		
		Public Property CUSTOMIDENTIFIER() As String
			Get
				Return Me._CUSTOMIDENTIFIER
			End Get
			Set
				Me._CUSTOMIDENTIFIER = value
			End Set
		End Property
		
		Public Property VALIDATEONLY() As Global.System.Nullable(Of Boolean)
			Get
				Return Me._VALIDATEONLY
			End Get
			Set
				Me._VALIDATEONLY = value
			End Set
		End Property
		
		Public Property ADDRESS_CART() As String
			Get
				Return Me._ADDRESS_CART
			End Get
			Set
				Me._ADDRESS_CART = value
			End Set
		End Property
		
		Public Property ADDRESS_DPC() As String
			Get
				Return Me._ADDRESS_DPC
			End Get
			Set
				Me._ADDRESS_DPC = value
			End Set
		End Property
		
		Public Property ADDRESS_LOT() As String
			Get
				Return Me._ADDRESS_LOT
			End Get
			Set
				Me._ADDRESS_LOT = value
			End Set
		End Property
		
		''' <summary>
		''' MonthDay carries no year. SetValues fills it through DataListStringValueToMonthDay for
		''' text, or through a direct cast for a typed value.
		''' </summary>
		Public Property ADDRESS_STARTDATE() As MonthDay
			Get
				Return Me._ADDRESS_STARTDATE
			End Get
			Set
				Me._ADDRESS_STARTDATE = value
			End Set
		End Property
		
		Public Property ADDRESS_ENDDATE() As MonthDay
			Get
				Return Me._ADDRESS_ENDDATE
			End Get
			Set
				Me._ADDRESS_ENDDATE = value
			End Set
		End Property
		
		Public Property PRIMARYADDRESSEE_NAMEFORMATTYPECODEID() As Global.System.Nullable(Of Global.System.Guid)
			Get
				Return Me._PRIMARYADDRESSEE_NAMEFORMATTYPECODEID
			End Get
			Set
				Me._PRIMARYADDRESSEE_NAMEFORMATTYPECODEID = value
			End Set
		End Property
		
		Public Property PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID() As Global.System.Nullable(Of Global.System.Guid)
			Get
				Return Me._PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID
			End Get
			Set
				Me._PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID = value
			End Set
		End Property
		
		Public Property PRIMARYSALUTATION_NAMEFORMATTYPECODEID() As Global.System.Nullable(Of Global.System.Guid)
			Get
				Return Me._PRIMARYSALUTATION_NAMEFORMATTYPECODEID
			End Get
			Set
				Me._PRIMARYSALUTATION_NAMEFORMATTYPECODEID = value
			End Set
		End Property
		
		Public Property PRIMARYSALUTATION_NAMEFORMATFUNCTIONID() As Global.System.Nullable(Of Global.System.Guid)
			Get
				Return Me._PRIMARYSALUTATION_NAMEFORMATFUNCTIONID
			End Get
			Set
				Me._PRIMARYSALUTATION_NAMEFORMATFUNCTIONID = value
			End Set
		End Property
		
		Public Property ISDECEASED() As Global.System.Nullable(Of Boolean)
			Get
				Return Me._ISDECEASED
			End Get
			Set
				Me._ISDECEASED = value
			End Set
		End Property
		
		Public Property DECEASEDDATE() As FuzzyDate
			Get
				Return Me._DECEASEDDATE
			End Get
			Set
				Me._DECEASEDDATE = value
			End Set
		End Property
		
		Public Property EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID() As Global.System.Nullable(Of Global.System.Guid)
			Get
				Return Me._EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID
			End Get
			Set
				Me._EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID = value
			End Set
		End Property
		
		Public Property EDUCATIONALHISTORY_ISPRIMARYRECORD() As Global.System.Nullable(Of Boolean)
			Get
				Return Me._EDUCATIONALHISTORY_ISPRIMARYRECORD
			End Get
			Set
				Me._EDUCATIONALHISTORY_ISPRIMARYRECORD = value
			End Set
		End Property
		
		Public Property EDUCATIONALHISTORY_EDUCATIONALHISTORYTYPECODEID() As Global.System.Nullable(Of Global.System.Guid)
			Get
				Return Me._EDUCATIONALHISTORY_EDUCATIONALHISTORYTYPECODEID
			End Get
			Set
				Me._EDUCATIONALHISTORY_EDUCATIONALHISTORYTYPECODEID = value
			End Set
		End Property
		
		Public Property EDUCATIONALHISTORY_EDUCATIONALHISTORYSTATUSCODEID() As Global.System.Nullable(Of Global.System.Guid)
			Get
				Return Me._EDUCATIONALHISTORY_EDUCATIONALHISTORYSTATUSCODEID
			End Get
			Set
				Me._EDUCATIONALHISTORY_EDUCATIONALHISTORYSTATUSCODEID = value
			End Set
		End Property
		
		''' <summary>
		''' The setter accepts any value of the enum. The constructors start it at Unknown, and
		''' SetValues can also store unnamed numbers in it through the byte cast.
		''' </summary>
		Public Property EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE() As ConstituentBatchRowCommitAddFormData.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES
			Get
				Return Me._EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE
			End Get
			Set
				Me._EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE = value
			End Set
		End Property
		
		''' <summary>
		''' Nothing and 0 differ here. SetValues skips a missing, Nothing or DBNull value instead of
		''' assigning Nothing, so CLASSOF becomes Nothing only if a caller assigns it.
		''' </summary>
		Public Property EDUCATIONALHISTORY_CLASSOF() As Global.System.Nullable(Of Integer)
			Get
				Return Me._EDUCATIONALHISTORY_CLASSOF
			End Get
			Set
				Me._EDUCATIONALHISTORY_CLASSOF = value
			End Set
		End Property
		
		Public Property EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID() As Global.System.Nullable(Of Global.System.Guid)
			Get
				Return Me._EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID
			End Get
			Set
				Me._EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID = value
			End Set
		End Property
		
		''' <summary>
		''' Being a Decimal, the property accepts any Decimal value, and no range is applied in this
		''' class.
		''' </summary>
		Public Property EDUCATIONALHISTORY_GPA() As Decimal
			Get
				Return Me._EDUCATIONALHISTORY_GPA
			End Get
			Set
				Me._EDUCATIONALHISTORY_GPA = value
			End Set
		End Property
		
		Public Property EDUCATIONALHISTORY_STARTDATE() As FuzzyDate
			Get
				Return Me._EDUCATIONALHISTORY_STARTDATE
			End Get
			Set
				Me._EDUCATIONALHISTORY_STARTDATE = value
			End Set
		End Property
		
		Public Property EDUCATIONALHISTORY_ENDDATE() As FuzzyDate
			Get
				Return Me._EDUCATIONALHISTORY_ENDDATE
			End Get
			Set
				Me._EDUCATIONALHISTORY_ENDDATE = value
			End Set
		End Property
		
		Public Property EDUCATIONALHISTORY_KNOWNNAME() As String
			Get
				Return Me._EDUCATIONALHISTORY_KNOWNNAME
			End Get
			Set
				Me._EDUCATIONALHISTORY_KNOWNNAME = value
			End Set
		End Property
		
		Public Property EDUCATIONALHISTORY_FRATERNITY() As String
			Get
				Return Me._EDUCATIONALHISTORY_FRATERNITY
			End Get
			Set
				Me._EDUCATIONALHISTORY_FRATERNITY = value
			End Set
		End Property
		
		Public Property SPOUSEID() As Global.System.Nullable(Of Global.System.Guid)
			Get
				Return Me._SPOUSEID
			End Get
			Set
				Me._SPOUSEID = value
			End Set
		End Property
		
		Public Property SPOUSE_RELATIONSHIPTYPECODEID() As Global.System.Nullable(Of Global.System.Guid)
			Get
				Return Me._SPOUSE_RELATIONSHIPTYPECODEID
			End Get
			Set
				Me._SPOUSE_RELATIONSHIPTYPECODEID = value
			End Set
		End Property
		
		Public Property SPOUSE_RECIPROCALTYPECODEID() As Global.System.Nullable(Of Global.System.Guid)
			Get
				Return Me._SPOUSE_RECIPROCALTYPECODEID
			End Get
			Set
				Me._SPOUSE_RECIPROCALTYPECODEID = value
			End Set
		End Property
		
		Public Property SPOUSE_KEYNAME() As String
			Get
				Return Me._SPOUSE_KEYNAME
			End Get
			Set
				Me._SPOUSE_KEYNAME = value
			End Set
		End Property
		
		Public Property SPOUSE_FIRSTNAME() As String
			Get
				Return Me._SPOUSE_FIRSTNAME
			End Get
			Set
				Me._SPOUSE_FIRSTNAME = value
			End Set
		End Property
		
		Public Property SPOUSE_MIDDLENAME() As String
			Get
				Return Me._SPOUSE_MIDDLENAME
			End Get
			Set
				Me._SPOUSE_MIDDLENAME = value
			End Set
		End Property
		
		Public Property SPOUSE_MAIDENNAME() As String
			Get
				Return Me._SPOUSE_MAIDENNAME
			End Get
			Set
				Me._SPOUSE_MAIDENNAME = value
			End Set
		End Property
		
		Public Property SPOUSE_NICKNAME() As String
			Get
				Return Me._SPOUSE_NICKNAME
			End Get
			Set
				Me._SPOUSE_NICKNAME = value
			End Set
		End Property
		
		Public Property SPOUSE_TITLECODEID() As Global.System.Nullable(Of Global.System.Guid)
			Get
				Return Me._SPOUSE_TITLECODEID
			End Get
			Set
				Me._SPOUSE_TITLECODEID = value
			End Set
		End Property
		
		Public Property SPOUSE_SUFFIXCODEID() As Global.System.Nullable(Of Global.System.Guid)
			Get
				Return Me._SPOUSE_SUFFIXCODEID
			End Get
			Set
				Me._SPOUSE_SUFFIXCODEID = value
			End Set
		End Property
		
		Public Property SPOUSE_GENDERCODE() As ConstituentBatchRowCommitAddFormData.SPOUSE_GENDERCODEVALUES
			Get
				Return Me._SPOUSE_GENDERCODE
			End Get
			Set
				Me._SPOUSE_GENDERCODE = value
			End Set
		End Property
		
		Public Property SPOUSE_BIRTHDATE() As FuzzyDate
			Get
				Return Me._SPOUSE_BIRTHDATE
			End Get
			Set
				Me._SPOUSE_BIRTHDATE = value
			End Set
		End Property
		
		Public Property SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID() As Global.System.Nullable(Of Global.System.Guid)
			Get
				Return Me._SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID
			End Get
			Set
				Me._SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID = value
			End Set
		End Property
		
		Public Property SPOUSE_EMAILADDRESS_EMAILADDRESS() As String
			Get
				Return Me._SPOUSE_EMAILADDRESS_EMAILADDRESS
			End Get
			Set
				Me._SPOUSE_EMAILADDRESS_EMAILADDRESS = value
			End Set
		End Property
		
		''' <summary>
		''' This class only carries the flag. No member here copies the constituent's address into
		''' any spouse field.
		''' </summary>
		Public Property SPOUSE_COPY_ADDRESS() As Global.System.Nullable(Of Boolean)
			Get
				Return Me._SPOUSE_COPY_ADDRESS
			End Get
			Set
				Me._SPOUSE_COPY_ADDRESS = value
			End Set
		End Property
		
		Public Property SPOUSE_COPY_PHONENUMBER() As Global.System.Nullable(Of Boolean)
			Get
				Return Me._SPOUSE_COPY_PHONENUMBER
			End Get
			Set
				Me._SPOUSE_COPY_PHONENUMBER = value
			End Set
		End Property
		
		Public Property SPOUSE_COPY_EMAILADDRESS() As Global.System.Nullable(Of Boolean)
			Get
				Return Me._SPOUSE_COPY_EMAILADDRESS
			End Get
			Set
				Me._SPOUSE_COPY_EMAILADDRESS = value
			End Set
		End Property
		
		''' <summary>
		''' Like SPOUSEID, this ID is stored with no rule tying it to PRIMARYBUSINESS_KEYNAME or the
		''' other business fields.
		''' </summary>
		Public Property PRIMARYBUSINESSID() As Global.System.Nullable(Of Global.System.Guid)
			Get
				Return Me._PRIMARYBUSINESSID
			End Get
			Set
				Me._PRIMARYBUSINESSID = value
			End Set
		End Property
		
		Public Property PRIMARYBUSINESS_RELATIONSHIPTYPECODEID() As Global.System.Nullable(Of Global.System.Guid)
			Get
				Return Me._PRIMARYBUSINESS_RELATIONSHIPTYPECODEID
			End Get
			Set
				Me._PRIMARYBUSINESS_RELATIONSHIPTYPECODEID = value
			End Set
		End Property
		
		Public Property PRIMARYBUSINESS_RECIPROCALTYPECODEID() As Global.System.Nullable(Of Global.System.Guid)
			Get
				Return Me._PRIMARYBUSINESS_RECIPROCALTYPECODEID
			End Get
			Set
				Me._PRIMARYBUSINESS_RECIPROCALTYPECODEID = value
			End Set
		End Property
		
		Public Property PRIMARYBUSINESS_KEYNAME() As String
			Get
				Return Me._PRIMARYBUSINESS_KEYNAME
			End Get
			Set
				Me._PRIMARYBUSINESS_KEYNAME = value
			End Set
		End Property
		
		Public Property PRIMARYBUSINESS_PHONE_PHONETYPECODEID() As Global.System.Nullable(Of Global.System.Guid)
			Get
				Return Me._PRIMARYBUSINESS_PHONE_PHONETYPECODEID
			End Get
			Set
				Me._PRIMARYBUSINESS_PHONE_PHONETYPECODEID = value
			End Set
		End Property
		
		Public Property PRIMARYBUSINESS_PHONE_NUMBER() As String
			Get
				Return Me._PRIMARYBUSINESS_PHONE_NUMBER
			End Get
			Set
				Me._PRIMARYBUSINESS_PHONE_NUMBER = value
			End Set
		End Property
		
		Public Property PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID() As Global.System.Nullable(Of Global.System.Guid)
			Get
				Return Me._PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID
			End Get
			Set
				Me._PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID = value
			End Set
		End Property
		
		Public Property PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS() As String
			Get
				Return Me._PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS
			End Get
			Set
				Me._PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS = value
			End Set
		End Property
		
		Public Property PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID() As Global.System.Nullable(Of Global.System.Guid)
			Get
				Return Me._PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID
			End Get
			Set
				Me._PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID = value
			End Set
		End Property
		
		Public Property PRIMARYBUSINESS_ADDRESS_COUNTRYID() As Global.System.Nullable(Of Global.System.Guid)
			Get
				Return Me._PRIMARYBUSINESS_ADDRESS_COUNTRYID
			End Get
			Set
				Me._PRIMARYBUSINESS_ADDRESS_COUNTRYID = value
			End Set
		End Property
		
		Public Property PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK() As String
			Get
				Return Me._PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK
			End Get
			Set
				Me._PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK = value
			End Set
		End Property
		
		Public Property PRIMARYBUSINESS_ADDRESS_CITY() As String
			Get
				Return Me._PRIMARYBUSINESS_ADDRESS_CITY
			End Get
			Set
				Me._PRIMARYBUSINESS_ADDRESS_CITY = value
			End Set
		End Property
		
		Public Property PRIMARYBUSINESS_ADDRESS_STATEID() As Global.System.Nullable(Of Global.System.Guid)
			Get
				Return Me._PRIMARYBUSINESS_ADDRESS_STATEID
			End Get
			Set
				Me._PRIMARYBUSINESS_ADDRESS_STATEID = value
			End Set
		End Property
		
		Public Property PRIMARYBUSINESS_ADDRESS_POSTCODE() As String
			Get
				Return Me._PRIMARYBUSINESS_ADDRESS_POSTCODE
			End Get
			Set
				Me._PRIMARYBUSINESS_ADDRESS_POSTCODE = value
			End Set
		End Property
		
		Public Property PRIMARYBUSINESS_ADDRESS_CART() As String
			Get
				Return Me._PRIMARYBUSINESS_ADDRESS_CART
			End Get
			Set
				Me._PRIMARYBUSINESS_ADDRESS_CART = value
			End Set
		End Property
		
		Public Property PRIMARYBUSINESS_ADDRESS_DPC() As String
			Get
				Return Me._PRIMARYBUSINESS_ADDRESS_DPC
			End Get
			Set
				Me._PRIMARYBUSINESS_ADDRESS_DPC = value
			End Set
		End Property
		
		Public Property PRIMARYBUSINESS_ADDRESS_LOT() As String
			Get
				Return Me._PRIMARYBUSINESS_ADDRESS_LOT
			End Get
			Set
				Me._PRIMARYBUSINESS_ADDRESS_LOT = value
			End Set
		End Property
		
		Public Property PRIMARYBUSINESS_ADDRESS_DONOTMAIL() As Global.System.Nullable(Of Boolean)
			Get
				Return Me._PRIMARYBUSINESS_ADDRESS_DONOTMAIL
			End Get
			Set
				Me._PRIMARYBUSINESS_ADDRESS_DONOTMAIL = value
			End Set
		End Property
		
		Public Property PRIMARYBUSINESS_INDUSTRYCODEID() As Global.System.Nullable(Of Global.System.Guid)
			Get
				Return Me._PRIMARYBUSINESS_INDUSTRYCODEID
			End Get
			Set
				Me._PRIMARYBUSINESS_INDUSTRYCODEID = value
			End Set
		End Property
		
		Public Property PRIMARYBUSINESS_NUMEMPLOYEES() As Global.System.Nullable(Of Integer)
			Get
				Return Me._PRIMARYBUSINESS_NUMEMPLOYEES
			End Get
			Set
				Me._PRIMARYBUSINESS_NUMEMPLOYEES = value
			End Set
		End Property
		
		Public Property PRIMARYBUSINESS_NUMSUBSIDIARIES() As Global.System.Nullable(Of Integer)
			Get
				Return Me._PRIMARYBUSINESS_NUMSUBSIDIARIES
			End Get
			Set
				Me._PRIMARYBUSINESS_NUMSUBSIDIARIES = value
			End Set
		End Property
		
		Public Property PRIMARYBUSINESS_WEBADDRESS() As String
			Get
				Return Me._PRIMARYBUSINESS_WEBADDRESS
			End Get
			Set
				Me._PRIMARYBUSINESS_WEBADDRESS = value
			End Set
		End Property
		
		Public Property PRIMARYBUSINESS_PARENTCORPID() As Global.System.Nullable(Of Global.System.Guid)
			Get
				Return Me._PRIMARYBUSINESS_PARENTCORPID
			End Get
			Set
				Me._PRIMARYBUSINESS_PARENTCORPID = value
			End Set
		End Property
		
		Public Property CONSTIT_SECURITY_ATTRIBUTEID() As Global.System.Nullable(Of Global.System.Guid)
			Get
				Return Me._CONSTIT_SECURITY_ATTRIBUTEID
			End Get
			Set
				Me._CONSTIT_SECURITY_ATTRIBUTEID = value
			End Set
		End Property
		
		Public Property GROUPTYPEID() As Global.System.Nullable(Of Global.System.Guid)
			Get
				Return Me._GROUPTYPEID
			End Get
			Set
				Me._GROUPTYPEID = value
			End Set
		End Property
		
		''' <summary>
		''' This holds a full Nullable(Of Date) rather than a FuzzyDate, so partial dates cannot be
		''' held here.
		''' </summary>
		Public Property GROUPSTARTDATE() As Global.System.Nullable(Of Date)
			Get
				Return Me._GROUPSTARTDATE
			End Get
			Set
				Me._GROUPSTARTDATE = value
			End Set
		End Property
		
		Public Property GROUPDESCRIPTION() As String
			Get
				Return Me._GROUPDESCRIPTION
			End Get
			Set
				Me._GROUPDESCRIPTION = value
			End Set
		End Property
		
		Public Property EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID() As Global.System.Nullable(Of Global.System.Guid)
			Get
				Return Me._EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID
			End Get
			Set
				Me._EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID = value
			End Set
		End Property
		
		Public Property EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID() As Global.System.Nullable(Of Global.System.Guid)
			Get
				Return Me._EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID
			End Get
			Set
				Me._EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID = value
			End Set
		End Property
		
		Public Property EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID() As Global.System.Nullable(Of Global.System.Guid)
			Get
				Return Me._EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID
			End Get
			Set
				Me._EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID = value
			End Set
		End Property
		
		Public Property EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID() As Global.System.Nullable(Of Global.System.Guid)
			Get
				Return Me._EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID
			End Get
			Set
				Me._EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID = value
			End Set
		End Property
		
		''' <summary>
		''' This value is separate from EDUCATIONALHISTORY_CLASSOF, and setting one never changes
		''' the other.
		''' </summary>
		Public Property EDUCATIONALHISTORY_PREFERREDCLASSYEAR() As Global.System.Nullable(Of Integer)
			Get
				Return Me._EDUCATIONALHISTORY_PREFERREDCLASSYEAR
			End Get
			Set
				Me._EDUCATIONALHISTORY_PREFERREDCLASSYEAR = value
			End Set
		End Property
		
		Public Property EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID() As Global.System.Nullable(Of Global.System.Guid)
			Get
				Return Me._EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID
			End Get
			Set
				Me._EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID = value
			End Set
		End Property
		
		Public Property EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE() As FuzzyDate
			Get
				Return Me._EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE
			End Get
			Set
				Me._EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE = value
			End Set
		End Property
		
		Public Property EDUCATIONALHISTORY_COMMENT() As String
			Get
				Return Me._EDUCATIONALHISTORY_COMMENT
			End Get
			Set
				Me._EDUCATIONALHISTORY_COMMENT = value
			End Set
		End Property
		
		Public Property EDUCATIONALHISTORY_DATEGRADUATED() As FuzzyDate
			Get
				Return Me._EDUCATIONALHISTORY_DATEGRADUATED
			End Get
			Set
				Me._EDUCATIONALHISTORY_DATEGRADUATED = value
			End Set
		End Property
		
		Public Property EDUCATIONALHISTORY_DATELEFT() As FuzzyDate
			Get
				Return Me._EDUCATIONALHISTORY_DATELEFT
			End Get
			Set
				Me._EDUCATIONALHISTORY_DATELEFT = value
			End Set
		End Property
		
		Public Property EDUCATIONALHISTORY_LEVELCODEID() As Global.System.Nullable(Of Global.System.Guid)
			Get
				Return Me._EDUCATIONALHISTORY_LEVELCODEID
			End Get
			Set
				Me._EDUCATIONALHISTORY_LEVELCODEID = value
			End Set
		End Property
		
		Public Property EDUCATIONALHISTORY_REASONCODEID() As Global.System.Nullable(Of Global.System.Guid)
			Get
				Return Me._EDUCATIONALHISTORY_REASONCODEID
			End Get
			Set
				Me._EDUCATIONALHISTORY_REASONCODEID = value
			End Set
		End Property
		
		Public Property ADDRESS_DONOTMAILREASONCODEID() As Global.System.Nullable(Of Global.System.Guid)
			Get
				Return Me._ADDRESS_DONOTMAILREASONCODEID
			End Get
			Set
				Me._ADDRESS_DONOTMAILREASONCODEID = value
			End Set
		End Property
		
		Public Property PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID() As Global.System.Nullable(Of Global.System.Guid)
			Get
				Return Me._PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID
			End Get
			Set
				Me._PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID = value
			End Set
		End Property
		
		''' <summary>
		''' The same for every instance: it is ConstituentBatchRowCommitAddForm.SpecId and does not
		''' depend on any field.
		''' </summary>
		Public Overloads Overrides ReadOnly Property DataFormInstanceID() As Global.System.Guid
			Get
				Return ConstituentBatchRowCommitAddForm.SpecId
			End Get
		End Property
		
		''' <summary>
		''' Each call rebuilds the item from the current field values.
		''' </summary>
		Public Overrides Function ToDataFormItem() As XmlTypes.DataForms.DataFormItem
			' Delegating to the private builder keeps a single place where the save keys are
			' written. The base class only ever sees this override.
			Return Me.BuildDataFormItemForSave
		End Function
		
		''' <summary>
		''' Copies each field present in dfi onto this object. A field the item lacks keeps its
		''' current value, which is how the constructor defaults survive a partial item. Fields read
		''' through TryGetValue also skip a null or DBNull value.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As XmlTypes.DataForms.DataFormItem)
			' A null item is a no-op, not an error.
			If (dfi Is Nothing) Then
				Return
			End If
			' tempValue and tempDfv serve the fields read through TryGetValue. Each is cleared
			' again before every such field, so no value from the previous field can leak into the
			' next one.
			Dim tempValue As Object = Nothing
			Dim tempDfv As XmlTypes.DataForms.DataFormFieldValue = Nothing
			tempValue = Nothing
			tempDfv = Nothing
			' A single tempValueStr serves every String field, and it is reset to Nothing before
			' each lookup.
			Dim tempValueStr As String
			tempValueStr = Nothing
			' Keys are matched by the literal names written here. A key spelled differently in the
			' item is never found, and the field then keeps its current value.
			If dfi.TryGetValueForPropertyAssignment("BATCHNUMBER", tempValueStr) Then
				Me.BATCHNUMBER = tempValueStr
			End If
			' Enum fields travel as a single byte. tempValueByte carries them and is reset to 0
			' before each enum lookup.
			Dim tempValueByte As Byte
			tempValueByte = 0
			If dfi.TryGetValueForPropertyAssignment("ISORGANIZATION", tempValueByte) Then
				' CType from Byte does not check the value against the enum's members. A byte of 2
				' gives Household, but a byte of 9 is stored as an unnamed ISORGANIZATIONVALUES
				' value without error.
				Me.ISORGANIZATION = CType(tempValueByte, ConstituentBatchRowCommitAddFormData.ISORGANIZATIONVALUES)
			End If
			tempValueStr = Nothing
			' Here is a worked case. An item holding only KEYNAME and PHONES, applied to a fresh
			' object, changes just those two members. All twenty constructor defaults and every
			' other field stay as they were.
			If dfi.TryGetValueForPropertyAssignment("KEYNAME", tempValueStr) Then
				Me.KEYNAME = tempValueStr
			End If
			tempValueStr = Nothing
			' Whatever String the lookup yields is stored as given, with no trimming and no change
			' of case.
			If dfi.TryGetValueForPropertyAssignment("FIRSTNAME", tempValueStr) Then
				Me.FIRSTNAME = tempValueStr
			End If
			tempValueStr = Nothing
			If dfi.TryGetValueForPropertyAssignment("MIDDLENAME", tempValueStr) Then
				Me.MIDDLENAME = tempValueStr
			End If
			tempValueStr = Nothing
			If dfi.TryGetValueForPropertyAssignment("MAIDENNAME", tempValueStr) Then
				Me.MAIDENNAME = tempValueStr
			End If
			tempValueStr = Nothing
			If dfi.TryGetValueForPropertyAssignment("NICKNAME", tempValueStr) Then
				Me.NICKNAME = tempValueStr
			End If
			' Lookup-code and ID fields are read as a Guid and stored into a Nullable(Of Guid)
			' only when the lookup succeeds. Otherwise the field keeps its earlier value.
			Dim tempValueGuid As Global.System.Guid = Global.System.Guid.Empty
			tempValueGuid = Global.System.Guid.Empty
			' A True result always stores a value and turns TITLECODEID from Nothing into a Guid.
			' This path never sets the field back to Nothing.
			If dfi.TryGetValueForPropertyAssignment("TITLECODEID", tempValueGuid) Then
				Me.TITLECODEID = tempValueGuid
			End If
			tempValueGuid = Global.System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("SUFFIXCODEID", tempValueGuid) Then
				Me.SUFFIXCODEID = tempValueGuid
			End If
			tempValue = Nothing
			tempDfv = Nothing
			' Here the raw field value is fetched with TryGetValue and converted by hand. Three
			' checks guard the assignment: the key must exist, the field value object must not be
			' Nothing, and its Value must be neither Nothing nor DBNull.
			If dfi.TryGetValue("BIRTHDATE", tempDfv) Then
				If (Not (tempDfv) Is Nothing) Then
					tempValue = tempDfv.Value
					If ((Not (tempValue) Is Nothing)  _
								AndAlso (tempValue IsNot Global.System.DBNull.Value)) Then
						' A value may arrive either as a String, which DataListUtility parses, or
						' already typed, which is cast directly. A typed value that does not
						' convert to FuzzyDate throws InvalidCastException here.
						If TypeOf tempValue Is String Then
							Me.BIRTHDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(tempValue,String))
						Else
							Me.BIRTHDATE = CType(tempValue,FuzzyDate)
						End If
					End If
				End If
			End If
			tempValueByte = 0
			' Here is a worked case. A byte of 2 becomes Female and 0 becomes Unknown, while 5 is
			' kept as an unnamed GENDERCODEVALUES value without error.
			If dfi.TryGetValueForPropertyAssignment("GENDERCODE", tempValueByte) Then
				Me.GENDERCODE = CType(tempValueByte, ConstituentBatchRowCommitAddFormData.GENDERCODEVALUES)
			End If
			tempValueStr = Nothing
			' The web address text is stored as given, and no URL format check happens in this
			' class.
			If dfi.TryGetValueForPropertyAssignment("WEBADDRESS", tempValueStr) Then
				Me.WEBADDRESS = tempValueStr
			End If
			tempValueGuid = Global.System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("INDUSTRYCODEID", tempValueGuid) Then
				Me.INDUSTRYCODEID = tempValueGuid
			End If
			tempValueGuid = Global.System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("PARENTCORPID", tempValueGuid) Then
				Me.PARENTCORPID = tempValueGuid
			End If
			tempValue = Nothing
			tempDfv = Nothing
			' A typed value takes the Else branch: a boxed Integer 40 is cast to a Nullable(Of
			' Integer) holding 40. A typed value that cannot be converted throws at the cast, and
			' NUMEMPLOYEES keeps its earlier value.
			If dfi.TryGetValue("NUMEMPLOYEES", tempDfv) Then
				If (Not (tempDfv) Is Nothing) Then
					tempValue = tempDfv.Value
					If ((Not (tempValue) Is Nothing)  _
								AndAlso (tempValue IsNot Global.System.DBNull.Value)) Then
						If TypeOf tempValue Is String Then
							' For example, a string value "250" goes through
							' DataListStringValueToInt and gives NUMEMPLOYEES = 250.
							Me.NUMEMPLOYEES = DataListUtility.DataListStringValueToInt(CType(tempValue,String))
						Else
							Me.NUMEMPLOYEES = CType(tempValue,Global.System.Nullable(Of Integer))
						End If
					End If
				End If
			End If
			tempValue = Nothing
			tempDfv = Nothing
			If dfi.TryGetValue("NUMSUBSIDIARIES", tempDfv) Then
				If (Not (tempDfv) Is Nothing) Then
					tempValue = tempDfv.Value
					If ((Not (tempValue) Is Nothing)  _
								AndAlso (tempValue IsNot Global.System.DBNull.Value)) Then
						If TypeOf tempValue Is String Then
							Me.NUMSUBSIDIARIES = DataListUtility.DataListStringValueToInt(CType(tempValue,String))
						Else
							Me.NUMSUBSIDIARIES = CType(tempValue,Global.System.Nullable(Of Integer))
						End If
					End If
				End If
			End If
			tempValueGuid = Global.System.Guid.Empty
			' The ADDRESS_ fields are loaded one at a time. The class does not require them to
			' arrive together, so an item may set ADDRESS_CITY without ADDRESS_COUNTRYID.
			If dfi.TryGetValueForPropertyAssignment("ADDRESS_ADDRESSTYPECODEID", tempValueGuid) Then
				Me.ADDRESS_ADDRESSTYPECODEID = tempValueGuid
			End If
			tempValueGuid = Global.System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("ADDRESS_COUNTRYID", tempValueGuid) Then
				Me.ADDRESS_COUNTRYID = tempValueGuid
			End If
			tempValueStr = Nothing
			If dfi.TryGetValueForPropertyAssignment("ADDRESS_ADDRESSBLOCK", tempValueStr) Then
				Me.ADDRESS_ADDRESSBLOCK = tempValueStr
			End If
			tempValueStr = Nothing
			If dfi.TryGetValueForPropertyAssignment("ADDRESS_CITY", tempValueStr) Then
				Me.ADDRESS_CITY = tempValueStr
			End If
			tempValueGuid = Global.System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("ADDRESS_STATEID", tempValueGuid) Then
				Me.ADDRESS_STATEID = tempValueGuid
			End If
			tempValueStr = Nothing
			If dfi.TryGetValueForPropertyAssignment("ADDRESS_POSTCODE", tempValueStr) Then
				Me.ADDRESS_POSTCODE = tempValueStr
			End If
			' tempValueBoo is a plain Boolean, so a Boolean field loaded here always ends up True
			' or False and never Nothing.
			Dim tempValueBoo As Boolean = false
			tempValueBoo = false
			If dfi.TryGetValueForPropertyAssignment("ADDRESS_DONOTMAIL", tempValueBoo) Then
				Me.ADDRESS_DONOTMAIL = tempValueBoo
			End If
			tempValueGuid = Global.System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("ADDRESS_COUNTYCODEID", tempValueGuid) Then
				Me.ADDRESS_COUNTYCODEID = tempValueGuid
			End If
			tempValueBoo = false
			If dfi.TryGetValueForPropertyAssignment("ADDRESS_OMITFROMVALIDATION", tempValueBoo) Then
				Me.ADDRESS_OMITFROMVALIDATION = tempValueBoo
			End If
			tempValueGuid = Global.System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("ADDRESS_CONGRESSIONALDISTRICTCODEID", tempValueGuid) Then
				Me.ADDRESS_CONGRESSIONALDISTRICTCODEID = tempValueGuid
			End If
			tempValueGuid = Global.System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("ADDRESS_STATEHOUSEDISTRICTCODEID", tempValueGuid) Then
				Me.ADDRESS_STATEHOUSEDISTRICTCODEID = tempValueGuid
			End If
			tempValueGuid = Global.System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("ADDRESS_STATESENATEDISTRICTCODEID", tempValueGuid) Then
				Me.ADDRESS_STATESENATEDISTRICTCODEID = tempValueGuid
			End If
			tempValueGuid = Global.System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("ADDRESS_LOCALPRECINCTCODEID", tempValueGuid) Then
				Me.ADDRESS_LOCALPRECINCTCODEID = tempValueGuid
			End If
			tempValueGuid = Global.System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("ADDRESS_INFOSOURCECODEID", tempValueGuid) Then
				Me.ADDRESS_INFOSOURCECODEID = tempValueGuid
			End If
			tempValueGuid = Global.System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("ADDRESS_REGIONCODEID", tempValueGuid) Then
				Me.ADDRESS_REGIONCODEID = tempValueGuid
			End If
			' Declared as Nullable(Of Date) and reused later for GROUPSTARTDATE without being
			' reset.
			Dim tempValueDat As Global.System.Nullable(Of Date) = Nothing
			If dfi.TryGetValueForPropertyAssignment("ADDRESS_LASTVALIDATIONATTEMPTDATE", tempValueDat) Then
				' tempValueDat is Nullable, so whatever the lookup hands back is copied into the
				' property as it is.
				Me.ADDRESS_LASTVALIDATIONATTEMPTDATE = tempValueDat
			End If
			tempValueStr = Nothing
			If dfi.TryGetValueForPropertyAssignment("ADDRESS_VALIDATIONMESSAGE", tempValueStr) Then
				Me.ADDRESS_VALIDATIONMESSAGE = tempValueStr
			End If
			tempValue = Nothing
			tempDfv = Nothing
			' This value takes the same String-or-typed path as NUMEMPLOYEES. An absent key leaves
			' the constructor's 0 in place.
			If dfi.TryGetValue("ADDRESS_CERTIFICATIONDATA", tempDfv) Then
				If (Not (tempDfv) Is Nothing) Then
					tempValue = tempDfv.Value
					If ((Not (tempValue) Is Nothing)  _
								AndAlso (tempValue IsNot Global.System.DBNull.Value)) Then
						If TypeOf tempValue Is String Then
							Me.ADDRESS_CERTIFICATIONDATA = DataListUtility.DataListStringValueToInt(CType(tempValue,String))
						Else
							Me.ADDRESS_CERTIFICATIONDATA = CType(tempValue,Global.System.Nullable(Of Integer))
						End If
					End If
				End If
			End If
			tempValue = Nothing
			tempDfv = Nothing
			' A repeating section arrives as one field whose Value holds a nested list. Each child
			' item becomes a new PHONES_DATAITEM through that class's own SetValues.
			If dfi.TryGetValue("PHONES", tempDfv) Then
				If (Not (tempDfv) Is Nothing) Then
					tempValue = tempDfv.Value
					If ((Not (tempValue) Is Nothing)  _
								AndAlso (tempValue IsNot Global.System.DBNull.Value)) Then
						' Items is read by late binding on an Object, so this file has to compile
						' with Option Strict Off. If the value has no Items member, the call fails
						' at run time, not at compile time.
						tempValue = tempValue.Items
						' When Items is Nothing, PHONES keeps its current value. An empty Items
						' list still replaces PHONES, with a zero-length array rather than
						' Nothing.
						If (Not (tempValue) Is Nothing) Then
							Dim tempValueArr As Global.System.Collections.Generic.List(Of ConstituentBatchRowCommitAddFormData.PHONES_DATAITEM) = New Global.System.Collections.Generic.List(Of ConstituentBatchRowCommitAddFormData.PHONES_DATAITEM)
							' The For Each types each element as DataFormItem. An element of any
							' other type throws InvalidCastException before its row is built, and
							' PHONES then stays unchanged.
							For Each tempValueDfi As XmlTypes.DataForms.DataFormItem In CType(tempValue,Global.System.Collections.IEnumerable)
								' A fresh row is made for each element, so rows never share state
								' and each starts with every field Nothing.
								Dim tempValueDataItem As ConstituentBatchRowCommitAddFormData.PHONES_DATAITEM = New ConstituentBatchRowCommitAddFormData.PHONES_DATAITEM
								tempValueDataItem.SetValues(tempValueDfi)
								tempValueArr.Add(tempValueDataItem)
							Next
							' ToArray fixes both size and order. Items with three entries give a
							' PHONES array of length three, in the order the item listed them.
							tempValue = tempValueArr.ToArray
							' The whole array is replaced, never merged. Any phones already on
							' this object are dropped once the item carries a PHONES list.
							Me.PHONES = CType(tempValue,ConstituentBatchRowCommitAddFormData.PHONES_DATAITEM())
						End If
					End If
				End If
			End If
			tempValueGuid = Global.System.Guid.Empty
			' The constituent's single e-mail address is held in two flat fields, a type code and
			' the address text. Phones, by contrast, form a repeating section.
			If dfi.TryGetValueForPropertyAssignment("EMAILADDRESS_EMAILADDRESSTYPECODEID", tempValueGuid) Then
				Me.EMAILADDRESS_EMAILADDRESSTYPECODEID = tempValueGuid
			End If
			tempValueStr = Nothing
			If dfi.TryGetValueForPropertyAssignment("EMAILADDRESS_EMAILADDRESS", tempValueStr) Then
				Me.EMAILADDRESS_EMAILADDRESS = tempValueStr
			End If
			tempValueStr = Nothing
			If dfi.TryGetValueForPropertyAssignment("CUSTOMIDENTIFIER", tempValueStr) Then
				Me.CUSTOMIDENTIFIER = tempValueStr
			End If
			tempValueBoo = false
			If dfi.TryGetValueForPropertyAssignment("VALIDATEONLY", tempValueBoo) Then
				Me.VALIDATEONLY = tempValueBoo
			End If
			tempValueStr = Nothing
			If dfi.TryGetValueForPropertyAssignment("ADDRESS_CART", tempValueStr) Then
				Me.ADDRESS_CART = tempValueStr
			End If
			tempValueStr = Nothing
			If dfi.TryGetValueForPropertyAssignment("ADDRESS_DPC", tempValueStr) Then
				Me.ADDRESS_DPC = tempValueStr
			End If
			tempValueStr = Nothing
			If dfi.TryGetValueForPropertyAssignment("ADDRESS_LOT", tempValueStr) Then
				Me.ADDRESS_LOT = tempValueStr
			End If
			tempValue = Nothing
			tempDfv = Nothing
			' MonthDay fields use the same three-level check as the FuzzyDate fields. Strings are
			' parsed through DataListStringValueToMonthDay instead.
			If dfi.TryGetValue("ADDRESS_STARTDATE", tempDfv) Then
				If (Not (tempDfv) Is Nothing) Then
					tempValue = tempDfv.Value
					If ((Not (tempValue) Is Nothing)  _
								AndAlso (tempValue IsNot Global.System.DBNull.Value)) Then
						If TypeOf tempValue Is String Then
							Me.ADDRESS_STARTDATE = DataListUtility.DataListStringValueToMonthDay(CType(tempValue,String))
						Else
							Me.ADDRESS_STARTDATE = CType(tempValue,MonthDay)
						End If
					End If
				End If
			End If
			tempValue = Nothing
			tempDfv = Nothing
			If dfi.TryGetValue("ADDRESS_ENDDATE", tempDfv) Then
				If (Not (tempDfv) Is Nothing) Then
					tempValue = tempDfv.Value
					If ((Not (tempValue) Is Nothing)  _
								AndAlso (tempValue IsNot Global.System.DBNull.Value)) Then
						If TypeOf tempValue Is String Then
							Me.ADDRESS_ENDDATE = DataListUtility.DataListStringValueToMonthDay(CType(tempValue,String))
						Else
							Me.ADDRESS_ENDDATE = CType(tempValue,MonthDay)
						End If
					End If
				End If
			End If
			tempValueGuid = Global.System.Guid.Empty
			' The addressee and salutation name formats each come as a pair: a type code and a
			' function ID. All four are loaded on their own, so an item may carry one half of a
			' pair without the other.
			If dfi.TryGetValueForPropertyAssignment("PRIMARYADDRESSEE_NAMEFORMATTYPECODEID", tempValueGuid) Then
				Me.PRIMARYADDRESSEE_NAMEFORMATTYPECODEID = tempValueGuid
			End If
			tempValueGuid = Global.System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID", tempValueGuid) Then
				Me.PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID = tempValueGuid
			End If
			tempValueGuid = Global.System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("PRIMARYSALUTATION_NAMEFORMATTYPECODEID", tempValueGuid) Then
				Me.PRIMARYSALUTATION_NAMEFORMATTYPECODEID = tempValueGuid
			End If
			tempValueGuid = Global.System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("PRIMARYSALUTATION_NAMEFORMATFUNCTIONID", tempValueGuid) Then
				Me.PRIMARYSALUTATION_NAMEFORMATFUNCTIONID = tempValueGuid
			End If
			tempValueBoo = false
			If dfi.TryGetValueForPropertyAssignment("ISDECEASED", tempValueBoo) Then
				Me.ISDECEASED = tempValueBoo
			End If
			tempValue = Nothing
			tempDfv = Nothing
			' DECEASEDDATE is loaded whether or not the same item set ISDECEASED to True.
			If dfi.TryGetValue("DECEASEDDATE", tempDfv) Then
				If (Not (tempDfv) Is Nothing) Then
					tempValue = tempDfv.Value
					If ((Not (tempValue) Is Nothing)  _
								AndAlso (tempValue IsNot Global.System.DBNull.Value)) Then
						If TypeOf tempValue Is String Then
							Me.DECEASEDDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(tempValue,String))
						Else
							Me.DECEASEDDATE = CType(tempValue,FuzzyDate)
						End If
					End If
				End If
			End If
			tempValueGuid = Global.System.Guid.Empty
			' The education history from here on is one flat record, not a repeating section. Only
			' majors, minors, involvement and the two additional-information lists repeat.
			If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID", tempValueGuid) Then
				Me.EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID = tempValueGuid
			End If
			tempValueBoo = false
			If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_ISPRIMARYRECORD", tempValueBoo) Then
				Me.EDUCATIONALHISTORY_ISPRIMARYRECORD = tempValueBoo
			End If
			tempValueGuid = Global.System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_EDUCATIONALHISTORYTYPECODEID", tempValueGuid) Then
				Me.EDUCATIONALHISTORY_EDUCATIONALHISTORYTYPECODEID = tempValueGuid
			End If
			tempValueGuid = Global.System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_EDUCATIONALHISTORYSTATUSCODEID", tempValueGuid) Then
				Me.EDUCATIONALHISTORY_EDUCATIONALHISTORYSTATUSCODEID = tempValueGuid
			End If
			tempValueByte = 0
			' Here is a worked case. A byte of 3 maps to Graduated and a byte of 1 to
			' Currently_Attending, while 4 would be stored as an unnamed value.
			If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE", tempValueByte) Then
				Me.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE = CType(tempValueByte, ConstituentBatchRowCommitAddFormData.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES)
			End If
			tempValue = Nothing
			tempDfv = Nothing
			' When the item carries CLASSOF, the loaded value replaces the constructors' 0. When
			' the key is absent, or its value is Nothing or DBNull, the 0 stays.
			If dfi.TryGetValue("EDUCATIONALHISTORY_CLASSOF", tempDfv) Then
				If (Not (tempDfv) Is Nothing) Then
					tempValue = tempDfv.Value
					If ((Not (tempValue) Is Nothing)  _
								AndAlso (tempValue IsNot Global.System.DBNull.Value)) Then
						If TypeOf tempValue Is String Then
							Me.EDUCATIONALHISTORY_CLASSOF = DataListUtility.DataListStringValueToInt(CType(tempValue,String))
						Else
							Me.EDUCATIONALHISTORY_CLASSOF = CType(tempValue,Global.System.Nullable(Of Integer))
						End If
					End If
				End If
			End If
			tempValueGuid = Global.System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID", tempValueGuid) Then
				Me.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID = tempValueGuid
			End If
			tempValue = Nothing
			tempDfv = Nothing
			' A boxed Decimal 3.25 passes through the Else branch unchanged. A boxed Double is
			' converted to Decimal by the CType in that branch.
			If dfi.TryGetValue("EDUCATIONALHISTORY_GPA", tempDfv) Then
				If (Not (tempDfv) Is Nothing) Then
					tempValue = tempDfv.Value
					If ((Not (tempValue) Is Nothing)  _
								AndAlso (tempValue IsNot Global.System.DBNull.Value)) Then
						If TypeOf tempValue Is String Then
							' GPA is a plain Decimal, not Nullable. A missing or null value leaves
							' it at 0, and 0 is then indistinguishable from "not given".
							Me.EDUCATIONALHISTORY_GPA = DataListUtility.DataListStringValueToDec(CType(tempValue,String))
						Else
							Me.EDUCATIONALHISTORY_GPA = CType(tempValue,Decimal)
						End If
					End If
				End If
			End If
			tempValue = Nothing
			tempDfv = Nothing
			' STARTDATE and ENDDATE are read independently, and no order between the two dates is
			' checked.
			If dfi.TryGetValue("EDUCATIONALHISTORY_STARTDATE", tempDfv) Then
				If (Not (tempDfv) Is Nothing) Then
					tempValue = tempDfv.Value
					If ((Not (tempValue) Is Nothing)  _
								AndAlso (tempValue IsNot Global.System.DBNull.Value)) Then
						If TypeOf tempValue Is String Then
							Me.EDUCATIONALHISTORY_STARTDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(tempValue,String))
						Else
							Me.EDUCATIONALHISTORY_STARTDATE = CType(tempValue,FuzzyDate)
						End If
					End If
				End If
			End If
			tempValue = Nothing
			tempDfv = Nothing
			If dfi.TryGetValue("EDUCATIONALHISTORY_ENDDATE", tempDfv) Then
				If (Not (tempDfv) Is Nothing) Then
					tempValue = tempDfv.Value
					If ((Not (tempValue) Is Nothing)  _
								AndAlso (tempValue IsNot Global.System.DBNull.Value)) Then
						If TypeOf tempValue Is String Then
							Me.EDUCATIONALHISTORY_ENDDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(tempValue,String))
						Else
							Me.EDUCATIONALHISTORY_ENDDATE = CType(tempValue,FuzzyDate)
						End If
					End If
				End If
			End If
			tempValueStr = Nothing
			If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_KNOWNNAME", tempValueStr) Then
				Me.EDUCATIONALHISTORY_KNOWNNAME = tempValueStr
			End If
			tempValueStr = Nothing
			If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_FRATERNITY", tempValueStr) Then
				Me.EDUCATIONALHISTORY_FRATERNITY = tempValueStr
			End If
			tempValueGuid = Global.System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("SPOUSEID", tempValueGuid) Then
				Me.SPOUSEID = tempValueGuid
			End If
			tempValueGuid = Global.System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_RELATIONSHIPTYPECODEID", tempValueGuid) Then
				Me.SPOUSE_RELATIONSHIPTYPECODEID = tempValueGuid
			End If
			tempValueGuid = Global.System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_RECIPROCALTYPECODEID", tempValueGuid) Then
				Me.SPOUSE_RECIPROCALTYPECODEID = tempValueGuid
			End If
			tempValueStr = Nothing
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_KEYNAME", tempValueStr) Then
				Me.SPOUSE_KEYNAME = tempValueStr
			End If
			tempValueStr = Nothing
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_FIRSTNAME", tempValueStr) Then
				Me.SPOUSE_FIRSTNAME = tempValueStr
			End If
			tempValueStr = Nothing
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_MIDDLENAME", tempValueStr) Then
				Me.SPOUSE_MIDDLENAME = tempValueStr
			End If
			tempValueStr = Nothing
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_MAIDENNAME", tempValueStr) Then
				Me.SPOUSE_MAIDENNAME = tempValueStr
			End If
			tempValueStr = Nothing
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_NICKNAME", tempValueStr) Then
				Me.SPOUSE_NICKNAME = tempValueStr
			End If
			tempValueGuid = Global.System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_TITLECODEID", tempValueGuid) Then
				Me.SPOUSE_TITLECODEID = tempValueGuid
			End If
			tempValueGuid = Global.System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_SUFFIXCODEID", tempValueGuid) Then
				Me.SPOUSE_SUFFIXCODEID = tempValueGuid
			End If
			tempValueByte = 0
			' The cast targets SPOUSE_GENDERCODEVALUES, not GENDERCODEVALUES. The two gender
			' fields therefore keep separate types even though their bytes use the same numbers.
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_GENDERCODE", tempValueByte) Then
				Me.SPOUSE_GENDERCODE = CType(tempValueByte, ConstituentBatchRowCommitAddFormData.SPOUSE_GENDERCODEVALUES)
			End If
			tempValue = Nothing
			tempDfv = Nothing
			If dfi.TryGetValue("SPOUSE_BIRTHDATE", tempDfv) Then
				If (Not (tempDfv) Is Nothing) Then
					tempValue = tempDfv.Value
					If ((Not (tempValue) Is Nothing)  _
								AndAlso (tempValue IsNot Global.System.DBNull.Value)) Then
						If TypeOf tempValue Is String Then
							Me.SPOUSE_BIRTHDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(tempValue,String))
						Else
							Me.SPOUSE_BIRTHDATE = CType(tempValue,FuzzyDate)
						End If
					End If
				End If
			End If
			tempValueGuid = Global.System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID", tempValueGuid) Then
				Me.SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID = tempValueGuid
			End If
			tempValueStr = Nothing
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_EMAILADDRESS_EMAILADDRESS", tempValueStr) Then
				Me.SPOUSE_EMAILADDRESS_EMAILADDRESS = tempValueStr
			End If
			tempValueBoo = false
			' A False in the item overrides the True default, while an absent key leaves True in
			' place. The same holds for the other two copy flags.
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_COPY_ADDRESS", tempValueBoo) Then
				Me.SPOUSE_COPY_ADDRESS = tempValueBoo
			End If
			tempValueBoo = false
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_COPY_PHONENUMBER", tempValueBoo) Then
				Me.SPOUSE_COPY_PHONENUMBER = tempValueBoo
			End If
			tempValueBoo = false
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_COPY_EMAILADDRESS", tempValueBoo) Then
				Me.SPOUSE_COPY_EMAILADDRESS = tempValueBoo
			End If
			tempValueGuid = Global.System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESSID", tempValueGuid) Then
				Me.PRIMARYBUSINESSID = tempValueGuid
			End If
			tempValueGuid = Global.System.Guid.Empty
			' The relationship type and the reciprocal type are loaded independently. No check
			' here pairs a relationship with its reciprocal.
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_RELATIONSHIPTYPECODEID", tempValueGuid) Then
				Me.PRIMARYBUSINESS_RELATIONSHIPTYPECODEID = tempValueGuid
			End If
			tempValueGuid = Global.System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_RECIPROCALTYPECODEID", tempValueGuid) Then
				Me.PRIMARYBUSINESS_RECIPROCALTYPECODEID = tempValueGuid
			End If
			tempValueStr = Nothing
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_KEYNAME", tempValueStr) Then
				Me.PRIMARYBUSINESS_KEYNAME = tempValueStr
			End If
			tempValueGuid = Global.System.Guid.Empty
			' The primary business phone and e-mail are single flat fields. They never enter the
			' PHONES array.
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_PHONE_PHONETYPECODEID", tempValueGuid) Then
				Me.PRIMARYBUSINESS_PHONE_PHONETYPECODEID = tempValueGuid
			End If
			tempValueStr = Nothing
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_PHONE_NUMBER", tempValueStr) Then
				Me.PRIMARYBUSINESS_PHONE_NUMBER = tempValueStr
			End If
			tempValueGuid = Global.System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID", tempValueGuid) Then
				Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID = tempValueGuid
			End If
			tempValueStr = Nothing
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS", tempValueStr) Then
				Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS = tempValueStr
			End If
			tempValueGuid = Global.System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID", tempValueGuid) Then
				Me.PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID = tempValueGuid
			End If
			tempValueGuid = Global.System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_COUNTRYID", tempValueGuid) Then
				Me.PRIMARYBUSINESS_ADDRESS_COUNTRYID = tempValueGuid
			End If
			tempValueStr = Nothing
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK", tempValueStr) Then
				Me.PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK = tempValueStr
			End If
			tempValueStr = Nothing
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_CITY", tempValueStr) Then
				Me.PRIMARYBUSINESS_ADDRESS_CITY = tempValueStr
			End If
			tempValueGuid = Global.System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_STATEID", tempValueGuid) Then
				Me.PRIMARYBUSINESS_ADDRESS_STATEID = tempValueGuid
			End If
			tempValueStr = Nothing
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_POSTCODE", tempValueStr) Then
				Me.PRIMARYBUSINESS_ADDRESS_POSTCODE = tempValueStr
			End If
			tempValueStr = Nothing
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_CART", tempValueStr) Then
				Me.PRIMARYBUSINESS_ADDRESS_CART = tempValueStr
			End If
			tempValueStr = Nothing
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_DPC", tempValueStr) Then
				Me.PRIMARYBUSINESS_ADDRESS_DPC = tempValueStr
			End If
			tempValueStr = Nothing
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_LOT", tempValueStr) Then
				Me.PRIMARYBUSINESS_ADDRESS_LOT = tempValueStr
			End If
			tempValueBoo = false
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_DONOTMAIL", tempValueBoo) Then
				Me.PRIMARYBUSINESS_ADDRESS_DONOTMAIL = tempValueBoo
			End If
			tempValueGuid = Global.System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_INDUSTRYCODEID", tempValueGuid) Then
				Me.PRIMARYBUSINESS_INDUSTRYCODEID = tempValueGuid
			End If
			tempValue = Nothing
			tempDfv = Nothing
			' The primary business counts use the same path as the constituent's own NUMEMPLOYEES
			' and NUMSUBSIDIARIES, but they fill separate fields.
			If dfi.TryGetValue("PRIMARYBUSINESS_NUMEMPLOYEES", tempDfv) Then
				If (Not (tempDfv) Is Nothing) Then
					tempValue = tempDfv.Value
					If ((Not (tempValue) Is Nothing)  _
								AndAlso (tempValue IsNot Global.System.DBNull.Value)) Then
						If TypeOf tempValue Is String Then
							Me.PRIMARYBUSINESS_NUMEMPLOYEES = DataListUtility.DataListStringValueToInt(CType(tempValue,String))
						Else
							Me.PRIMARYBUSINESS_NUMEMPLOYEES = CType(tempValue,Global.System.Nullable(Of Integer))
						End If
					End If
				End If
			End If
			tempValue = Nothing
			tempDfv = Nothing
			If dfi.TryGetValue("PRIMARYBUSINESS_NUMSUBSIDIARIES", tempDfv) Then
				If (Not (tempDfv) Is Nothing) Then
					tempValue = tempDfv.Value
					If ((Not (tempValue) Is Nothing)  _
								AndAlso (tempValue IsNot Global.System.DBNull.Value)) Then
						If TypeOf tempValue Is String Then
							Me.PRIMARYBUSINESS_NUMSUBSIDIARIES = DataListUtility.DataListStringValueToInt(CType(tempValue,String))
						Else
							Me.PRIMARYBUSINESS_NUMSUBSIDIARIES = CType(tempValue,Global.System.Nullable(Of Integer))
						End If
					End If
				End If
			End If
			tempValueStr = Nothing
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_WEBADDRESS", tempValueStr) Then
				Me.PRIMARYBUSINESS_WEBADDRESS = tempValueStr
			End If
			tempValueGuid = Global.System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_PARENTCORPID", tempValueGuid) Then
				Me.PRIMARYBUSINESS_PARENTCORPID = tempValueGuid
			End If
			tempValue = Nothing
			tempDfv = Nothing
			If dfi.TryGetValue("CONSTITUENCY", tempDfv) Then
				If (Not (tempDfv) Is Nothing) Then
					tempValue = tempDfv.Value
					If ((Not (tempValue) Is Nothing)  _
								AndAlso (tempValue IsNot Global.System.DBNull.Value)) Then
						' Same rule as PHONES: a Nothing Items list leaves CONSTITUENCY unchanged,
						' and any list replaces the whole array.
						tempValue = tempValue.Items
						If (Not (tempValue) Is Nothing) Then
							Dim tempValueArr As Global.System.Collections.Generic.List(Of ConstituentBatchRowCommitAddFormData.CONSTITUENCY_DATAITEM) = New Global.System.Collections.Generic.List(Of ConstituentBatchRowCommitAddFormData.CONSTITUENCY_DATAITEM)
							For Each tempValueDfi As XmlTypes.DataForms.DataFormItem In CType(tempValue,Global.System.Collections.IEnumerable)
								' Each CONSTITUENCY_DATAITEM reads its ID, its code reference and
								' its two dates from its own child item.
								Dim tempValueDataItem As ConstituentBatchRowCommitAddFormData.CONSTITUENCY_DATAITEM = New ConstituentBatchRowCommitAddFormData.CONSTITUENCY_DATAITEM
								tempValueDataItem.SetValues(tempValueDfi)
								tempValueArr.Add(tempValueDataItem)
							Next
							tempValue = tempValueArr.ToArray
							Me.CONSTITUENCY = CType(tempValue,ConstituentBatchRowCommitAddFormData.CONSTITUENCY_DATAITEM())
						End If
					End If
				End If
			End If
			tempValue = Nothing
			tempDfv = Nothing
			If dfi.TryGetValue("INTEREST", tempDfv) Then
				If (Not (tempDfv) Is Nothing) Then
					tempValue = tempDfv.Value
					If ((Not (tempValue) Is Nothing)  _
								AndAlso (tempValue IsNot Global.System.DBNull.Value)) Then
						' Same replace-not-merge rule as PHONES.
						tempValue = tempValue.Items
						If (Not (tempValue) Is Nothing) Then
							Dim tempValueArr As Global.System.Collections.Generic.List(Of ConstituentBatchRowCommitAddFormData.INTEREST_DATAITEM) = New Global.System.Collections.Generic.List(Of ConstituentBatchRowCommitAddFormData.INTEREST_DATAITEM)
							For Each tempValueDfi As XmlTypes.DataForms.DataFormItem In CType(tempValue,Global.System.Collections.IEnumerable)
								Dim tempValueDataItem As ConstituentBatchRowCommitAddFormData.INTEREST_DATAITEM = New ConstituentBatchRowCommitAddFormData.INTEREST_DATAITEM
								tempValueDataItem.SetValues(tempValueDfi)
								tempValueArr.Add(tempValueDataItem)
							Next
							tempValue = tempValueArr.ToArray
							Me.INTEREST = CType(tempValue,ConstituentBatchRowCommitAddFormData.INTEREST_DATAITEM())
						End If
					End If
				End If
			End If
			tempValue = Nothing
			tempDfv = Nothing
			' The same list handling applies as for PHONES, and each child item fills one
			' EDUCATIONALMAJOR_DATAITEM.
			If dfi.TryGetValue("EDUCATIONALMAJOR", tempDfv) Then
				If (Not (tempDfv) Is Nothing) Then
					tempValue = tempDfv.Value
					If ((Not (tempValue) Is Nothing)  _
								AndAlso (tempValue IsNot Global.System.DBNull.Value)) Then
						tempValue = tempValue.Items
						If (Not (tempValue) Is Nothing) Then
							Dim tempValueArr As Global.System.Collections.Generic.List(Of ConstituentBatchRowCommitAddFormData.EDUCATIONALMAJOR_DATAITEM) = New Global.System.Collections.Generic.List(Of ConstituentBatchRowCommitAddFormData.EDUCATIONALMAJOR_DATAITEM)
							For Each tempValueDfi As XmlTypes.DataForms.DataFormItem In CType(tempValue,Global.System.Collections.IEnumerable)
								Dim tempValueDataItem As ConstituentBatchRowCommitAddFormData.EDUCATIONALMAJOR_DATAITEM = New ConstituentBatchRowCommitAddFormData.EDUCATIONALMAJOR_DATAITEM
								tempValueDataItem.SetValues(tempValueDfi)
								tempValueArr.Add(tempValueDataItem)
							Next
							tempValue = tempValueArr.ToArray
							Me.EDUCATIONALMAJOR = CType(tempValue,ConstituentBatchRowCommitAddFormData.EDUCATIONALMAJOR_DATAITEM())
						End If
					End If
				End If
			End If
			tempValue = Nothing
			tempDfv = Nothing
			' Child items here go to EDUCATIONALMINOR_DATAITEM rows, whose keys are the same as
			' those of a major row.
			If dfi.TryGetValue("EDUCATIONALMINOR", tempDfv) Then
				If (Not (tempDfv) Is Nothing) Then
					tempValue = tempDfv.Value
					If ((Not (tempValue) Is Nothing)  _
								AndAlso (tempValue IsNot Global.System.DBNull.Value)) Then
						tempValue = tempValue.Items
						If (Not (tempValue) Is Nothing) Then
							Dim tempValueArr As Global.System.Collections.Generic.List(Of ConstituentBatchRowCommitAddFormData.EDUCATIONALMINOR_DATAITEM) = New Global.System.Collections.Generic.List(Of ConstituentBatchRowCommitAddFormData.EDUCATIONALMINOR_DATAITEM)
							For Each tempValueDfi As XmlTypes.DataForms.DataFormItem In CType(tempValue,Global.System.Collections.IEnumerable)
								Dim tempValueDataItem As ConstituentBatchRowCommitAddFormData.EDUCATIONALMINOR_DATAITEM = New ConstituentBatchRowCommitAddFormData.EDUCATIONALMINOR_DATAITEM
								tempValueDataItem.SetValues(tempValueDfi)
								tempValueArr.Add(tempValueDataItem)
							Next
							tempValue = tempValueArr.ToArray
							Me.EDUCATIONALMINOR = CType(tempValue,ConstituentBatchRowCommitAddFormData.EDUCATIONALMINOR_DATAITEM())
						End If
					End If
				End If
			End If
			tempValueGuid = Global.System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("CONSTIT_SECURITY_ATTRIBUTEID", tempValueGuid) Then
				Me.CONSTIT_SECURITY_ATTRIBUTEID = tempValueGuid
			End If
			tempValueGuid = Global.System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("GROUPTYPEID", tempValueGuid) Then
				Me.GROUPTYPEID = tempValueGuid
			End If
			' tempValueDat still holds whatever ADDRESS_LASTVALIDATIONATTEMPTDATE left in it,
			' because it is not reset here. GROUPSTARTDATE only gets it if this lookup succeeds,
			' so keep the assignment inside the If.
			If dfi.TryGetValueForPropertyAssignment("GROUPSTARTDATE", tempValueDat) Then
				Me.GROUPSTARTDATE = tempValueDat
			End If
			tempValueStr = Nothing
			If dfi.TryGetValueForPropertyAssignment("GROUPDESCRIPTION", tempValueStr) Then
				Me.GROUPDESCRIPTION = tempValueStr
			End If
			tempValue = Nothing
			tempDfv = Nothing
			If dfi.TryGetValue("GROUPMEMBERS", tempDfv) Then
				If (Not (tempDfv) Is Nothing) Then
					tempValue = tempDfv.Value
					If ((Not (tempValue) Is Nothing)  _
								AndAlso (tempValue IsNot Global.System.DBNull.Value)) Then
						' Same replace-not-merge rule as PHONES. Group members are rebuilt in the
						' order the item lists them.
						tempValue = tempValue.Items
						If (Not (tempValue) Is Nothing) Then
							Dim tempValueArr As Global.System.Collections.Generic.List(Of ConstituentBatchRowCommitAddFormData.GROUPMEMBERS_DATAITEM) = New Global.System.Collections.Generic.List(Of ConstituentBatchRowCommitAddFormData.GROUPMEMBERS_DATAITEM)
							For Each tempValueDfi As XmlTypes.DataForms.DataFormItem In CType(tempValue,Global.System.Collections.IEnumerable)
								Dim tempValueDataItem As ConstituentBatchRowCommitAddFormData.GROUPMEMBERS_DATAITEM = New ConstituentBatchRowCommitAddFormData.GROUPMEMBERS_DATAITEM
								tempValueDataItem.SetValues(tempValueDfi)
								tempValueArr.Add(tempValueDataItem)
							Next
							tempValue = tempValueArr.ToArray
							Me.GROUPMEMBERS = CType(tempValue,ConstituentBatchRowCommitAddFormData.GROUPMEMBERS_DATAITEM())
						End If
					End If
				End If
			End If
			tempValueGuid = Global.System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID", tempValueGuid) Then
				Me.EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID = tempValueGuid
			End If
			tempValueGuid = Global.System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID", tempValueGuid) Then
				Me.EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID = tempValueGuid
			End If
			tempValueGuid = Global.System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID", tempValueGuid) Then
				Me.EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID = tempValueGuid
			End If
			tempValueGuid = Global.System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID", tempValueGuid) Then
				Me.EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID = tempValueGuid
			End If
			tempValue = Nothing
			tempDfv = Nothing
			' This value follows the same String-or-typed path as CLASSOF. An absent key leaves
			' the constructors' 0.
			If dfi.TryGetValue("EDUCATIONALHISTORY_PREFERREDCLASSYEAR", tempDfv) Then
				If (Not (tempDfv) Is Nothing) Then
					tempValue = tempDfv.Value
					If ((Not (tempValue) Is Nothing)  _
								AndAlso (tempValue IsNot Global.System.DBNull.Value)) Then
						If TypeOf tempValue Is String Then
							Me.EDUCATIONALHISTORY_PREFERREDCLASSYEAR = DataListUtility.DataListStringValueToInt(CType(tempValue,String))
						Else
							Me.EDUCATIONALHISTORY_PREFERREDCLASSYEAR = CType(tempValue,Global.System.Nullable(Of Integer))
						End If
					End If
				End If
			End If
			tempValueGuid = Global.System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID", tempValueGuid) Then
				Me.EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID = tempValueGuid
			End If
			tempValue = Nothing
			tempDfv = Nothing
			If dfi.TryGetValue("EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE", tempDfv) Then
				If (Not (tempDfv) Is Nothing) Then
					tempValue = tempDfv.Value
					If ((Not (tempValue) Is Nothing)  _
								AndAlso (tempValue IsNot Global.System.DBNull.Value)) Then
						If TypeOf tempValue Is String Then
							Me.EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(tempValue,String))
						Else
							Me.EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE = CType(tempValue,FuzzyDate)
						End If
					End If
				End If
			End If
			tempValueStr = Nothing
			If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_COMMENT", tempValueStr) Then
				Me.EDUCATIONALHISTORY_COMMENT = tempValueStr
			End If
			tempValue = Nothing
			tempDfv = Nothing
			' The same replace rule applies as for PHONES. Child items become
			' AFFILIATEDADDITIONALINFORMATION_DATAITEM rows, each holding four Guid references.
			If dfi.TryGetValue("AFFILIATEDADDITIONALINFORMATION", tempDfv) Then
				If (Not (tempDfv) Is Nothing) Then
					tempValue = tempDfv.Value
					If ((Not (tempValue) Is Nothing)  _
								AndAlso (tempValue IsNot Global.System.DBNull.Value)) Then
						tempValue = tempValue.Items
						If (Not (tempValue) Is Nothing) Then
							Dim tempValueArr As Global.System.Collections.Generic.List(Of ConstituentBatchRowCommitAddFormData.AFFILIATEDADDITIONALINFORMATION_DATAITEM) = New Global.System.Collections.Generic.List(Of ConstituentBatchRowCommitAddFormData.AFFILIATEDADDITIONALINFORMATION_DATAITEM)
							For Each tempValueDfi As XmlTypes.DataForms.DataFormItem In CType(tempValue,Global.System.Collections.IEnumerable)
								Dim tempValueDataItem As ConstituentBatchRowCommitAddFormData.AFFILIATEDADDITIONALINFORMATION_DATAITEM = New ConstituentBatchRowCommitAddFormData.AFFILIATEDADDITIONALINFORMATION_DATAITEM
								tempValueDataItem.SetValues(tempValueDfi)
								tempValueArr.Add(tempValueDataItem)
							Next
							tempValue = tempValueArr.ToArray
							Me.AFFILIATEDADDITIONALINFORMATION = CType(tempValue,ConstituentBatchRowCommitAddFormData.AFFILIATEDADDITIONALINFORMATION_DATAITEM())
						End If
					End If
				End If
			End If
			tempValue = Nothing
			tempDfv = Nothing
			' The same replace rule applies here. These rows use educational code references in
			' place of the academic catalog ones.
			If dfi.TryGetValue("UNAFFILIATEDADDITIONALINFORMATION", tempDfv) Then
				If (Not (tempDfv) Is Nothing) Then
					tempValue = tempDfv.Value
					If ((Not (tempValue) Is Nothing)  _
								AndAlso (tempValue IsNot Global.System.DBNull.Value)) Then
						tempValue = tempValue.Items
						If (Not (tempValue) Is Nothing) Then
							Dim tempValueArr As Global.System.Collections.Generic.List(Of ConstituentBatchRowCommitAddFormData.UNAFFILIATEDADDITIONALINFORMATION_DATAITEM) = New Global.System.Collections.Generic.List(Of ConstituentBatchRowCommitAddFormData.UNAFFILIATEDADDITIONALINFORMATION_DATAITEM)
							For Each tempValueDfi As XmlTypes.DataForms.DataFormItem In CType(tempValue,Global.System.Collections.IEnumerable)
								Dim tempValueDataItem As ConstituentBatchRowCommitAddFormData.UNAFFILIATEDADDITIONALINFORMATION_DATAITEM = New ConstituentBatchRowCommitAddFormData.UNAFFILIATEDADDITIONALINFORMATION_DATAITEM
								tempValueDataItem.SetValues(tempValueDfi)
								tempValueArr.Add(tempValueDataItem)
							Next
							tempValue = tempValueArr.ToArray
							Me.UNAFFILIATEDADDITIONALINFORMATION = CType(tempValue,ConstituentBatchRowCommitAddFormData.UNAFFILIATEDADDITIONALINFORMATION_DATAITEM())
						End If
					End If
				End If
			End If
			tempValue = Nothing
			tempDfv = Nothing
			' Each child item fills one EDUCATIONALINVOLVEMENT_DATAITEM, and that row's own
			' SetValues converts its two FuzzyDate fields.
			If dfi.TryGetValue("EDUCATIONALINVOLVEMENT", tempDfv) Then
				If (Not (tempDfv) Is Nothing) Then
					tempValue = tempDfv.Value
					If ((Not (tempValue) Is Nothing)  _
								AndAlso (tempValue IsNot Global.System.DBNull.Value)) Then
						tempValue = tempValue.Items
						If (Not (tempValue) Is Nothing) Then
							Dim tempValueArr As Global.System.Collections.Generic.List(Of ConstituentBatchRowCommitAddFormData.EDUCATIONALINVOLVEMENT_DATAITEM) = New Global.System.Collections.Generic.List(Of ConstituentBatchRowCommitAddFormData.EDUCATIONALINVOLVEMENT_DATAITEM)
							For Each tempValueDfi As XmlTypes.DataForms.DataFormItem In CType(tempValue,Global.System.Collections.IEnumerable)
								Dim tempValueDataItem As ConstituentBatchRowCommitAddFormData.EDUCATIONALINVOLVEMENT_DATAITEM = New ConstituentBatchRowCommitAddFormData.EDUCATIONALINVOLVEMENT_DATAITEM
								tempValueDataItem.SetValues(tempValueDfi)
								tempValueArr.Add(tempValueDataItem)
							Next
							tempValue = tempValueArr.ToArray
							Me.EDUCATIONALINVOLVEMENT = CType(tempValue,ConstituentBatchRowCommitAddFormData.EDUCATIONALINVOLVEMENT_DATAITEM())
						End If
					End If
				End If
			End If
			tempValue = Nothing
			tempDfv = Nothing
			' DATEGRADUATED and DATELEFT are read independently, so a single record can hold both.
			If dfi.TryGetValue("EDUCATIONALHISTORY_DATEGRADUATED", tempDfv) Then
				If (Not (tempDfv) Is Nothing) Then
					tempValue = tempDfv.Value
					If ((Not (tempValue) Is Nothing)  _
								AndAlso (tempValue IsNot Global.System.DBNull.Value)) Then
						If TypeOf tempValue Is String Then
							Me.EDUCATIONALHISTORY_DATEGRADUATED = DataListUtility.DataListStringValueToFuzzyDate(CType(tempValue,String))
						Else
							Me.EDUCATIONALHISTORY_DATEGRADUATED = CType(tempValue,FuzzyDate)
						End If
					End If
				End If
			End If
			tempValue = Nothing
			tempDfv = Nothing
			If dfi.TryGetValue("EDUCATIONALHISTORY_DATELEFT", tempDfv) Then
				If (Not (tempDfv) Is Nothing) Then
					tempValue = tempDfv.Value
					If ((Not (tempValue) Is Nothing)  _
								AndAlso (tempValue IsNot Global.System.DBNull.Value)) Then
						If TypeOf tempValue Is String Then
							Me.EDUCATIONALHISTORY_DATELEFT = DataListUtility.DataListStringValueToFuzzyDate(CType(tempValue,String))
						Else
							Me.EDUCATIONALHISTORY_DATELEFT = CType(tempValue,FuzzyDate)
						End If
					End If
				End If
			End If
			tempValueGuid = Global.System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_LEVELCODEID", tempValueGuid) Then
				Me.EDUCATIONALHISTORY_LEVELCODEID = tempValueGuid
			End If
			tempValueGuid = Global.System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_REASONCODEID", tempValueGuid) Then
				Me.EDUCATIONALHISTORY_REASONCODEID = tempValueGuid
			End If
			tempValueGuid = Global.System.Guid.Empty
			' Each key is looked up by name, so the order of fields inside the incoming item has
			' no effect on the result.
			If dfi.TryGetValueForPropertyAssignment("ADDRESS_DONOTMAILREASONCODEID", tempValueGuid) Then
				Me.ADDRESS_DONOTMAILREASONCODEID = tempValueGuid
			End If
			tempValueGuid = Global.System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID", tempValueGuid) Then
				Me.PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID = tempValueGuid
			End If
			tempValue = Nothing
			tempDfv = Nothing
			If dfi.TryGetValue("ALTERNATELOOKUPIDS", tempDfv) Then
				If (Not (tempDfv) Is Nothing) Then
					tempValue = tempDfv.Value
					If ((Not (tempValue) Is Nothing)  _
								AndAlso (tempValue IsNot Global.System.DBNull.Value)) Then
						' Same replace-not-merge rule as PHONES.
						tempValue = tempValue.Items
						If (Not (tempValue) Is Nothing) Then
							Dim tempValueArr As Global.System.Collections.Generic.List(Of ConstituentBatchRowCommitAddFormData.ALTERNATELOOKUPIDS_DATAITEM) = New Global.System.Collections.Generic.List(Of ConstituentBatchRowCommitAddFormData.ALTERNATELOOKUPIDS_DATAITEM)
							For Each tempValueDfi As XmlTypes.DataForms.DataFormItem In CType(tempValue,Global.System.Collections.IEnumerable)
								Dim tempValueDataItem As ConstituentBatchRowCommitAddFormData.ALTERNATELOOKUPIDS_DATAITEM = New ConstituentBatchRowCommitAddFormData.ALTERNATELOOKUPIDS_DATAITEM
								tempValueDataItem.SetValues(tempValueDfi)
								tempValueArr.Add(tempValueDataItem)
							Next
							tempValue = tempValueArr.ToArray
							Me.ALTERNATELOOKUPIDS = CType(tempValue,ConstituentBatchRowCommitAddFormData.ALTERNATELOOKUPIDS_DATAITEM())
						End If
					End If
				End If
			End If
		End Sub
		
		''' <summary>
		''' Builds a new item on every call, so edits to the returned item never flow back into this
		''' object. Keys are written in the same order SetValues reads them and must match the
		''' server field names exactly.
		''' </summary>
		Private Function BuildDataFormItemForSave() As XmlTypes.DataForms.DataFormItem
			' A new, empty item is created on every call and filled one key at a time. The one
			' Object temporary carries each value, boxed, into SetValueIfNotNull.
			Dim dfi As XmlTypes.DataForms.DataFormItem = New XmlTypes.DataForms.DataFormItem
			Dim tempValue As Object = Nothing
			' Strings are passed as they are. A Nothing string reaches SetValueIfNotNull as
			' Nothing.
			tempValue = Me.BATCHNUMBER
			dfi.SetValueIfNotNull("BATCHNUMBER", tempValue)
			' Boxing the enum gives a non-Nothing object even for Individual (0), so
			' ISORGANIZATION always has a value to pass.
			tempValue = Me.ISORGANIZATION
			dfi.SetValueIfNotNull("ISORGANIZATION", tempValue)
			tempValue = Me.KEYNAME
			dfi.SetValueIfNotNull("KEYNAME", tempValue)
			tempValue = Me.FIRSTNAME
			dfi.SetValueIfNotNull("FIRSTNAME", tempValue)
			tempValue = Me.MIDDLENAME
			dfi.SetValueIfNotNull("MIDDLENAME", tempValue)
			tempValue = Me.MAIDENNAME
			dfi.SetValueIfNotNull("MAIDENNAME", tempValue)
			tempValue = Me.NICKNAME
			dfi.SetValueIfNotNull("NICKNAME", tempValue)
			' An unset Nullable(Of Guid) boxes to Nothing. A set one boxes to a plain Guid, not to
			' a Nullable wrapper.
			tempValue = Me.TITLECODEID
			dfi.SetValueIfNotNull("TITLECODEID", tempValue)
			tempValue = Me.SUFFIXCODEID
			dfi.SetValueIfNotNull("SUFFIXCODEID", tempValue)
			' FuzzyDate fields are passed as ToStorageString output, not as the object. The String
			' branch in SetValues reads such strings back through DataListUtility.
			tempValue = Me.BIRTHDATE.ToStorageString
			dfi.SetValueIfNotNull("BIRTHDATE", tempValue)
			' Enum values box to non-null objects, so GENDERCODE always reaches SetValueIfNotNull
			' with a value. Unknown is passed as the member with value 0, never as Nothing.
			tempValue = Me.GENDERCODE
			dfi.SetValueIfNotNull("GENDERCODE", tempValue)
			tempValue = Me.WEBADDRESS
			dfi.SetValueIfNotNull("WEBADDRESS", tempValue)
			tempValue = Me.INDUSTRYCODEID
			dfi.SetValueIfNotNull("INDUSTRYCODEID", tempValue)
			tempValue = Me.PARENTCORPID
			dfi.SetValueIfNotNull("PARENTCORPID", tempValue)
			' A Nullable with no value boxes to Nothing, so an unset NUMEMPLOYEES reaches
			' SetValueIfNotNull as Nothing. A value of 0 is passed as 0.
			tempValue = Me.NUMEMPLOYEES
			dfi.SetValueIfNotNull("NUMEMPLOYEES", tempValue)
			tempValue = Me.NUMSUBSIDIARIES
			dfi.SetValueIfNotNull("NUMSUBSIDIARIES", tempValue)
			tempValue = Me.ADDRESS_ADDRESSTYPECODEID
			dfi.SetValueIfNotNull("ADDRESS_ADDRESSTYPECODEID", tempValue)
			tempValue = Me.ADDRESS_COUNTRYID
			dfi.SetValueIfNotNull("ADDRESS_COUNTRYID", tempValue)
			tempValue = Me.ADDRESS_ADDRESSBLOCK
			dfi.SetValueIfNotNull("ADDRESS_ADDRESSBLOCK", tempValue)
			tempValue = Me.ADDRESS_CITY
			dfi.SetValueIfNotNull("ADDRESS_CITY", tempValue)
			tempValue = Me.ADDRESS_STATEID
			dfi.SetValueIfNotNull("ADDRESS_STATEID", tempValue)
			tempValue = Me.ADDRESS_POSTCODE
			dfi.SetValueIfNotNull("ADDRESS_POSTCODE", tempValue)
			' A False value boxes to a non-Nothing Boolean, so the constructor's False is passed
			' like any other value.
			tempValue = Me.ADDRESS_DONOTMAIL
			dfi.SetValueIfNotNull("ADDRESS_DONOTMAIL", tempValue)
			tempValue = Me.ADDRESS_COUNTYCODEID
			dfi.SetValueIfNotNull("ADDRESS_COUNTYCODEID", tempValue)
			tempValue = Me.ADDRESS_OMITFROMVALIDATION
			dfi.SetValueIfNotNull("ADDRESS_OMITFROMVALIDATION", tempValue)
			tempValue = Me.ADDRESS_CONGRESSIONALDISTRICTCODEID
			dfi.SetValueIfNotNull("ADDRESS_CONGRESSIONALDISTRICTCODEID", tempValue)
			tempValue = Me.ADDRESS_STATEHOUSEDISTRICTCODEID
			dfi.SetValueIfNotNull("ADDRESS_STATEHOUSEDISTRICTCODEID", tempValue)
			tempValue = Me.ADDRESS_STATESENATEDISTRICTCODEID
			dfi.SetValueIfNotNull("ADDRESS_STATESENATEDISTRICTCODEID", tempValue)
			tempValue = Me.ADDRESS_LOCALPRECINCTCODEID
			dfi.SetValueIfNotNull("ADDRESS_LOCALPRECINCTCODEID", tempValue)
			tempValue = Me.ADDRESS_INFOSOURCECODEID
			dfi.SetValueIfNotNull("ADDRESS_INFOSOURCECODEID", tempValue)
			tempValue = Me.ADDRESS_REGIONCODEID
			dfi.SetValueIfNotNull("ADDRESS_REGIONCODEID", tempValue)
			' The Date is passed boxed as a Date. It gets no ToStorageString step, unlike the
			' FuzzyDate and MonthDay fields.
			tempValue = Me.ADDRESS_LASTVALIDATIONATTEMPTDATE
			dfi.SetValueIfNotNull("ADDRESS_LASTVALIDATIONATTEMPTDATE", tempValue)
			tempValue = Me.ADDRESS_VALIDATIONMESSAGE
			dfi.SetValueIfNotNull("ADDRESS_VALIDATIONMESSAGE", tempValue)
			tempValue = Me.ADDRESS_CERTIFICATIONDATA
			dfi.SetValueIfNotNull("ADDRESS_CERTIFICATIONDATA", tempValue)
			tempValue = Me.PHONES
			' Each phone becomes its own DataFormItem, in array order. Elements must not be
			' Nothing, because the loop calls BuildDataFormItemForSave on every one. A Nothing
			' PHONES array is passed through unchanged as Nothing.
			If ((Not (tempValue) Is Nothing)  _
						AndAlso (tempValue IsNot Global.System.DBNull.Value)) Then
				Dim tempValueArr As Global.System.Collections.Generic.List(Of XmlTypes.DataForms.DataFormItem) = New Global.System.Collections.Generic.List(Of XmlTypes.DataForms.DataFormItem)
				Dim tempValueDataItem As ConstituentBatchRowCommitAddFormData.PHONES_DATAITEM
				Dim tempValueDfi As XmlTypes.DataForms.DataFormItem
				' The loop variable is declared outside the For Each. Each element is read as a
				' PHONES_DATAITEM, which is already the array's element type.
				For Each tempValueDataItem In CType(tempValue,Global.System.Collections.IEnumerable)
					tempValueDfi = tempValueDataItem.BuildDataFormItemForSave
					tempValueArr.Add(tempValueDfi)
				Next
				' Here is a worked case. A PHONES array of length 0 gives an empty DataFormItem
				' array, which is not Nothing. A PHONES of Nothing skips this block entirely.
				tempValue = tempValueArr.ToArray
			End If
			' At this point tempValue is either Nothing or a DataFormItem array, never the
			' PHONES_DATAITEM array itself.
			dfi.SetValueIfNotNull("PHONES", tempValue)
			tempValue = Me.EMAILADDRESS_EMAILADDRESSTYPECODEID
			dfi.SetValueIfNotNull("EMAILADDRESS_EMAILADDRESSTYPECODEID", tempValue)
			tempValue = Me.EMAILADDRESS_EMAILADDRESS
			dfi.SetValueIfNotNull("EMAILADDRESS_EMAILADDRESS", tempValue)
			tempValue = Me.CUSTOMIDENTIFIER
			dfi.SetValueIfNotNull("CUSTOMIDENTIFIER", tempValue)
			' The constructors' False reaches this line as a boxed False, so a default row passes
			' VALIDATEONLY as False and not as Nothing.
			tempValue = Me.VALIDATEONLY
			dfi.SetValueIfNotNull("VALIDATEONLY", tempValue)
			tempValue = Me.ADDRESS_CART
			dfi.SetValueIfNotNull("ADDRESS_CART", tempValue)
			tempValue = Me.ADDRESS_DPC
			dfi.SetValueIfNotNull("ADDRESS_DPC", tempValue)
			tempValue = Me.ADDRESS_LOT
			dfi.SetValueIfNotNull("ADDRESS_LOT", tempValue)
			' MonthDay fields follow the same rule as FuzzyDate: they are sent as their storage
			' string.
			tempValue = Me.ADDRESS_STARTDATE.ToStorageString
			dfi.SetValueIfNotNull("ADDRESS_STARTDATE", tempValue)
			tempValue = Me.ADDRESS_ENDDATE.ToStorageString
			dfi.SetValueIfNotNull("ADDRESS_ENDDATE", tempValue)
			tempValue = Me.PRIMARYADDRESSEE_NAMEFORMATTYPECODEID
			dfi.SetValueIfNotNull("PRIMARYADDRESSEE_NAMEFORMATTYPECODEID", tempValue)
			tempValue = Me.PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID
			dfi.SetValueIfNotNull("PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID", tempValue)
			tempValue = Me.PRIMARYSALUTATION_NAMEFORMATTYPECODEID
			dfi.SetValueIfNotNull("PRIMARYSALUTATION_NAMEFORMATTYPECODEID", tempValue)
			tempValue = Me.PRIMARYSALUTATION_NAMEFORMATFUNCTIONID
			dfi.SetValueIfNotNull("PRIMARYSALUTATION_NAMEFORMATFUNCTIONID", tempValue)
			tempValue = Me.ISDECEASED
			dfi.SetValueIfNotNull("ISDECEASED", tempValue)
			' DECEASEDDATE is written as a storage string even when ISDECEASED is False, because
			' the two are written independently.
			tempValue = Me.DECEASEDDATE.ToStorageString
			dfi.SetValueIfNotNull("DECEASEDDATE", tempValue)
			tempValue = Me.EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID
			dfi.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID", tempValue)
			tempValue = Me.EDUCATIONALHISTORY_ISPRIMARYRECORD
			dfi.SetValueIfNotNull("EDUCATIONALHISTORY_ISPRIMARYRECORD", tempValue)
			tempValue = Me.EDUCATIONALHISTORY_EDUCATIONALHISTORYTYPECODEID
			dfi.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALHISTORYTYPECODEID", tempValue)
			tempValue = Me.EDUCATIONALHISTORY_EDUCATIONALHISTORYSTATUSCODEID
			dfi.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALHISTORYSTATUSCODEID", tempValue)
			' The enum boxes to a value even at Unknown, as GENDERCODE does.
			tempValue = Me.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE
			dfi.SetValueIfNotNull("EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE", tempValue)
			tempValue = Me.EDUCATIONALHISTORY_CLASSOF
			dfi.SetValueIfNotNull("EDUCATIONALHISTORY_CLASSOF", tempValue)
			tempValue = Me.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID
			dfi.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID", tempValue)
			tempValue = Me.EDUCATIONALHISTORY_GPA
			dfi.SetValueIfNotNull("EDUCATIONALHISTORY_GPA", tempValue)
			tempValue = Me.EDUCATIONALHISTORY_STARTDATE.ToStorageString
			dfi.SetValueIfNotNull("EDUCATIONALHISTORY_STARTDATE", tempValue)
			tempValue = Me.EDUCATIONALHISTORY_ENDDATE.ToStorageString
			dfi.SetValueIfNotNull("EDUCATIONALHISTORY_ENDDATE", tempValue)
			tempValue = Me.EDUCATIONALHISTORY_KNOWNNAME
			dfi.SetValueIfNotNull("EDUCATIONALHISTORY_KNOWNNAME", tempValue)
			tempValue = Me.EDUCATIONALHISTORY_FRATERNITY
			dfi.SetValueIfNotNull("EDUCATIONALHISTORY_FRATERNITY", tempValue)
			' The spouse fields are written as flat keys in this same item, and none of them is
			' grouped into a child item.
			tempValue = Me.SPOUSEID
			dfi.SetValueIfNotNull("SPOUSEID", tempValue)
			tempValue = Me.SPOUSE_RELATIONSHIPTYPECODEID
			dfi.SetValueIfNotNull("SPOUSE_RELATIONSHIPTYPECODEID", tempValue)
			tempValue = Me.SPOUSE_RECIPROCALTYPECODEID
			dfi.SetValueIfNotNull("SPOUSE_RECIPROCALTYPECODEID", tempValue)
			tempValue = Me.SPOUSE_KEYNAME
			dfi.SetValueIfNotNull("SPOUSE_KEYNAME", tempValue)
			tempValue = Me.SPOUSE_FIRSTNAME
			dfi.SetValueIfNotNull("SPOUSE_FIRSTNAME", tempValue)
			tempValue = Me.SPOUSE_MIDDLENAME
			dfi.SetValueIfNotNull("SPOUSE_MIDDLENAME", tempValue)
			tempValue = Me.SPOUSE_MAIDENNAME
			dfi.SetValueIfNotNull("SPOUSE_MAIDENNAME", tempValue)
			tempValue = Me.SPOUSE_NICKNAME
			dfi.SetValueIfNotNull("SPOUSE_NICKNAME", tempValue)
			tempValue = Me.SPOUSE_TITLECODEID
			dfi.SetValueIfNotNull("SPOUSE_TITLECODEID", tempValue)
			tempValue = Me.SPOUSE_SUFFIXCODEID
			dfi.SetValueIfNotNull("SPOUSE_SUFFIXCODEID", tempValue)
			tempValue = Me.SPOUSE_GENDERCODE
			dfi.SetValueIfNotNull("SPOUSE_GENDERCODE", tempValue)
			tempValue = Me.SPOUSE_BIRTHDATE.ToStorageString
			dfi.SetValueIfNotNull("SPOUSE_BIRTHDATE", tempValue)
			tempValue = Me.SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID
			dfi.SetValueIfNotNull("SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID", tempValue)
			tempValue = Me.SPOUSE_EMAILADDRESS_EMAILADDRESS
			dfi.SetValueIfNotNull("SPOUSE_EMAILADDRESS_EMAILADDRESS", tempValue)
			' A default row passes True for all three SPOUSE_COPY flags. The constructors set
			' True, and a boxed Boolean is never Nothing.
			tempValue = Me.SPOUSE_COPY_ADDRESS
			dfi.SetValueIfNotNull("SPOUSE_COPY_ADDRESS", tempValue)
			tempValue = Me.SPOUSE_COPY_PHONENUMBER
			dfi.SetValueIfNotNull("SPOUSE_COPY_PHONENUMBER", tempValue)
			tempValue = Me.SPOUSE_COPY_EMAILADDRESS
			dfi.SetValueIfNotNull("SPOUSE_COPY_EMAILADDRESS", tempValue)
			tempValue = Me.PRIMARYBUSINESSID
			dfi.SetValueIfNotNull("PRIMARYBUSINESSID", tempValue)
			tempValue = Me.PRIMARYBUSINESS_RELATIONSHIPTYPECODEID
			dfi.SetValueIfNotNull("PRIMARYBUSINESS_RELATIONSHIPTYPECODEID", tempValue)
			tempValue = Me.PRIMARYBUSINESS_RECIPROCALTYPECODEID
			dfi.SetValueIfNotNull("PRIMARYBUSINESS_RECIPROCALTYPECODEID", tempValue)
			tempValue = Me.PRIMARYBUSINESS_KEYNAME
			dfi.SetValueIfNotNull("PRIMARYBUSINESS_KEYNAME", tempValue)
			tempValue = Me.PRIMARYBUSINESS_PHONE_PHONETYPECODEID
			dfi.SetValueIfNotNull("PRIMARYBUSINESS_PHONE_PHONETYPECODEID", tempValue)
			tempValue = Me.PRIMARYBUSINESS_PHONE_NUMBER
			dfi.SetValueIfNotNull("PRIMARYBUSINESS_PHONE_NUMBER", tempValue)
			tempValue = Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID
			dfi.SetValueIfNotNull("PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID", tempValue)
			tempValue = Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS
			dfi.SetValueIfNotNull("PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS", tempValue)
			tempValue = Me.PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID
			dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID", tempValue)
			tempValue = Me.PRIMARYBUSINESS_ADDRESS_COUNTRYID
			dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_COUNTRYID", tempValue)
			tempValue = Me.PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK
			dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK", tempValue)
			tempValue = Me.PRIMARYBUSINESS_ADDRESS_CITY
			dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_CITY", tempValue)
			tempValue = Me.PRIMARYBUSINESS_ADDRESS_STATEID
			dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_STATEID", tempValue)
			tempValue = Me.PRIMARYBUSINESS_ADDRESS_POSTCODE
			dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_POSTCODE", tempValue)
			tempValue = Me.PRIMARYBUSINESS_ADDRESS_CART
			dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_CART", tempValue)
			tempValue = Me.PRIMARYBUSINESS_ADDRESS_DPC
			dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_DPC", tempValue)
			tempValue = Me.PRIMARYBUSINESS_ADDRESS_LOT
			dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_LOT", tempValue)
			' A default row passes False here, taken from the constructor, just as it does for
			' ADDRESS_DONOTMAIL.
			tempValue = Me.PRIMARYBUSINESS_ADDRESS_DONOTMAIL
			dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_DONOTMAIL", tempValue)
			tempValue = Me.PRIMARYBUSINESS_INDUSTRYCODEID
			dfi.SetValueIfNotNull("PRIMARYBUSINESS_INDUSTRYCODEID", tempValue)
			' A default row passes 0 for both primary business counts, since the constructors
			' start them at 0.
			tempValue = Me.PRIMARYBUSINESS_NUMEMPLOYEES
			dfi.SetValueIfNotNull("PRIMARYBUSINESS_NUMEMPLOYEES", tempValue)
			tempValue = Me.PRIMARYBUSINESS_NUMSUBSIDIARIES
			dfi.SetValueIfNotNull("PRIMARYBUSINESS_NUMSUBSIDIARIES", tempValue)
			tempValue = Me.PRIMARYBUSINESS_WEBADDRESS
			dfi.SetValueIfNotNull("PRIMARYBUSINESS_WEBADDRESS", tempValue)
			tempValue = Me.PRIMARYBUSINESS_PARENTCORPID
			dfi.SetValueIfNotNull("PRIMARYBUSINESS_PARENTCORPID", tempValue)
			tempValue = Me.CONSTITUENCY
			' The same array conversion as PHONES; a Nothing element would fail inside the loop.
			If ((Not (tempValue) Is Nothing)  _
						AndAlso (tempValue IsNot Global.System.DBNull.Value)) Then
				Dim tempValueArr As Global.System.Collections.Generic.List(Of XmlTypes.DataForms.DataFormItem) = New Global.System.Collections.Generic.List(Of XmlTypes.DataForms.DataFormItem)
				Dim tempValueDataItem As ConstituentBatchRowCommitAddFormData.CONSTITUENCY_DATAITEM
				Dim tempValueDfi As XmlTypes.DataForms.DataFormItem
				For Each tempValueDataItem In CType(tempValue,Global.System.Collections.IEnumerable)
					' Each row's own builder writes only that row's four keys into a separate
					' child item.
					tempValueDfi = tempValueDataItem.BuildDataFormItemForSave
					tempValueArr.Add(tempValueDfi)
				Next
				tempValue = tempValueArr.ToArray
			End If
			dfi.SetValueIfNotNull("CONSTITUENCY", tempValue)
			' INTEREST gets the same conversion, giving one DataFormItem per INTEREST_DATAITEM in
			' array order.
			tempValue = Me.INTEREST
			If ((Not (tempValue) Is Nothing)  _
						AndAlso (tempValue IsNot Global.System.DBNull.Value)) Then
				Dim tempValueArr As Global.System.Collections.Generic.List(Of XmlTypes.DataForms.DataFormItem) = New Global.System.Collections.Generic.List(Of XmlTypes.DataForms.DataFormItem)
				Dim tempValueDataItem As ConstituentBatchRowCommitAddFormData.INTEREST_DATAITEM
				Dim tempValueDfi As XmlTypes.DataForms.DataFormItem
				For Each tempValueDataItem In CType(tempValue,Global.System.Collections.IEnumerable)
					tempValueDfi = tempValueDataItem.BuildDataFormItemForSave
					tempValueArr.Add(tempValueDfi)
				Next
				tempValue = tempValueArr.ToArray
			End If
			dfi.SetValueIfNotNull("INTEREST", tempValue)
			' Major rows are converted the same way, in array order.
			tempValue = Me.EDUCATIONALMAJOR
			If ((Not (tempValue) Is Nothing)  _
						AndAlso (tempValue IsNot Global.System.DBNull.Value)) Then
				Dim tempValueArr As Global.System.Collections.Generic.List(Of XmlTypes.DataForms.DataFormItem) = New Global.System.Collections.Generic.List(Of XmlTypes.DataForms.DataFormItem)
				Dim tempValueDataItem As ConstituentBatchRowCommitAddFormData.EDUCATIONALMAJOR_DATAITEM
				Dim tempValueDfi As XmlTypes.DataForms.DataFormItem
				For Each tempValueDataItem In CType(tempValue,Global.System.Collections.IEnumerable)
					tempValueDfi = tempValueDataItem.BuildDataFormItemForSave
					tempValueArr.Add(tempValueDfi)
				Next
				tempValue = tempValueArr.ToArray
			End If
			dfi.SetValueIfNotNull("EDUCATIONALMAJOR", tempValue)
			' Minor rows are converted the same way. Their child items carry the
			' EDUCATIONALMAJORCODEID key that the minor row class writes.
			tempValue = Me.EDUCATIONALMINOR
			If ((Not (tempValue) Is Nothing)  _
						AndAlso (tempValue IsNot Global.System.DBNull.Value)) Then
				Dim tempValueArr As Global.System.Collections.Generic.List(Of XmlTypes.DataForms.DataFormItem) = New Global.System.Collections.Generic.List(Of XmlTypes.DataForms.DataFormItem)
				Dim tempValueDataItem As ConstituentBatchRowCommitAddFormData.EDUCATIONALMINOR_DATAITEM
				Dim tempValueDfi As XmlTypes.DataForms.DataFormItem
				For Each tempValueDataItem In CType(tempValue,Global.System.Collections.IEnumerable)
					tempValueDfi = tempValueDataItem.BuildDataFormItemForSave
					tempValueArr.Add(tempValueDfi)
				Next
				tempValue = tempValueArr.ToArray
			End If
			dfi.SetValueIfNotNull("EDUCATIONALMINOR", tempValue)
			tempValue = Me.CONSTIT_SECURITY_ATTRIBUTEID
			dfi.SetValueIfNotNull("CONSTIT_SECURITY_ATTRIBUTEID", tempValue)
			tempValue = Me.GROUPTYPEID
			dfi.SetValueIfNotNull("GROUPTYPEID", tempValue)
			' GROUPSTARTDATE is passed as a boxed Date, or as Nothing when unset, with no
			' storage-string conversion.
			tempValue = Me.GROUPSTARTDATE
			dfi.SetValueIfNotNull("GROUPSTARTDATE", tempValue)
			tempValue = Me.GROUPDESCRIPTION
			dfi.SetValueIfNotNull("GROUPDESCRIPTION", tempValue)
			tempValue = Me.GROUPMEMBERS
			' The same array conversion as PHONES, kept in array order.
			If ((Not (tempValue) Is Nothing)  _
						AndAlso (tempValue IsNot Global.System.DBNull.Value)) Then
				Dim tempValueArr As Global.System.Collections.Generic.List(Of XmlTypes.DataForms.DataFormItem) = New Global.System.Collections.Generic.List(Of XmlTypes.DataForms.DataFormItem)
				Dim tempValueDataItem As ConstituentBatchRowCommitAddFormData.GROUPMEMBERS_DATAITEM
				Dim tempValueDfi As XmlTypes.DataForms.DataFormItem
				For Each tempValueDataItem In CType(tempValue,Global.System.Collections.IEnumerable)
					tempValueDfi = tempValueDataItem.BuildDataFormItemForSave
					tempValueArr.Add(tempValueDfi)
				Next
				tempValue = tempValueArr.ToArray
			End If
			dfi.SetValueIfNotNull("GROUPMEMBERS", tempValue)
			tempValue = Me.EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID
			dfi.SetValueIfNotNull("EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID", tempValue)
			tempValue = Me.EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID
			dfi.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID", tempValue)
			tempValue = Me.EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID
			dfi.SetValueIfNotNull("EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID", tempValue)
			tempValue = Me.EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID
			dfi.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID", tempValue)
			' A default row passes PREFERREDCLASSYEAR as 0, the same as CLASSOF.
			tempValue = Me.EDUCATIONALHISTORY_PREFERREDCLASSYEAR
			dfi.SetValueIfNotNull("EDUCATIONALHISTORY_PREFERREDCLASSYEAR", tempValue)
			tempValue = Me.EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID
			dfi.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID", tempValue)
			' EDUCATIONALSOURCEDATE follows the FuzzyDate rule and is written as its storage
			' string.
			tempValue = Me.EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE.ToStorageString
			dfi.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE", tempValue)
			tempValue = Me.EDUCATIONALHISTORY_COMMENT
			dfi.SetValueIfNotNull("EDUCATIONALHISTORY_COMMENT", tempValue)
			' Affiliated rows become child items holding an ID and three academic catalog
			' references.
			tempValue = Me.AFFILIATEDADDITIONALINFORMATION
			If ((Not (tempValue) Is Nothing)  _
						AndAlso (tempValue IsNot Global.System.DBNull.Value)) Then
				Dim tempValueArr As Global.System.Collections.Generic.List(Of XmlTypes.DataForms.DataFormItem) = New Global.System.Collections.Generic.List(Of XmlTypes.DataForms.DataFormItem)
				Dim tempValueDataItem As ConstituentBatchRowCommitAddFormData.AFFILIATEDADDITIONALINFORMATION_DATAITEM
				Dim tempValueDfi As XmlTypes.DataForms.DataFormItem
				For Each tempValueDataItem In CType(tempValue,Global.System.Collections.IEnumerable)
					tempValueDfi = tempValueDataItem.BuildDataFormItemForSave
					tempValueArr.Add(tempValueDfi)
				Next
				tempValue = tempValueArr.ToArray
			End If
			dfi.SetValueIfNotNull("AFFILIATEDADDITIONALINFORMATION", tempValue)
			tempValue = Me.UNAFFILIATEDADDITIONALINFORMATION
			If ((Not (tempValue) Is Nothing)  _
						AndAlso (tempValue IsNot Global.System.DBNull.Value)) Then
				Dim tempValueArr As Global.System.Collections.Generic.List(Of XmlTypes.DataForms.DataFormItem) = New Global.System.Collections.Generic.List(Of XmlTypes.DataForms.DataFormItem)
				Dim tempValueDataItem As ConstituentBatchRowCommitAddFormData.UNAFFILIATEDADDITIONALINFORMATION_DATAITEM
				Dim tempValueDfi As XmlTypes.DataForms.DataFormItem
				For Each tempValueDataItem In CType(tempValue,Global.System.Collections.IEnumerable)
					tempValueDfi = tempValueDataItem.BuildDataFormItemForSave
					tempValueArr.Add(tempValueDfi)
				Next
				tempValue = tempValueArr.ToArray
			End If
			dfi.SetValueIfNotNull("UNAFFILIATEDADDITIONALINFORMATION", tempValue)
			' Each involvement row's builder turns its own FuzzyDate fields into storage strings
			' before they are placed in the child item.
			tempValue = Me.EDUCATIONALINVOLVEMENT
			If ((Not (tempValue) Is Nothing)  _
						AndAlso (tempValue IsNot Global.System.DBNull.Value)) Then
				Dim tempValueArr As Global.System.Collections.Generic.List(Of XmlTypes.DataForms.DataFormItem) = New Global.System.Collections.Generic.List(Of XmlTypes.DataForms.DataFormItem)
				Dim tempValueDataItem As ConstituentBatchRowCommitAddFormData.EDUCATIONALINVOLVEMENT_DATAITEM
				Dim tempValueDfi As XmlTypes.DataForms.DataFormItem
				For Each tempValueDataItem In CType(tempValue,Global.System.Collections.IEnumerable)
					tempValueDfi = tempValueDataItem.BuildDataFormItemForSave
					tempValueArr.Add(tempValueDfi)
				Next
				tempValue = tempValueArr.ToArray
			End If
			dfi.SetValueIfNotNull("EDUCATIONALINVOLVEMENT", tempValue)
			' DATEGRADUATED and DATELEFT are written as storage strings, like the other FuzzyDate
			' fields.
			tempValue = Me.EDUCATIONALHISTORY_DATEGRADUATED.ToStorageString
			dfi.SetValueIfNotNull("EDUCATIONALHISTORY_DATEGRADUATED", tempValue)
			tempValue = Me.EDUCATIONALHISTORY_DATELEFT.ToStorageString
			dfi.SetValueIfNotNull("EDUCATIONALHISTORY_DATELEFT", tempValue)
			tempValue = Me.EDUCATIONALHISTORY_LEVELCODEID
			dfi.SetValueIfNotNull("EDUCATIONALHISTORY_LEVELCODEID", tempValue)
			tempValue = Me.EDUCATIONALHISTORY_REASONCODEID
			dfi.SetValueIfNotNull("EDUCATIONALHISTORY_REASONCODEID", tempValue)
			tempValue = Me.ADDRESS_DONOTMAILREASONCODEID
			dfi.SetValueIfNotNull("ADDRESS_DONOTMAILREASONCODEID", tempValue)
			tempValue = Me.PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID
			dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID", tempValue)
			' ALTERNATELOOKUPIDS is the last section written, converted row by row like PHONES.
			tempValue = Me.ALTERNATELOOKUPIDS
			If ((Not (tempValue) Is Nothing)  _
						AndAlso (tempValue IsNot Global.System.DBNull.Value)) Then
				Dim tempValueArr As Global.System.Collections.Generic.List(Of XmlTypes.DataForms.DataFormItem) = New Global.System.Collections.Generic.List(Of XmlTypes.DataForms.DataFormItem)
				Dim tempValueDataItem As ConstituentBatchRowCommitAddFormData.ALTERNATELOOKUPIDS_DATAITEM
				Dim tempValueDfi As XmlTypes.DataForms.DataFormItem
				For Each tempValueDataItem In CType(tempValue,Global.System.Collections.IEnumerable)
					tempValueDfi = tempValueDataItem.BuildDataFormItemForSave
					tempValueArr.Add(tempValueDfi)
				Next
				tempValue = tempValueArr.ToArray
			End If
			dfi.SetValueIfNotNull("ALTERNATELOOKUPIDS", tempValue)
			' The caller owns the returned item, and this object keeps no reference to it.
			Return dfi
		End Function
		
		''' <summary>
		''' The override routes straight into SetValues, so the same partial-update rules apply to
		''' every caller of the base entry point.
		''' </summary>
		Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As XmlTypes.DataForms.DataFormItem)
			' With this override in place, a base-class call that passes a DataFormItem always
			' ends in SetValues and goes through its null check at the top.
			Me.SetValues(dataFormItem)
		End Sub
		
		''' <summary>
		''' One phone row in the PHONES array. A fresh instance has every field Nothing, and
		''' SetValues only fills the keys the item carries.
		''' </summary>
		<Global.System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1034:NestedTypesShouldNotBeVisible")> _
		Public NotInheritable Class PHONES_DATAITEM
			
			''' <summary>
			''' _ID is the row's own key inside its child item. A row built in memory starts with it
			''' as Nothing.
			''' </summary>
			Private _ID As Global.System.Nullable(Of Global.System.Guid)
			
			Private _PHONETYPECODEID As Global.System.Nullable(Of Global.System.Guid)
			
			Private _NUMBER As String
			
			Private _ISPRIMARY As Global.System.Nullable(Of Boolean)
			
			''' <summary>
			''' _SEQUENCE is the only numeric field in a phone row, and it uses the String-or-typed
			''' read path.
			''' </summary>
			Private _SEQUENCE As Global.System.Nullable(Of Integer)
			
			Public Property ID() As Global.System.Nullable(Of Global.System.Guid)
				Get
					Return Me._ID
				End Get
				Set
					Me._ID = value
				End Set
			End Property
			
			Public Property PHONETYPECODEID() As Global.System.Nullable(Of Global.System.Guid)
				Get
					Return Me._PHONETYPECODEID
				End Get
				Set
					Me._PHONETYPECODEID = value
				End Set
			End Property
			
			Public Property NUMBER() As String
				Get
					Return Me._NUMBER
				End Get
				Set
					Me._NUMBER = value
				End Set
			End Property
			
			Public Property ISPRIMARY() As Global.System.Nullable(Of Boolean)
				Get
					Return Me._ISPRIMARY
				End Get
				Set
					Me._ISPRIMARY = value
				End Set
			End Property
			
			Public Property SEQUENCE() As Global.System.Nullable(Of Integer)
				Get
					Return Me._SEQUENCE
				End Get
				Set
					Me._SEQUENCE = value
				End Set
			End Property
			
			''' <summary>
			''' dfi must not be Nothing. Unlike the outer SetValues, there is no null check here, so
			''' a Nothing element in the parent's Items list fails on the first lookup.
			''' </summary>
			Friend Sub SetValues(ByVal dfi As XmlTypes.DataForms.DataFormItem)
				' These temporaries mirror those of the outer SetValues, and each is reset before
				' its lookup.
				Dim tempValue As Object = Nothing
				Dim tempDfv As XmlTypes.DataForms.DataFormFieldValue = Nothing
				tempValue = Nothing
				tempDfv = Nothing
				Dim tempValueStr As String
				tempValueStr = Nothing
				Dim tempValueGuid As Global.System.Guid = Global.System.Guid.Empty
				tempValueGuid = Global.System.Guid.Empty
				' The keys here are the short names inside the child item, such as ID and NUMBER,
				' not the outer PHONES key.
				If dfi.TryGetValueForPropertyAssignment("ID", tempValueGuid) Then
					Me.ID = tempValueGuid
				End If
				tempValueGuid = Global.System.Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("PHONETYPECODEID", tempValueGuid) Then
					Me.PHONETYPECODEID = tempValueGuid
				End If
				tempValueStr = Nothing
				If dfi.TryGetValueForPropertyAssignment("NUMBER", tempValueStr) Then
					Me.NUMBER = tempValueStr
				End If
				Dim tempValueBoo As Boolean = false
				tempValueBoo = false
				' tempValueBoo is a plain Boolean, so ISPRIMARY loads only as True or False.
				If dfi.TryGetValueForPropertyAssignment("ISPRIMARY", tempValueBoo) Then
					Me.ISPRIMARY = tempValueBoo
				End If
				tempValue = Nothing
				tempDfv = Nothing
				' SEQUENCE is skipped when its key is absent or its value is Nothing or DBNull. On
				' a fresh row it then stays Nothing.
				If dfi.TryGetValue("SEQUENCE", tempDfv) Then
					If (Not (tempDfv) Is Nothing) Then
						tempValue = tempDfv.Value
						If ((Not (tempValue) Is Nothing)  _
									AndAlso (tempValue IsNot Global.System.DBNull.Value)) Then
							If TypeOf tempValue Is String Then
								' For example, a string value "3" becomes SEQUENCE = 3. A typed
								' value is cast to Nullable(Of Integer) instead.
								Me.SEQUENCE = DataListUtility.DataListStringValueToInt(CType(tempValue,String))
							Else
								Me.SEQUENCE = CType(tempValue,Global.System.Nullable(Of Integer))
							End If
						End If
					End If
				End If
			End Sub
			
			''' <summary>
			''' Only these five keys are written, and unset Nullable fields reach SetValueIfNotNull
			''' as Nothing.
			''' </summary>
			Friend Function BuildDataFormItemForSave() As XmlTypes.DataForms.DataFormItem
				' This builds one separate child item. The outer builder gathers these items into
				' the array written under PHONES.
				Dim dfi As XmlTypes.DataForms.DataFormItem = New XmlTypes.DataForms.DataFormItem
				Dim tempValue As Object = Nothing
				tempValue = Me.ID
				dfi.SetValueIfNotNull("ID", tempValue)
				tempValue = Me.PHONETYPECODEID
				dfi.SetValueIfNotNull("PHONETYPECODEID", tempValue)
				tempValue = Me.NUMBER
				dfi.SetValueIfNotNull("NUMBER", tempValue)
				tempValue = Me.ISPRIMARY
				dfi.SetValueIfNotNull("ISPRIMARY", tempValue)
				tempValue = Me.SEQUENCE
				dfi.SetValueIfNotNull("SEQUENCE", tempValue)
				Return dfi
			End Function
		End Class
		
		<Global.System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1034:NestedTypesShouldNotBeVisible")> _
		Public NotInheritable Class CONSTITUENCY_DATAITEM
			
			Private _ID As Global.System.Nullable(Of Global.System.Guid)
			
			Private _CONSTITUENCYCODEID As Global.System.Nullable(Of Global.System.Guid)
			
			''' <summary>
			''' DATEFROM and DATETO here are full Nullable(Of Date) values, unlike the FuzzyDate
			''' dates in EDUCATIONALINVOLVEMENT rows.
			''' </summary>
			Private _DATEFROM As Global.System.Nullable(Of Date)
			
			Private _DATETO As Global.System.Nullable(Of Date)
			
			Public Property ID() As Global.System.Nullable(Of Global.System.Guid)
				Get
					Return Me._ID
				End Get
				Set
					Me._ID = value
				End Set
			End Property
			
			Public Property CONSTITUENCYCODEID() As Global.System.Nullable(Of Global.System.Guid)
				Get
					Return Me._CONSTITUENCYCODEID
				End Get
				Set
					Me._CONSTITUENCYCODEID = value
				End Set
			End Property
			
			Public Property DATEFROM() As Global.System.Nullable(Of Date)
				Get
					Return Me._DATEFROM
				End Get
				Set
					Me._DATEFROM = value
				End Set
			End Property
			
			Public Property DATETO() As Global.System.Nullable(Of Date)
				Get
					Return Me._DATETO
				End Get
				Set
					Me._DATETO = value
				End Set
			End Property
			
			''' <summary>
			''' No null check on dfi, same as the phone row.
			''' </summary>
			Friend Sub SetValues(ByVal dfi As XmlTypes.DataForms.DataFormItem)
				Dim tempValue As Object = Nothing
				Dim tempDfv As XmlTypes.DataForms.DataFormFieldValue = Nothing
				tempValue = Nothing
				tempDfv = Nothing
				Dim tempValueGuid As Global.System.Guid = Global.System.Guid.Empty
				tempValueGuid = Global.System.Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("ID", tempValueGuid) Then
					Me.ID = tempValueGuid
				End If
				tempValueGuid = Global.System.Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("CONSTITUENCYCODEID", tempValueGuid) Then
					Me.CONSTITUENCYCODEID = tempValueGuid
				End If
				Dim tempValueDat As Global.System.Nullable(Of Date) = Nothing
				' The Nullable temporary lets the lookup hand back any date, and DATEFROM is set
				' to exactly what it yields.
				If dfi.TryGetValueForPropertyAssignment("DATEFROM", tempValueDat) Then
					Me.DATEFROM = tempValueDat
				End If
				' tempValueDat is not reset after DATEFROM. Only the guarded assignment keeps a
				' DATEFROM value out of DATETO.
				If dfi.TryGetValueForPropertyAssignment("DATETO", tempValueDat) Then
					Me.DATETO = tempValueDat
				End If
			End Sub
			
			''' <summary>
			''' The dates are passed boxed as Date values, or as Nothing, with no storage-string
			''' step.
			''' </summary>
			Friend Function BuildDataFormItemForSave() As XmlTypes.DataForms.DataFormItem
				Dim dfi As XmlTypes.DataForms.DataFormItem = New XmlTypes.DataForms.DataFormItem
				Dim tempValue As Object = Nothing
				tempValue = Me.ID
				dfi.SetValueIfNotNull("ID", tempValue)
				tempValue = Me.CONSTITUENCYCODEID
				dfi.SetValueIfNotNull("CONSTITUENCYCODEID", tempValue)
				tempValue = Me.DATEFROM
				dfi.SetValueIfNotNull("DATEFROM", tempValue)
				tempValue = Me.DATETO
				dfi.SetValueIfNotNull("DATETO", tempValue)
				Return dfi
			End Function
		End Class
		
		<Global.System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1034:NestedTypesShouldNotBeVisible")> _
		Public NotInheritable Class INTEREST_DATAITEM
			
			Private _ID As Global.System.Nullable(Of Global.System.Guid)
			
			Private _CONSTITUENTINTERESTCODEID As Global.System.Nullable(Of Global.System.Guid)
			
			''' <summary>
			''' _NOTE is free text, and this row checks neither its length nor its content.
			''' </summary>
			Private _NOTE As String
			
			Public Property ID() As Global.System.Nullable(Of Global.System.Guid)
				Get
					Return Me._ID
				End Get
				Set
					Me._ID = value
				End Set
			End Property
			
			Public Property CONSTITUENTINTERESTCODEID() As Global.System.Nullable(Of Global.System.Guid)
				Get
					Return Me._CONSTITUENTINTERESTCODEID
				End Get
				Set
					Me._CONSTITUENTINTERESTCODEID = value
				End Set
			End Property
			
			Public Property NOTE() As String
				Get
					Return Me._NOTE
				End Get
				Set
					Me._NOTE = value
				End Set
			End Property
			
			''' <summary>
			''' There is no null check on dfi. The outer SetValues calls this once for each element
			''' of the INTEREST Items list.
			''' </summary>
			Friend Sub SetValues(ByVal dfi As XmlTypes.DataForms.DataFormItem)
				Dim tempValue As Object = Nothing
				Dim tempDfv As XmlTypes.DataForms.DataFormFieldValue = Nothing
				tempValue = Nothing
				tempDfv = Nothing
				Dim tempValueStr As String
				tempValueStr = Nothing
				Dim tempValueGuid As Global.System.Guid = Global.System.Guid.Empty
				tempValueGuid = Global.System.Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("ID", tempValueGuid) Then
					Me.ID = tempValueGuid
				End If
				tempValueGuid = Global.System.Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("CONSTITUENTINTERESTCODEID", tempValueGuid) Then
					Me.CONSTITUENTINTERESTCODEID = tempValueGuid
				End If
				tempValueStr = Nothing
				If dfi.TryGetValueForPropertyAssignment("NOTE", tempValueStr) Then
					Me.NOTE = tempValueStr
				End If
			End Sub
			
			Friend Function BuildDataFormItemForSave() As XmlTypes.DataForms.DataFormItem
				Dim dfi As XmlTypes.DataForms.DataFormItem = New XmlTypes.DataForms.DataFormItem
				Dim tempValue As Object = Nothing
				tempValue = Me.ID
				dfi.SetValueIfNotNull("ID", tempValue)
				tempValue = Me.CONSTITUENTINTERESTCODEID
				dfi.SetValueIfNotNull("CONSTITUENTINTERESTCODEID", tempValue)
				tempValue = Me.NOTE
				dfi.SetValueIfNotNull("NOTE", tempValue)
				Return dfi
			End Function
		End Class
		
		''' <summary>
		''' A major row holds an ID, a major code reference and a comment, each read and written
		''' under its own key.
		''' </summary>
		<Global.System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1034:NestedTypesShouldNotBeVisible")> _
		Public NotInheritable Class EDUCATIONALMAJOR_DATAITEM
			
			Private _ID As Global.System.Nullable(Of Global.System.Guid)
			
			Private _EDUCATIONALMAJORCODEID As Global.System.Nullable(Of Global.System.Guid)
			
			Private _COMMENT As String
			
			Public Property ID() As Global.System.Nullable(Of Global.System.Guid)
				Get
					Return Me._ID
				End Get
				Set
					Me._ID = value
				End Set
			End Property
			
			Public Property EDUCATIONALMAJORCODEID() As Global.System.Nullable(Of Global.System.Guid)
				Get
					Return Me._EDUCATIONALMAJORCODEID
				End Get
				Set
					Me._EDUCATIONALMAJORCODEID = value
				End Set
			End Property
			
			Public Property COMMENT() As String
				Get
					Return Me._COMMENT
				End Get
				Set
					Me._COMMENT = value
				End Set
			End Property
			
			Friend Sub SetValues(ByVal dfi As XmlTypes.DataForms.DataFormItem)
				Dim tempValue As Object = Nothing
				Dim tempDfv As XmlTypes.DataForms.DataFormFieldValue = Nothing
				tempValue = Nothing
				tempDfv = Nothing
				Dim tempValueStr As String
				tempValueStr = Nothing
				Dim tempValueGuid As Global.System.Guid = Global.System.Guid.Empty
				tempValueGuid = Global.System.Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("ID", tempValueGuid) Then
					Me.ID = tempValueGuid
				End If
				tempValueGuid = Global.System.Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("EDUCATIONALMAJORCODEID", tempValueGuid) Then
					Me.EDUCATIONALMAJORCODEID = tempValueGuid
				End If
				tempValueStr = Nothing
				If dfi.TryGetValueForPropertyAssignment("COMMENT", tempValueStr) Then
					Me.COMMENT = tempValueStr
				End If
			End Sub
			
			Friend Function BuildDataFormItemForSave() As XmlTypes.DataForms.DataFormItem
				Dim dfi As XmlTypes.DataForms.DataFormItem = New XmlTypes.DataForms.DataFormItem
				Dim tempValue As Object = Nothing
				tempValue = Me.ID
				dfi.SetValueIfNotNull("ID", tempValue)
				tempValue = Me.EDUCATIONALMAJORCODEID
				dfi.SetValueIfNotNull("EDUCATIONALMAJORCODEID", tempValue)
				tempValue = Me.COMMENT
				dfi.SetValueIfNotNull("COMMENT", tempValue)
				Return dfi
			End Function
		End Class
		
		''' <summary>
		''' A minor row's code field and key are both named EDUCATIONALMAJORCODEID, as in a major
		''' row. Its SetValues and BuildDataFormItemForSave have to keep using that exact key
		''' together, or minor rows stop round-tripping.
		''' </summary>
		<Global.System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1034:NestedTypesShouldNotBeVisible")> _
		Public NotInheritable Class EDUCATIONALMINOR_DATAITEM
			
			Private _ID As Global.System.Nullable(Of Global.System.Guid)
			
			Private _EDUCATIONALMAJORCODEID As Global.System.Nullable(Of Global.System.Guid)
			
			Private _COMMENT As String
			
			Public Property ID() As Global.System.Nullable(Of Global.System.Guid)
				Get
					Return Me._ID
				End Get
				Set
					Me._ID = value
				End Set
			End Property
			
			Public Property EDUCATIONALMAJORCODEID() As Global.System.Nullable(Of Global.System.Guid)
				Get
					Return Me._EDUCATIONALMAJORCODEID
				End Get
				Set
					Me._EDUCATIONALMAJORCODEID = value
				End Set
			End Property
			
			Public Property COMMENT() As String
				Get
					Return Me._COMMENT
				End Get
				Set
					Me._COMMENT = value
				End Set
			End Property
			
			Friend Sub SetValues(ByVal dfi As XmlTypes.DataForms.DataFormItem)
				Dim tempValue As Object = Nothing
				Dim tempDfv As XmlTypes.DataForms.DataFormFieldValue = Nothing
				tempValue = Nothing
				tempDfv = Nothing
				Dim tempValueStr As String
				tempValueStr = Nothing
				Dim tempValueGuid As Global.System.Guid = Global.System.Guid.Empty
				tempValueGuid = Global.System.Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("ID", tempValueGuid) Then
					Me.ID = tempValueGuid
				End If
				tempValueGuid = Global.System.Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("EDUCATIONALMAJORCODEID", tempValueGuid) Then
					Me.EDUCATIONALMAJORCODEID = tempValueGuid
				End If
				tempValueStr = Nothing
				If dfi.TryGetValueForPropertyAssignment("COMMENT", tempValueStr) Then
					Me.COMMENT = tempValueStr
				End If
			End Sub
			
			Friend Function BuildDataFormItemForSave() As XmlTypes.DataForms.DataFormItem
				Dim dfi As XmlTypes.DataForms.DataFormItem = New XmlTypes.DataForms.DataFormItem
				Dim tempValue As Object = Nothing
				tempValue = Me.ID
				dfi.SetValueIfNotNull("ID", tempValue)
				tempValue = Me.EDUCATIONALMAJORCODEID
				dfi.SetValueIfNotNull("EDUCATIONALMAJORCODEID", tempValue)
				tempValue = Me.COMMENT
				dfi.SetValueIfNotNull("COMMENT", tempValue)
				Return dfi
			End Function
		End Class
		
		''' <summary>
		''' A group member row holds a constituent reference and a primary flag. Nothing in this
		''' class limits how many rows may be marked primary.
		''' </summary>
		<Global.System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1034:NestedTypesShouldNotBeVisible")> _
		Public NotInheritable Class GROUPMEMBERS_DATAITEM
			
			Private _CONSTITUENTID As Global.System.Nullable(Of Global.System.Guid)
			
			Private _ISPRIMARY As Global.System.Nullable(Of Boolean)
			
			Public Property CONSTITUENTID() As Global.System.Nullable(Of Global.System.Guid)
				Get
					Return Me._CONSTITUENTID
				End Get
				Set
					Me._CONSTITUENTID = value
				End Set
			End Property
			
			Public Property ISPRIMARY() As Global.System.Nullable(Of Boolean)
				Get
					Return Me._ISPRIMARY
				End Get
				Set
					Me._ISPRIMARY = value
				End Set
			End Property
			
			''' <summary>
			''' Only CONSTITUENTID and ISPRIMARY are read; a group member row carries no ID of its
			''' own.
			''' </summary>
			Friend Sub SetValues(ByVal dfi As XmlTypes.DataForms.DataFormItem)
				Dim tempValue As Object = Nothing
				Dim tempDfv As XmlTypes.DataForms.DataFormFieldValue = Nothing
				tempValue = Nothing
				tempDfv = Nothing
				Dim tempValueGuid As Global.System.Guid = Global.System.Guid.Empty
				tempValueGuid = Global.System.Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("CONSTITUENTID", tempValueGuid) Then
					Me.CONSTITUENTID = tempValueGuid
				End If
				Dim tempValueBoo As Boolean = false
				tempValueBoo = false
				If dfi.TryGetValueForPropertyAssignment("ISPRIMARY", tempValueBoo) Then
					Me.ISPRIMARY = tempValueBoo
				End If
			End Sub
			
			''' <summary>
			''' Only the two keys are written, and an unset ISPRIMARY boxes to Nothing.
			''' </summary>
			Friend Function BuildDataFormItemForSave() As XmlTypes.DataForms.DataFormItem
				Dim dfi As XmlTypes.DataForms.DataFormItem = New XmlTypes.DataForms.DataFormItem
				Dim tempValue As Object = Nothing
				tempValue = Me.CONSTITUENTID
				dfi.SetValueIfNotNull("CONSTITUENTID", tempValue)
				tempValue = Me.ISPRIMARY
				dfi.SetValueIfNotNull("ISPRIMARY", tempValue)
				Return dfi
			End Function
		End Class
		
		''' <summary>
		''' An affiliated row holds an ID and three academic catalog references, all of them
		''' Nullable(Of Guid).
		''' </summary>
		<Global.System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1034:NestedTypesShouldNotBeVisible")> _
		Public NotInheritable Class AFFILIATEDADDITIONALINFORMATION_DATAITEM
			
			Private _ID As Global.System.Nullable(Of Global.System.Guid)
			
			Private _ACADEMICCATALOGCOLLEGEID As Global.System.Nullable(Of Global.System.Guid)
			
			Private _ACADEMICCATALOGDEPARTMENTID As Global.System.Nullable(Of Global.System.Guid)
			
			Private _ACADEMICCATALOGDEGREETYPEID As Global.System.Nullable(Of Global.System.Guid)
			
			Public Property ID() As Global.System.Nullable(Of Global.System.Guid)
				Get
					Return Me._ID
				End Get
				Set
					Me._ID = value
				End Set
			End Property
			
			Public Property ACADEMICCATALOGCOLLEGEID() As Global.System.Nullable(Of Global.System.Guid)
				Get
					Return Me._ACADEMICCATALOGCOLLEGEID
				End Get
				Set
					Me._ACADEMICCATALOGCOLLEGEID = value
				End Set
			End Property
			
			Public Property ACADEMICCATALOGDEPARTMENTID() As Global.System.Nullable(Of Global.System.Guid)
				Get
					Return Me._ACADEMICCATALOGDEPARTMENTID
				End Get
				Set
					Me._ACADEMICCATALOGDEPARTMENTID = value
				End Set
			End Property
			
			Public Property ACADEMICCATALOGDEGREETYPEID() As Global.System.Nullable(Of Global.System.Guid)
				Get
					Return Me._ACADEMICCATALOGDEGREETYPEID
				End Get
				Set
					Me._ACADEMICCATALOGDEGREETYPEID = value
				End Set
			End Property
			
			Friend Sub SetValues(ByVal dfi As XmlTypes.DataForms.DataFormItem)
				Dim tempValue As Object = Nothing
				Dim tempDfv As XmlTypes.DataForms.DataFormFieldValue = Nothing
				tempValue = Nothing
				tempDfv = Nothing
				Dim tempValueGuid As Global.System.Guid = Global.System.Guid.Empty
				tempValueGuid = Global.System.Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("ID", tempValueGuid) Then
					Me.ID = tempValueGuid
				End If
				tempValueGuid = Global.System.Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("ACADEMICCATALOGCOLLEGEID", tempValueGuid) Then
					Me.ACADEMICCATALOGCOLLEGEID = tempValueGuid
				End If
				tempValueGuid = Global.System.Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("ACADEMICCATALOGDEPARTMENTID", tempValueGuid) Then
					Me.ACADEMICCATALOGDEPARTMENTID = tempValueGuid
				End If
				tempValueGuid = Global.System.Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("ACADEMICCATALOGDEGREETYPEID", tempValueGuid) Then
					Me.ACADEMICCATALOGDEGREETYPEID = tempValueGuid
				End If
			End Sub
			
			Friend Function BuildDataFormItemForSave() As XmlTypes.DataForms.DataFormItem
				Dim dfi As XmlTypes.DataForms.DataFormItem = New XmlTypes.DataForms.DataFormItem
				Dim tempValue As Object = Nothing
				tempValue = Me.ID
				dfi.SetValueIfNotNull("ID", tempValue)
				tempValue = Me.ACADEMICCATALOGCOLLEGEID
				dfi.SetValueIfNotNull("ACADEMICCATALOGCOLLEGEID", tempValue)
				tempValue = Me.ACADEMICCATALOGDEPARTMENTID
				dfi.SetValueIfNotNull("ACADEMICCATALOGDEPARTMENTID", tempValue)
				tempValue = Me.ACADEMICCATALOGDEGREETYPEID
				dfi.SetValueIfNotNull("ACADEMICCATALOGDEGREETYPEID", tempValue)
				Return dfi
			End Function
		End Class
		
		''' <summary>
		''' An unaffiliated row has the same shape as an affiliated row: an ID and three references.
		''' It uses educational code keys instead of academic catalog keys.
		''' </summary>
		<Global.System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1034:NestedTypesShouldNotBeVisible")> _
		Public NotInheritable Class UNAFFILIATEDADDITIONALINFORMATION_DATAITEM
			
			Private _ID As Global.System.Nullable(Of Global.System.Guid)
			
			Private _EDUCATIONALCOLLEGECODEID As Global.System.Nullable(Of Global.System.Guid)
			
			Private _EDUCATIONALDEPARTMENTCODEID As Global.System.Nullable(Of Global.System.Guid)
			
			Private _EDUCATIONALDEGREETYPECODEID As Global.System.Nullable(Of Global.System.Guid)
			
			Public Property ID() As Global.System.Nullable(Of Global.System.Guid)
				Get
					Return Me._ID
				End Get
				Set
					Me._ID = value
				End Set
			End Property
			
			Public Property EDUCATIONALCOLLEGECODEID() As Global.System.Nullable(Of Global.System.Guid)
				Get
					Return Me._EDUCATIONALCOLLEGECODEID
				End Get
				Set
					Me._EDUCATIONALCOLLEGECODEID = value
				End Set
			End Property
			
			Public Property EDUCATIONALDEPARTMENTCODEID() As Global.System.Nullable(Of Global.System.Guid)
				Get
					Return Me._EDUCATIONALDEPARTMENTCODEID
				End Get
				Set
					Me._EDUCATIONALDEPARTMENTCODEID = value
				End Set
			End Property
			
			Public Property EDUCATIONALDEGREETYPECODEID() As Global.System.Nullable(Of Global.System.Guid)
				Get
					Return Me._EDUCATIONALDEGREETYPECODEID
				End Get
				Set
					Me._EDUCATIONALDEGREETYPECODEID = value
				End Set
			End Property
			
			Friend Sub SetValues(ByVal dfi As XmlTypes.DataForms.DataFormItem)
				Dim tempValue As Object = Nothing
				Dim tempDfv As XmlTypes.DataForms.DataFormFieldValue = Nothing
				tempValue = Nothing
				tempDfv = Nothing
				Dim tempValueGuid As Global.System.Guid = Global.System.Guid.Empty
				tempValueGuid = Global.System.Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("ID", tempValueGuid) Then
					Me.ID = tempValueGuid
				End If
				tempValueGuid = Global.System.Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("EDUCATIONALCOLLEGECODEID", tempValueGuid) Then
					Me.EDUCATIONALCOLLEGECODEID = tempValueGuid
				End If
				tempValueGuid = Global.System.Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("EDUCATIONALDEPARTMENTCODEID", tempValueGuid) Then
					Me.EDUCATIONALDEPARTMENTCODEID = tempValueGuid
				End If
				tempValueGuid = Global.System.Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("EDUCATIONALDEGREETYPECODEID", tempValueGuid) Then
					Me.EDUCATIONALDEGREETYPECODEID = tempValueGuid
				End If
			End Sub
			
			Friend Function BuildDataFormItemForSave() As XmlTypes.DataForms.DataFormItem
				Dim dfi As XmlTypes.DataForms.DataFormItem = New XmlTypes.DataForms.DataFormItem
				Dim tempValue As Object = Nothing
				tempValue = Me.ID
				dfi.SetValueIfNotNull("ID", tempValue)
				tempValue = Me.EDUCATIONALCOLLEGECODEID
				dfi.SetValueIfNotNull("EDUCATIONALCOLLEGECODEID", tempValue)
				tempValue = Me.EDUCATIONALDEPARTMENTCODEID
				dfi.SetValueIfNotNull("EDUCATIONALDEPARTMENTCODEID", tempValue)
				tempValue = Me.EDUCATIONALDEGREETYPECODEID
				dfi.SetValueIfNotNull("EDUCATIONALDEGREETYPECODEID", tempValue)
				Return dfi
			End Function
		End Class
		
		''' <summary>
		''' This is the only row type with FuzzyDate fields.
		''' </summary>
		<Global.System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1034:NestedTypesShouldNotBeVisible")> _
		Public NotInheritable Class EDUCATIONALINVOLVEMENT_DATAITEM
			
			Private _ID As Global.System.Nullable(Of Global.System.Guid)
			
			Private _EDUCATIONALINVOLVEMENTTYPECODEID As Global.System.Nullable(Of Global.System.Guid)
			
			Private _NAME As String
			
			''' <summary>
			''' Unlike the outer class's FuzzyDate fields, DATEFROM and DATETO have no initializer,
			''' so they start at the type's default value.
			''' </summary>
			Private _DATEFROM As FuzzyDate
			
			Private _DATETO As FuzzyDate
			
			''' <summary>
			''' This row's institution reference is separate from the outer
			''' EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID, and nothing copies one to the other.
			''' </summary>
			Private _EDUCATIONALINSTITUTIONID As Global.System.Nullable(Of Global.System.Guid)
			
			Private _COMMENT As String
			
			Private _EDUCATIONALINVOLVEMENTAWARDCODEID As Global.System.Nullable(Of Global.System.Guid)
			
			Public Property ID() As Global.System.Nullable(Of Global.System.Guid)
				Get
					Return Me._ID
				End Get
				Set
					Me._ID = value
				End Set
			End Property
			
			Public Property EDUCATIONALINVOLVEMENTTYPECODEID() As Global.System.Nullable(Of Global.System.Guid)
				Get
					Return Me._EDUCATIONALINVOLVEMENTTYPECODEID
				End Get
				Set
					Me._EDUCATIONALINVOLVEMENTTYPECODEID = value
				End Set
			End Property
			
			Public Property NAME() As String
				Get
					Return Me._NAME
				End Get
				Set
					Me._NAME = value
				End Set
			End Property
			
			Public Property DATEFROM() As FuzzyDate
				Get
					Return Me._DATEFROM
				End Get
				Set
					Me._DATEFROM = value
				End Set
			End Property
			
			Public Property DATETO() As FuzzyDate
				Get
					Return Me._DATETO
				End Get
				Set
					Me._DATETO = value
				End Set
			End Property
			
			Public Property EDUCATIONALINSTITUTIONID() As Global.System.Nullable(Of Global.System.Guid)
				Get
					Return Me._EDUCATIONALINSTITUTIONID
				End Get
				Set
					Me._EDUCATIONALINSTITUTIONID = value
				End Set
			End Property
			
			Public Property COMMENT() As String
				Get
					Return Me._COMMENT
				End Get
				Set
					Me._COMMENT = value
				End Set
			End Property
			
			Public Property EDUCATIONALINVOLVEMENTAWARDCODEID() As Global.System.Nullable(Of Global.System.Guid)
				Get
					Return Me._EDUCATIONALINVOLVEMENTAWARDCODEID
				End Get
				Set
					Me._EDUCATIONALINVOLVEMENTAWARDCODEID = value
				End Set
			End Property
			
			''' <summary>
			''' No null check on dfi. The dates use the same String-or-typed handling as the outer
			''' class.
			''' </summary>
			Friend Sub SetValues(ByVal dfi As XmlTypes.DataForms.DataFormItem)
				Dim tempValue As Object = Nothing
				Dim tempDfv As XmlTypes.DataForms.DataFormFieldValue = Nothing
				tempValue = Nothing
				tempDfv = Nothing
				Dim tempValueStr As String
				tempValueStr = Nothing
				Dim tempValueGuid As Global.System.Guid = Global.System.Guid.Empty
				tempValueGuid = Global.System.Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("ID", tempValueGuid) Then
					Me.ID = tempValueGuid
				End If
				tempValueGuid = Global.System.Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("EDUCATIONALINVOLVEMENTTYPECODEID", tempValueGuid) Then
					Me.EDUCATIONALINVOLVEMENTTYPECODEID = tempValueGuid
				End If
				tempValueStr = Nothing
				If dfi.TryGetValueForPropertyAssignment("NAME", tempValueStr) Then
					Me.NAME = tempValueStr
				End If
				tempValue = Nothing
				tempDfv = Nothing
				If dfi.TryGetValue("DATEFROM", tempDfv) Then
					If (Not (tempDfv) Is Nothing) Then
						tempValue = tempDfv.Value
						If ((Not (tempValue) Is Nothing)  _
									AndAlso (tempValue IsNot Global.System.DBNull.Value)) Then
							If TypeOf tempValue Is String Then
								Me.DATEFROM = DataListUtility.DataListStringValueToFuzzyDate(CType(tempValue,String))
							Else
								Me.DATEFROM = CType(tempValue,FuzzyDate)
							End If
						End If
					End If
				End If
				tempValue = Nothing
				tempDfv = Nothing
				If dfi.TryGetValue("DATETO", tempDfv) Then
					If (Not (tempDfv) Is Nothing) Then
						tempValue = tempDfv.Value
						If ((Not (tempValue) Is Nothing)  _
									AndAlso (tempValue IsNot Global.System.DBNull.Value)) Then
							If TypeOf tempValue Is String Then
								Me.DATETO = DataListUtility.DataListStringValueToFuzzyDate(CType(tempValue,String))
							Else
								Me.DATETO = CType(tempValue,FuzzyDate)
							End If
						End If
					End If
				End If
				tempValueGuid = Global.System.Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("EDUCATIONALINSTITUTIONID", tempValueGuid) Then
					Me.EDUCATIONALINSTITUTIONID = tempValueGuid
				End If
				tempValueStr = Nothing
				If dfi.TryGetValueForPropertyAssignment("COMMENT", tempValueStr) Then
					Me.COMMENT = tempValueStr
				End If
				tempValueGuid = Global.System.Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("EDUCATIONALINVOLVEMENTAWARDCODEID", tempValueGuid) Then
					Me.EDUCATIONALINVOLVEMENTAWARDCODEID = tempValueGuid
				End If
			End Sub
			
			Friend Function BuildDataFormItemForSave() As XmlTypes.DataForms.DataFormItem
				Dim dfi As XmlTypes.DataForms.DataFormItem = New XmlTypes.DataForms.DataFormItem
				Dim tempValue As Object = Nothing
				tempValue = Me.ID
				dfi.SetValueIfNotNull("ID", tempValue)
				tempValue = Me.EDUCATIONALINVOLVEMENTTYPECODEID
				dfi.SetValueIfNotNull("EDUCATIONALINVOLVEMENTTYPECODEID", tempValue)
				tempValue = Me.NAME
				dfi.SetValueIfNotNull("NAME", tempValue)
				' Sent as storage strings, matching the outer class's FuzzyDate fields.
				tempValue = Me.DATEFROM.ToStorageString
				dfi.SetValueIfNotNull("DATEFROM", tempValue)
				tempValue = Me.DATETO.ToStorageString
				dfi.SetValueIfNotNull("DATETO", tempValue)
				tempValue = Me.EDUCATIONALINSTITUTIONID
				dfi.SetValueIfNotNull("EDUCATIONALINSTITUTIONID", tempValue)
				tempValue = Me.COMMENT
				dfi.SetValueIfNotNull("COMMENT", tempValue)
				tempValue = Me.EDUCATIONALINVOLVEMENTAWARDCODEID
				dfi.SetValueIfNotNull("EDUCATIONALINVOLVEMENTAWARDCODEID", tempValue)
				Return dfi
			End Function
		End Class
		
		''' <summary>
		''' An alternate lookup row holds an ID, a code reference and the lookup value as text.
		''' </summary>
		<Global.System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1034:NestedTypesShouldNotBeVisible")> _
		Public NotInheritable Class ALTERNATELOOKUPIDS_DATAITEM
			
			Private _ID As Global.System.Nullable(Of Global.System.Guid)
			
			Private _ALTERNATELOOKUPIDCODEID As Global.System.Nullable(Of Global.System.Guid)
			
			Private _ALTERNATELOOKUPID As String
			
			Public Property ID() As Global.System.Nullable(Of Global.System.Guid)
				Get
					Return Me._ID
				End Get
				Set
					Me._ID = value
				End Set
			End Property
			
			Public Property ALTERNATELOOKUPIDCODEID() As Global.System.Nullable(Of Global.System.Guid)
				Get
					Return Me._ALTERNATELOOKUPIDCODEID
				End Get
				Set
					Me._ALTERNATELOOKUPIDCODEID = value
				End Set
			End Property
			
			Public Property ALTERNATELOOKUPID() As String
				Get
					Return Me._ALTERNATELOOKUPID
				End Get
				Set
					Me._ALTERNATELOOKUPID = value
				End Set
			End Property
			
			Friend Sub SetValues(ByVal dfi As XmlTypes.DataForms.DataFormItem)
				Dim tempValue As Object = Nothing
				Dim tempDfv As XmlTypes.DataForms.DataFormFieldValue = Nothing
				tempValue = Nothing
				tempDfv = Nothing
				Dim tempValueStr As String
				tempValueStr = Nothing
				Dim tempValueGuid As Global.System.Guid = Global.System.Guid.Empty
				tempValueGuid = Global.System.Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("ID", tempValueGuid) Then
					Me.ID = tempValueGuid
				End If
				tempValueGuid = Global.System.Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("ALTERNATELOOKUPIDCODEID", tempValueGuid) Then
					Me.ALTERNATELOOKUPIDCODEID = tempValueGuid
				End If
				tempValueStr = Nothing
				If dfi.TryGetValueForPropertyAssignment("ALTERNATELOOKUPID", tempValueStr) Then
					Me.ALTERNATELOOKUPID = tempValueStr
				End If
			End Sub
			
			Friend Function BuildDataFormItemForSave() As XmlTypes.DataForms.DataFormItem
				Dim dfi As XmlTypes.DataForms.DataFormItem = New XmlTypes.DataForms.DataFormItem
				Dim tempValue As Object = Nothing
				tempValue = Me.ID
				dfi.SetValueIfNotNull("ID", tempValue)
				tempValue = Me.ALTERNATELOOKUPIDCODEID
				dfi.SetValueIfNotNull("ALTERNATELOOKUPIDCODEID", tempValue)
				tempValue = Me.ALTERNATELOOKUPID
				dfi.SetValueIfNotNull("ALTERNATELOOKUPID", tempValue)
				Return dfi
			End Function
		End Class
		
		''' <summary>
		''' SetValues casts the incoming byte straight to this enum, so each number must match the
		''' code the server sends. Renumbering a member changes what loaded rows mean.
		''' </summary>
		Public Enum ISORGANIZATIONVALUES
			
			''' <summary>
			''' Because Individual is 0, it is also the value _ISORGANIZATION holds before any load
			''' or assignment.
			''' </summary>
			Individual = 0
			
			Organization = 1
			
			Household = 2
			
			''' <summary>
			''' Constituent_Group is the highest named value. Bytes from 4 to 255 cast into this
			''' enum without a name.
			''' </summary>
			Constituent_Group = 3
		End Enum
		
		''' <summary>
		''' Numbers round-trip through a byte in SetValues; 0 is also the constructor default.
		''' </summary>
		Public Enum GENDERCODEVALUES
			
			Unknown = 0
			
			Male = 1
			
			''' <summary>
			''' Female is the highest named gender value, so a byte above 2 loaded into GENDERCODE
			''' has no name.
			''' </summary>
			Female = 2
		End Enum
		
		''' <summary>
		''' Kept separate from GENDERCODEVALUES but numbered the same; a change to one does not
		''' carry over to the other.
		''' </summary>
		Public Enum SPOUSE_GENDERCODEVALUES
			
			Unknown = 0
			
			Male = 1
			
			Female = 2
		End Enum
		
		''' <summary>
		''' Numbers round-trip through a byte in SetValues; Unknown (0) is the constructor default.
		''' </summary>
		Public Enum EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES
			
			Unknown = 0
			
			Currently_Attending = 1
			
			Incomplete = 2
			
			''' <summary>
			''' Graduated is the highest named status, and higher bytes load as unnamed values.
			''' </summary>
			Graduated = 3
		End Enum
	End Class
	
End Namespace

' Holds the values of a relationship add form (reciprocal constituent, relationship and reciprocal
' type codes, contact and business flags, dates, and an optional address with its district,
' validation and mail settings) and converts them to and from a generic DataFormItem keyed by
' field name. The reply constructor, the DataFormItem constructor and SetValuesFromDataFormItem
' all route into SetValues, which copies only the keys it finds and leaves every other field at
' its current value. ToDataFormItem goes the other way through BuildDataFormItemForSave, which
' builds a fresh item for saving. Two nested row classes hold the ZIPLOOKUPCOUNTRIES and
' VALIDATIONCOUNTRIES collections, which SetValues fills one row per element. Six loaded keys,
' both collections among them, are not written back on save.
Namespace AddForms.Relationship
	
	'''<summary>
	'''Defines the fields available in the RelationshipOrganizationToIndividualAddForm3 form.
	'''</summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class RelationshipOrganizationToIndividualAddForm3Data
		Inherits Eltelix.DorveTec.WebAPI.AddFormData
	
	#Region " Class Data Item Members "
		
		''' <summary>
		''' Leaves every field at its declared initializer: the Boolean flags start at False,
		''' CERTIFICATIONDATA at 0, STARTDATE and ENDDATE at the MonthDay made from "0000", and all
		''' Guid, Date, Integer-less and String fields at Nothing. A form built this way and saved
		''' at once still sends those False flags and the two MonthDay strings.
		''' </summary>
		Public Sub New()
			
		End Sub
		
		''' <summary>
		''' Takes values only from reply.DataFormItem. When reply is Nothing or carries no item, the
		''' object keeps the same initial state as the parameterless constructor instead of
		''' throwing.
		''' </summary>
		Friend Sub New(reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
			' The outer test must come first, because reading DataFormItem from a Nothing reply
			' would raise a NullReferenceException.
			If (Not reply Is Nothing) Then
				If Not reply.DataFormItem Is Nothing Then
					SetValues(reply.DataFormItem)
				End If
			End If
		End Sub
		
		''' <summary>
		''' SetValues returns at once on Nothing, so passing Nothing here yields an object holding
		''' only the declared defaults.
		''' </summary>
		Public Sub New(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			SetValues(dfi)
		End Sub
		
		''' <summary>
		''' Fills the fields from form-item XML text by calling SetValuesFromDataFormItem with that
		''' string rather than with a parsed item.
		''' </summary>
		Public Sub New(dataFormItemXml As String)
			SetValuesFromDataFormItem(dataFormItemXml)
		End Sub
		
		''' <summary>
		''' SetValues loads this key, but BuildDataFormItemForSave does not write it. A value set
		''' here is therefore readable on the object but absent from the item that ToDataFormItem
		''' returns.
		''' </summary>
		Private _CONSTITUENTNAME As String
		'''<summary>
		'''API alias: CONSTITUENTNAME
		'''Data type: System.String
		'''IsStatic: False
		'''IsFacts: False
		'''</summary>
		Public Property [CONSTITUENTNAME]() As  String
			Get
				Return _CONSTITUENTNAME
			End Get
			Set(value As  String)
				_CONSTITUENTNAME = value
			End Set
		End Property
		
		''' <summary>
		''' Like CONSTITUENTNAME, this is filled on load and left out of the saved item. An address
		''' chosen here has no effect on what ToDataFormItem sends.
		''' </summary>
		Private _ORGPRIMARYADDRESSID As System.Nullable(Of System.Guid)
		'''<summary>
		'''API alias: ORGPRIMARYADDRESSID
		'''Data type: System.Guid
		'''IsStatic: False
		'''IsFacts: False
		'''</summary>
		Public Property [ORGPRIMARYADDRESSID]() As  System.Nullable(Of System.Guid)
			Get
				Return _ORGPRIMARYADDRESSID
			End Get
			Set(value As  System.Nullable(Of System.Guid))
				_ORGPRIMARYADDRESSID = value
			End Set
		End Property
		
		''' <summary>
		''' This is the first key BuildDataFormItemForSave writes. While it has no value, it boxes
		''' to Nothing and reaches SetValueIfNotNull as Nothing. Once set, even to Guid.Empty, it
		''' goes out as a boxed Guid.
		''' </summary>
		Private _RECIPROCALCONSTITUENTID As System.Nullable(Of System.Guid)
		'''<summary>
		'''API alias: RECIPROCALCONSTITUENTID
		'''Data type: System.Guid
		'''IsStatic: False
		'''IsFacts: False
		'''</summary>
		Public Property [RECIPROCALCONSTITUENTID]() As  System.Nullable(Of System.Guid)
			Get
				Return _RECIPROCALCONSTITUENTID
			End Get
			Set(value As  System.Nullable(Of System.Guid))
				_RECIPROCALCONSTITUENTID = value
			End Set
		End Property
		
		''' <summary>
		''' Stays Nothing until a load or a caller sets it. SetValues only assigns when the key is
		''' read successfully, so an item without the key leaves it unset.
		''' </summary>
		Private _RECIPROCALTYPECODEID As System.Nullable(Of System.Guid)
		'''<summary>
		'''API alias: RECIPROCALTYPECODEID
		'''Data type: System.Guid
		'''IsStatic: False
		'''IsFacts: False
		'''</summary>
		Public Property [RECIPROCALTYPECODEID]() As  System.Nullable(Of System.Guid)
			Get
				Return _RECIPROCALTYPECODEID
			End Get
			Set(value As  System.Nullable(Of System.Guid))
				_RECIPROCALTYPECODEID = value
			End Set
		End Property
		
		''' <summary>
		''' Read with the same reset-then-try pattern as the other Guid fields. A successful read
		''' always produces a value, so the property cannot go from set back to Nothing through
		''' SetValues.
		''' </summary>
		Private _RELATIONSHIPTYPECODEID As System.Nullable(Of System.Guid)
		'''<summary>
		'''API alias: RELATIONSHIPTYPECODEID
		'''Data type: System.Guid
		'''IsStatic: False
		'''IsFacts: False
		'''</summary>
		Public Property [RELATIONSHIPTYPECODEID]() As  System.Nullable(Of System.Guid)
			Get
				Return _RELATIONSHIPTYPECODEID
			End Get
			Set(value As  System.Nullable(Of System.Guid))
				_RELATIONSHIPTYPECODEID = value
			End Set
		End Property
		
		''' <summary>
		''' Starts at False rather than Nothing, so a freshly built object writes ISCONTACT as False
		''' on save even if no caller ever touches it. Assigning Nothing later makes it box to
		''' Nothing instead.
		''' </summary>
		Private _ISCONTACT As System.Nullable(Of Boolean) = False
		'''<summary>
		'''API alias: ISCONTACT
		'''Data type: System.Boolean
		'''IsStatic: False
		'''IsFacts: False
		'''</summary>
		Public Property [ISCONTACT]() As  System.Nullable(Of Boolean)
			Get
				Return _ISCONTACT
			End Get
			Set(value As  System.Nullable(Of Boolean))
				_ISCONTACT = value
			End Set
		End Property
		
		''' <summary>
		''' Defaults to False like ISCONTACT. Its value is independent of ISCONTACT, because neither
		''' property reads nor sets the other.
		''' </summary>
		Private _ISPRIMARYCONTACT As System.Nullable(Of Boolean) = False
		'''<summary>
		'''API alias: ISPRIMARYCONTACT
		'''Data type: System.Boolean
		'''IsStatic: False
		'''IsFacts: False
		'''</summary>
		Public Property [ISPRIMARYCONTACT]() As  System.Nullable(Of Boolean)
			Get
				Return _ISPRIMARYCONTACT
			End Get
			Set(value As  System.Nullable(Of Boolean))
				_ISPRIMARYCONTACT = value
			End Set
		End Property
		
		''' <summary>
		''' Nothing by default. With ISCONTACT False it is still written on save whenever it holds a
		''' value, since BuildDataFormItemForSave checks each field on its own.
		''' </summary>
		Private _CONTACTTYPECODEID As System.Nullable(Of System.Guid)
		'''<summary>
		'''API alias: CONTACTTYPECODEID
		'''Data type: System.Guid
		'''IsStatic: False
		'''IsFacts: False
		'''</summary>
		Public Property [CONTACTTYPECODEID]() As  System.Nullable(Of System.Guid)
			Get
				Return _CONTACTTYPECODEID
			End Get
			Set(value As  System.Nullable(Of System.Guid))
				_CONTACTTYPECODEID = value
			End Set
		End Property
		
		''' <summary>
		''' No initializer, so it is Nothing until loaded or set. SetValues reads it into a scratch
		''' Date? that is not reset beforehand, unlike the Guid, String and Boolean scratch values.
		''' </summary>
		Private _RELATIONSHIPSTARTDATE As System.Nullable(Of Date)
		'''<summary>
		'''API alias: RELATIONSHIPSTARTDATE
		'''Data type: System.DateTime
		'''IsStatic: False
		'''IsFacts: False
		'''</summary>
		Public Property [RELATIONSHIPSTARTDATE]() As  System.Nullable(Of Date)
			Get
				Return _RELATIONSHIPSTARTDATE
			End Get
			Set(value As  System.Nullable(Of Date))
				_RELATIONSHIPSTARTDATE = value
			End Set
		End Property
		
		''' <summary>
		''' Holds a full Date, while ENDDATE below holds a MonthDay. The two are loaded by different
		''' paths and saved under different keys.
		''' </summary>
		Private _RELATIONSHIPENDDATE As System.Nullable(Of Date)
		'''<summary>
		'''API alias: RELATIONSHIPENDDATE
		'''Data type: System.DateTime
		'''IsStatic: False
		'''IsFacts: False
		'''</summary>
		Public Property [RELATIONSHIPENDDATE]() As  System.Nullable(Of Date)
			Get
				Return _RELATIONSHIPENDDATE
			End Get
			Set(value As  System.Nullable(Of Date))
				_RELATIONSHIPENDDATE = value
			End Set
		End Property
		
		''' <summary>
		''' A free-text string that is loaded and saved as-is, with no trimming or length check in
		''' this class.
		''' </summary>
		Private _POSITION As String
		'''<summary>
		'''API alias: POSITION
		'''Data type: System.String
		'''IsStatic: False
		'''IsFacts: False
		'''</summary>
		Public Property [POSITION]() As  String
			Get
				Return _POSITION
			End Get
			Set(value As  String)
				_POSITION = value
			End Set
		End Property
		
		''' <summary>
		''' One of the False-initialised flags, so it goes out as False on a default save.
		''' </summary>
		Private _ISPRIMARYBUSINESS As System.Nullable(Of Boolean) = False
		'''<summary>
		'''API alias: ISPRIMARYBUSINESS
		'''Data type: System.Boolean
		'''IsStatic: False
		'''IsFacts: False
		'''</summary>
		Public Property [ISPRIMARYBUSINESS]() As  System.Nullable(Of Boolean)
			Get
				Return _ISPRIMARYBUSINESS
			End Get
			Set(value As  System.Nullable(Of Boolean))
				_ISPRIMARYBUSINESS = value
			End Set
		End Property
		
		''' <summary>
		''' Defaults to False and round-trips through the shared Boolean scratch variable in
		''' SetValues.
		''' </summary>
		Private _ISMATCHINGGIFTRELATIONSHIP As System.Nullable(Of Boolean) = False
		'''<summary>
		'''API alias: ISMATCHINGGIFTRELATIONSHIP
		'''Data type: System.Boolean
		'''IsStatic: False
		'''IsFacts: False
		'''</summary>
		Public Property [ISMATCHINGGIFTRELATIONSHIP]() As  System.Nullable(Of Boolean)
			Get
				Return _ISMATCHINGGIFTRELATIONSHIP
			End Get
			Set(value As  System.Nullable(Of Boolean))
				_ISMATCHINGGIFTRELATIONSHIP = value
			End Set
		End Property
		
		''' <summary>
		''' Defaults to False. The address fields below are loaded and saved whatever this flag
		''' holds, because nothing in this class checks it.
		''' </summary>
		Private _ADDADDRESS As System.Nullable(Of Boolean) = False
		'''<summary>
		'''API alias: ADDADDRESS
		'''Data type: System.Boolean
		'''IsStatic: False
		'''IsFacts: False
		'''</summary>
		Public Property [ADDADDRESS]() As  System.Nullable(Of Boolean)
			Get
				Return _ADDADDRESS
			End Get
			Set(value As  System.Nullable(Of Boolean))
				_ADDADDRESS = value
			End Set
		End Property
		
		''' <summary>
		''' Nullable code Guid with no default, like the other *CODEID fields.
		''' </summary>
		Private _ADDRESSTYPECODEID As System.Nullable(Of System.Guid)
		'''<summary>
		'''API alias: ADDRESSTYPECODEID
		'''Data type: System.Guid
		'''IsStatic: False
		'''IsFacts: False
		'''</summary>
		Public Property [ADDRESSTYPECODEID]() As  System.Nullable(Of System.Guid)
			Get
				Return _ADDRESSTYPECODEID
			End Get
			Set(value As  System.Nullable(Of System.Guid))
				_ADDRESSTYPECODEID = value
			End Set
		End Property
		
		''' <summary>
		''' Plain string with no default. An unset value boxes to Nothing when saved.
		''' </summary>
		Private _ADDRESSBLOCK As String
		'''<summary>
		'''API alias: ADDRESSBLOCK
		'''Data type: System.String
		'''IsStatic: False
		'''IsFacts: False
		'''</summary>
		Public Property [ADDRESSBLOCK]() As  String
			Get
				Return _ADDRESSBLOCK
			End Get
			Set(value As  String)
				_ADDRESSBLOCK = value
			End Set
		End Property
		
		''' <summary>
		''' Loaded through the String path: the scratch string is reset to Nothing, then assigned
		''' only if the key is read.
		''' </summary>
		Private _CITY As String
		'''<summary>
		'''API alias: CITY
		'''Data type: System.String
		'''IsStatic: True
		'''IsFacts: False
		'''</summary>
		Public Property [CITY]() As  String
			Get
				Return _CITY
			End Get
			Set(value As  String)
				_CITY = value
			End Set
		End Property
		
		''' <summary>
		''' Nothing until loaded or set. It is written after CITY and before POSTCODE, following the
		''' same order as SetValues.
		''' </summary>
		Private _STATEID As System.Nullable(Of System.Guid)
		'''<summary>
		'''API alias: STATEID
		'''Data type: System.Guid
		'''IsStatic: True
		'''IsFacts: False
		'''</summary>
		Public Property [STATEID]() As  System.Nullable(Of System.Guid)
			Get
				Return _STATEID
			End Get
			Set(value As  System.Nullable(Of System.Guid))
				_STATEID = value
			End Set
		End Property
		
		''' <summary>
		''' Kept as text, so leading zeros and letters survive the round trip unchanged.
		''' </summary>
		Private _POSTCODE As String
		'''<summary>
		'''API alias: POSTCODE
		'''Data type: System.String
		'''IsStatic: True
		'''IsFacts: False
		'''</summary>
		Public Property [POSTCODE]() As  String
			Get
				Return _POSTCODE
			End Get
			Set(value As  String)
				_POSTCODE = value
			End Set
		End Property
		
		''' <summary>
		''' Shares its key name with the COUNTRYID members of both nested row classes. Those are
		''' separate fields filled from each row's own item, not from this key.
		''' </summary>
		Private _COUNTRYID As System.Nullable(Of System.Guid)
		'''<summary>
		'''API alias: COUNTRYID
		'''Data type: System.Guid
		'''IsStatic: True
		'''IsFacts: False
		'''</summary>
		Public Property [COUNTRYID]() As  System.Nullable(Of System.Guid)
			Get
				Return _COUNTRYID
			End Get
			Set(value As  System.Nullable(Of System.Guid))
				_COUNTRYID = value
			End Set
		End Property
		
		''' <summary>
		''' Starts at False. DONOTMAILREASONCODEID is kept separately and is saved whether this flag
		''' is True or False.
		''' </summary>
		Private _DONOTMAIL As System.Nullable(Of Boolean) = False
		'''<summary>
		'''API alias: DONOTMAIL
		'''Data type: System.Boolean
		'''IsStatic: True
		'''IsFacts: False
		'''</summary>
		Public Property [DONOTMAIL]() As  System.Nullable(Of Boolean)
			Get
				Return _DONOTMAIL
			End Get
			Set(value As  System.Nullable(Of Boolean))
				_DONOTMAIL = value
			End Set
		End Property
		
		''' <summary>
		''' Text field with no default, loaded and saved unchanged like LOT and DPC.
		''' </summary>
		Private _CART As String
		'''<summary>
		'''API alias: CART
		'''Data type: System.String
		'''IsStatic: True
		'''IsFacts: False
		'''</summary>
		Public Property [CART]() As  String
			Get
				Return _CART
			End Get
			Set(value As  String)
				_CART = value
			End Set
		End Property
		
		Private _LOT As String
		'''<summary>
		'''API alias: LOT
		'''Data type: System.String
		'''IsStatic: True
		'''IsFacts: False
		'''</summary>
		Public Property [LOT]() As  String
			Get
				Return _LOT
			End Get
			Set(value As  String)
				_LOT = value
			End Set
		End Property
		
		Private _DPC As String
		'''<summary>
		'''API alias: DPC
		'''Data type: System.String
		'''IsStatic: True
		'''IsFacts: False
		'''</summary>
		Public Property [DPC]() As  String
			Get
				Return _DPC
			End Get
			Set(value As  String)
				_DPC = value
			End Set
		End Property
		
		''' <summary>
		''' Initialised from the string "0000" through MonthDay's conversion from String, so unlike
		''' the nullable fields it holds a MonthDay from construction onward.
		''' BuildDataFormItemForSave writes it through ToStorageString, not as a MonthDay object.
		''' </summary>
		Private _STARTDATE As MonthDay = "0000"
		'''<summary>
		'''API alias: STARTDATE
		'''Data type: Eltelix.DorveTec.UIModeling.Core.MonthDay
		'''IsStatic: False
		'''IsFacts: False
		'''</summary>
		Public Property [STARTDATE]() As  MonthDay
			Get
				Return _STARTDATE
			End Get
			Set(value As  MonthDay)
				_STARTDATE = value
			End Set
		End Property
		
		''' <summary>
		''' Has the same "0000" initializer and the same storage-string save path as STARTDATE, and
		''' is handled independently of it.
		''' </summary>
		Private _ENDDATE As MonthDay = "0000"
		'''<summary>
		'''API alias: ENDDATE
		'''Data type: Eltelix.DorveTec.UIModeling.Core.MonthDay
		'''IsStatic: False
		'''IsFacts: False
		'''</summary>
		Public Property [ENDDATE]() As  MonthDay
			Get
				Return _ENDDATE
			End Get
			Set(value As  MonthDay)
				_ENDDATE = value
			End Set
		End Property
		
		''' <summary>
		''' False-initialised flag, loaded and saved through the Boolean path.
		''' </summary>
		Private _PRIMARY As System.Nullable(Of Boolean) = False
		'''<summary>
		'''API alias: PRIMARY
		'''Data type: System.Boolean
		'''IsStatic: False
		'''IsFacts: False
		'''</summary>
		Public Property [PRIMARY]() As  System.Nullable(Of Boolean)
			Get
				Return _PRIMARY
			End Get
			Set(value As  System.Nullable(Of Boolean))
				_PRIMARY = value
			End Set
		End Property
		
		''' <summary>
		''' Loaded by SetValues but not written by BuildDataFormItemForSave, so it comes in on load
		''' only.
		''' </summary>
		Private _SPOUSENAME As String
		'''<summary>
		'''API alias: SPOUSENAME
		'''Data type: System.String
		'''IsStatic: True
		'''IsFacts: False
		'''</summary>
		Public Property [SPOUSENAME]() As  String
			Get
				Return _SPOUSENAME
			End Get
			Set(value As  String)
				_SPOUSENAME = value
			End Set
		End Property
		
		''' <summary>
		''' Defaults to False and is saved on every call to ToDataFormItem unless a caller assigns
		''' Nothing.
		''' </summary>
		Private _UPDATEMATCHINGSPOUSEADDRESSES As System.Nullable(Of Boolean) = False
		'''<summary>
		'''API alias: UPDATEMATCHINGSPOUSEADDRESSES
		'''Data type: System.Boolean
		'''IsStatic: False
		'''IsFacts: False
		'''</summary>
		Public Property [UPDATEMATCHINGSPOUSEADDRESSES]() As  System.Nullable(Of Boolean)
			Get
				Return _UPDATEMATCHINGSPOUSEADDRESSES
			End Get
			Set(value As  System.Nullable(Of Boolean))
				_UPDATEMATCHINGSPOUSEADDRESSES = value
			End Set
		End Property
		
		''' <summary>
		''' Another False-initialised flag. The validation fields further down are loaded and saved
		''' whatever this holds.
		''' </summary>
		Private _OMITFROMVALIDATION As System.Nullable(Of Boolean) = False
		'''<summary>
		'''API alias: OMITFROMVALIDATION
		'''Data type: System.Boolean
		'''IsStatic: False
		'''IsFacts: False
		'''</summary>
		Public Property [OMITFROMVALIDATION]() As  System.Nullable(Of Boolean)
			Get
				Return _OMITFROMVALIDATION
			End Get
			Set(value As  System.Nullable(Of Boolean))
				_OMITFROMVALIDATION = value
			End Set
		End Property
		
		''' <summary>
		''' Begins a run of district and region code Guids that share one pattern: Nothing by
		''' default, a Guid.Empty scratch reset, and assignment only on a successful read.
		''' </summary>
		Private _COUNTYCODEID As System.Nullable(Of System.Guid)
		'''<summary>
		'''API alias: COUNTYCODEID
		'''Data type: System.Guid
		'''IsStatic: True
		'''IsFacts: False
		'''</summary>
		Public Property [COUNTYCODEID]() As  System.Nullable(Of System.Guid)
			Get
				Return _COUNTYCODEID
			End Get
			Set(value As  System.Nullable(Of System.Guid))
				_COUNTYCODEID = value
			End Set
		End Property
		
		Private _CONGRESSIONALDISTRICTCODEID As System.Nullable(Of System.Guid)
		'''<summary>
		'''API alias: CONGRESSIONALDISTRICTCODEID
		'''Data type: System.Guid
		'''IsStatic: True
		'''IsFacts: False
		'''</summary>
		Public Property [CONGRESSIONALDISTRICTCODEID]() As  System.Nullable(Of System.Guid)
			Get
				Return _CONGRESSIONALDISTRICTCODEID
			End Get
			Set(value As  System.Nullable(Of System.Guid))
				_CONGRESSIONALDISTRICTCODEID = value
			End Set
		End Property
		
		Private _STATEHOUSEDISTRICTCODEID As System.Nullable(Of System.Guid)
		'''<summary>
		'''API alias: STATEHOUSEDISTRICTCODEID
		'''Data type: System.Guid
		'''IsStatic: True
		'''IsFacts: False
		'''</summary>
		Public Property [STATEHOUSEDISTRICTCODEID]() As  System.Nullable(Of System.Guid)
			Get
				Return _STATEHOUSEDISTRICTCODEID
			End Get
			Set(value As  System.Nullable(Of System.Guid))
				_STATEHOUSEDISTRICTCODEID = value
			End Set
		End Property
		
		Private _STATESENATEDISTRICTCODEID As System.Nullable(Of System.Guid)
		'''<summary>
		'''API alias: STATESENATEDISTRICTCODEID
		'''Data type: System.Guid
		'''IsStatic: True
		'''IsFacts: False
		'''</summary>
		Public Property [STATESENATEDISTRICTCODEID]() As  System.Nullable(Of System.Guid)
			Get
				Return _STATESENATEDISTRICTCODEID
			End Get
			Set(value As  System.Nullable(Of System.Guid))
				_STATESENATEDISTRICTCODEID = value
			End Set
		End Property
		
		Private _LOCALPRECINCTCODEID As System.Nullable(Of System.Guid)
		'''<summary>
		'''API alias: LOCALPRECINCTCODEID
		'''Data type: System.Guid
		'''IsStatic: True
		'''IsFacts: False
		'''</summary>
		Public Property [LOCALPRECINCTCODEID]() As  System.Nullable(Of System.Guid)
			Get
				Return _LOCALPRECINCTCODEID
			End Get
			Set(value As  System.Nullable(Of System.Guid))
				_LOCALPRECINCTCODEID = value
			End Set
		End Property
		
		Private _INFOSOURCECODEID As System.Nullable(Of System.Guid)
		'''<summary>
		'''API alias: INFOSOURCECODEID
		'''Data type: System.Guid
		'''IsStatic: True
		'''IsFacts: False
		'''</summary>
		Public Property [INFOSOURCECODEID]() As  System.Nullable(Of System.Guid)
			Get
				Return _INFOSOURCECODEID
			End Get
			Set(value As  System.Nullable(Of System.Guid))
				_INFOSOURCECODEID = value
			End Set
		End Property
		
		Private _REGIONCODEID As System.Nullable(Of System.Guid)
		'''<summary>
		'''API alias: REGIONCODEID
		'''Data type: System.Guid
		'''IsStatic: True
		'''IsFacts: False
		'''</summary>
		Public Property [REGIONCODEID]() As  System.Nullable(Of System.Guid)
			Get
				Return _REGIONCODEID
			End Get
			Set(value As  System.Nullable(Of System.Guid))
				_REGIONCODEID = value
			End Set
		End Property
		
		''' <summary>
		''' Loaded with the same unreset Date? scratch variable used for the two relationship dates.
		''' </summary>
		Private _LASTVALIDATIONATTEMPTDATE As System.Nullable(Of Date)
		'''<summary>
		'''API alias: LASTVALIDATIONATTEMPTDATE
		'''Data type: System.DateTime
		'''IsStatic: True
		'''IsFacts: False
		'''</summary>
		Public Property [LASTVALIDATIONATTEMPTDATE]() As  System.Nullable(Of Date)
			Get
				Return _LASTVALIDATIONATTEMPTDATE
			End Get
			Set(value As  System.Nullable(Of Date))
				_LASTVALIDATIONATTEMPTDATE = value
			End Set
		End Property
		
		''' <summary>
		''' Free-text string, saved as-is when not Nothing.
		''' </summary>
		Private _VALIDATIONMESSAGE As String
		'''<summary>
		'''API alias: VALIDATIONMESSAGE
		'''Data type: System.String
		'''IsStatic: True
		'''IsFacts: False
		'''</summary>
		Public Property [VALIDATIONMESSAGE]() As  String
			Get
				Return _VALIDATIONMESSAGE
			End Get
			Set(value As  String)
				_VALIDATIONMESSAGE = value
			End Set
		End Property
		
		''' <summary>
		''' Starts at 0 instead of Nothing, so a default save sends 0. SetValues reads it through
		''' the raw-value path and accepts either a String or a boxed Integer.
		''' </summary>
		Private _CERTIFICATIONDATA As System.Nullable(Of Integer) = 0
		'''<summary>
		'''API alias: CERTIFICATIONDATA
		'''Data type: System.Int32
		'''IsStatic: True
		'''IsFacts: False
		'''</summary>
		Public Property [CERTIFICATIONDATA]() As  System.Nullable(Of Integer)
			Get
				Return _CERTIFICATIONDATA
			End Get
			Set(value As  System.Nullable(Of Integer))
				_CERTIFICATIONDATA = value
			End Set
		End Property
		
		''' <summary>
		''' API alias: ZIPLOOKUPCOUNTRIES
		''' IsStatic: True
		''' IsFacts: False
		''' </summary>
		Public ZIPLOOKUPCOUNTRIES As ZIPLOOKUPCOUNTRIES_DATAITEM()
		
		''' <summary>
		''' API alias: VALIDATIONCOUNTRIES
		''' IsStatic: True
		''' IsFacts: False
		''' </summary>
		Public VALIDATIONCOUNTRIES As VALIDATIONCOUNTRIES_DATAITEM()
		
		''' <summary>
		''' Nothing by default, read and written like the other code Guids.
		''' </summary>
		Private _DONOTMAILREASONCODEID As System.Nullable(Of System.Guid)
		'''<summary>
		'''API alias: DONOTMAILREASONCODEID
		'''Data type: System.Guid
		'''IsStatic: True
		'''IsFacts: False
		'''</summary>
		Public Property [DONOTMAILREASONCODEID]() As  System.Nullable(Of System.Guid)
			Get
				Return _DONOTMAILREASONCODEID
			End Get
			Set(value As  System.Nullable(Of System.Guid))
				_DONOTMAILREASONCODEID = value
			End Set
		End Property
		
		''' <summary>
		''' Text field loaded through the String path and saved unchanged.
		''' </summary>
		Private _KEYNAME As String
		'''<summary>
		'''API alias: KEYNAME
		'''Data type: System.String
		'''IsStatic: True
		'''IsFacts: False
		'''</summary>
		Public Property [KEYNAME]() As  String
			Get
				Return _KEYNAME
			End Get
			Set(value As  String)
				_KEYNAME = value
			End Set
		End Property
		
		Private _FIRSTNAME As String
		'''<summary>
		'''API alias: FIRSTNAME
		'''Data type: System.String
		'''IsStatic: True
		'''IsFacts: False
		'''</summary>
		Public Property [FIRSTNAME]() As  String
			Get
				Return _FIRSTNAME
			End Get
			Set(value As  String)
				_FIRSTNAME = value
			End Set
		End Property
		
		''' <summary>
		''' The two SKIP_ADDING_* flags default to False and are saved on each ToDataFormItem call.
		''' </summary>
		Private _SKIP_ADDING_SECURITYGROUPS As System.Nullable(Of Boolean) = False
		'''<summary>
		'''API alias: SKIP_ADDING_SECURITYGROUPS
		'''Data type: System.Boolean
		'''IsStatic: False
		'''IsFacts: False
		'''</summary>
		Public Property [SKIP_ADDING_SECURITYGROUPS]() As  System.Nullable(Of Boolean)
			Get
				Return _SKIP_ADDING_SECURITYGROUPS
			End Get
			Set(value As  System.Nullable(Of Boolean))
				_SKIP_ADDING_SECURITYGROUPS = value
			End Set
		End Property
		
		Private _SKIP_ADDING_SITES As System.Nullable(Of Boolean) = False
		'''<summary>
		'''API alias: SKIP_ADDING_SITES
		'''Data type: System.Boolean
		'''IsStatic: False
		'''IsFacts: False
		'''</summary>
		Public Property [SKIP_ADDING_SITES]() As  System.Nullable(Of Boolean)
			Get
				Return _SKIP_ADDING_SITES
			End Get
			Set(value As  System.Nullable(Of Boolean))
				_SKIP_ADDING_SITES = value
			End Set
		End Property
		
		''' <summary>
		''' Nullable code Guid with no default, saved only through SetValueIfNotNull.
		''' </summary>
		Private _JOBCATEGORYCODEID As System.Nullable(Of System.Guid)
		'''<summary>
		'''API alias: JOBCATEGORYCODEID
		'''Data type: System.Guid
		'''IsStatic: True
		'''IsFacts: False
		'''</summary>
		Public Property [JOBCATEGORYCODEID]() As  System.Nullable(Of System.Guid)
			Get
				Return _JOBCATEGORYCODEID
			End Get
			Set(value As  System.Nullable(Of System.Guid))
				_JOBCATEGORYCODEID = value
			End Set
		End Property
		
		Private _CAREERLEVELCODEID As System.Nullable(Of System.Guid)
		'''<summary>
		'''API alias: CAREERLEVELCODEID
		'''Data type: System.Guid
		'''IsStatic: True
		'''IsFacts: False
		'''</summary>
		Public Property [CAREERLEVELCODEID]() As  System.Nullable(Of System.Guid)
			Get
				Return _CAREERLEVELCODEID
			End Get
			Set(value As  System.Nullable(Of System.Guid))
				_CAREERLEVELCODEID = value
			End Set
		End Property
		
		''' <summary>
		''' False by default. It sits next to REPLACEMENTRELATIONSHIPID, but this class does not
		''' link the two values in any way.
		''' </summary>
		Private _REPLACERELATIONSHIP As System.Nullable(Of Boolean) = False
		'''<summary>
		'''API alias: REPLACERELATIONSHIP
		'''Data type: System.Boolean
		'''IsStatic: False
		'''IsFacts: False
		'''</summary>
		Public Property [REPLACERELATIONSHIP]() As  System.Nullable(Of Boolean)
			Get
				Return _REPLACERELATIONSHIP
			End Get
			Set(value As  System.Nullable(Of Boolean))
				_REPLACERELATIONSHIP = value
			End Set
		End Property
		
		''' <summary>
		''' Nothing until set, and saved as the last key of the item.
		''' </summary>
		Private _REPLACEMENTRELATIONSHIPID As System.Nullable(Of System.Guid)
		'''<summary>
		'''API alias: REPLACEMENTRELATIONSHIPID
		'''Data type: System.Guid
		'''IsStatic: False
		'''IsFacts: False
		'''</summary>
		Public Property [REPLACEMENTRELATIONSHIPID]() As  System.Nullable(Of System.Guid)
			Get
				Return _REPLACEMENTRELATIONSHIPID
			End Get
			Set(value As  System.Nullable(Of System.Guid))
				_REPLACEMENTRELATIONSHIPID = value
			End Set
		End Property
		
		''' <summary>
		''' Has no default, is loaded through the raw-value path and is one of the six fields
		''' BuildDataFormItemForSave leaves out.
		''' </summary>
		Private _CONSTITUENTTYPE As System.Nullable(Of Integer)
		'''<summary>
		'''API alias: CONSTITUENTTYPE
		'''Data type: System.Int32
		'''IsStatic: False
		'''IsFacts: False
		'''</summary>
		Public Property [CONSTITUENTTYPE]() As  System.Nullable(Of Integer)
			Get
				Return _CONSTITUENTTYPE
			End Get
			Set(value As  System.Nullable(Of Integer))
				_CONSTITUENTTYPE = value
			End Set
		End Property
		
		''' <summary>
		''' Ties this data to its form by returning SpecId from
		''' RelationshipOrganizationToIndividualAddForm3, rather than any value stored on this
		''' instance.
		''' </summary>
		Public Overloads Overrides ReadOnly Property DataFormInstanceID() As System.Guid
			Get
				Return RelationshipOrganizationToIndividualAddForm3.SpecId
			End Get
		End Property
		
		''' <summary>
		''' Each call builds a new item from the current property values, so changes made after one
		''' call only show up in the next.
		''' </summary>
		Public Overloads Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Return BuildDataFormItemForSave()
		End Function
		
		''' <summary>
		''' Copies the item's values into the properties in a fixed key order. Keys the item lacks,
		''' or whose reads fail, leave their fields unchanged, so a partial item merges over what is
		''' already there instead of clearing it.
		''' </summary>
		Friend Overloads Sub SetValues(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			If (dfi Is Nothing) Then
				Return
			End If
			' Scratch variables are reused across many keys. That is why each typed read below
			' first resets its scratch value before calling TryGetValueForPropertyAssignment.
			Dim _valueAsObject As Object = Nothing
			Dim _dfv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
			Dim _valueAsString As String = Nothing
			Dim _valueAsGuid As System.Guid = Nothing
			Dim _valueAsBoolean As Boolean = Nothing
			Dim _valueAsNullableDateTime As System.Nullable(Of Date) = Nothing
			Dim _valueAsMonthDay As MonthDay = Nothing
			Dim _valueAsNullableInteger As System.Nullable(Of Integer) = Nothing
			Dim _dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = Nothing
			_valueAsString = Nothing
			' The string is assigned only when the read succeeds. Resetting it to Nothing first
			' means a value left from an earlier key is never the starting value of this read.
			If dfi.TryGetValueForPropertyAssignment("CONSTITUENTNAME", _valueAsString) Then
				Me.CONSTITUENTNAME = _valueAsString
			End If
			' A successful read turns the Guid into a Nullable with a value. For example, a stored
			' Guid.Empty becomes HasValue = True holding Guid.Empty, not Nothing.
			_valueAsGuid = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("ORGPRIMARYADDRESSID", _valueAsGuid) Then
				Me.ORGPRIMARYADDRESSID = _valueAsGuid
			End If
			_valueAsGuid = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("RECIPROCALCONSTITUENTID", _valueAsGuid) Then
				Me.RECIPROCALCONSTITUENTID = _valueAsGuid
			End If
			_valueAsGuid = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("RECIPROCALTYPECODEID", _valueAsGuid) Then
				Me.RECIPROCALTYPECODEID = _valueAsGuid
			End If
			_valueAsGuid = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPTYPECODEID", _valueAsGuid) Then
				Me.RELATIONSHIPTYPECODEID = _valueAsGuid
			End If
			' The Boolean is reset to False before each read, so a True left from an earlier flag
			' cannot become the starting value of this one.
			_valueAsBoolean = False
			If dfi.TryGetValueForPropertyAssignment("ISCONTACT", _valueAsBoolean) Then
				Me.ISCONTACT = _valueAsBoolean
			End If
			_valueAsBoolean = False
			If dfi.TryGetValueForPropertyAssignment("ISPRIMARYCONTACT", _valueAsBoolean) Then
				Me.ISPRIMARYCONTACT = _valueAsBoolean
			End If
			_valueAsGuid = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("CONTACTTYPECODEID", _valueAsGuid) Then
				Me.CONTACTTYPECODEID = _valueAsGuid
			End If
			' Reads straight into the Date? scratch variable with no reset before it.
			If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPSTARTDATE", _valueAsNullableDateTime) Then
				Me.RELATIONSHIPSTARTDATE = _valueAsNullableDateTime
			End If
			If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPENDDATE", _valueAsNullableDateTime) Then
				Me.RELATIONSHIPENDDATE = _valueAsNullableDateTime
			End If
			_valueAsString = Nothing
			If dfi.TryGetValueForPropertyAssignment("POSITION", _valueAsString) Then
				Me.POSITION = _valueAsString
			End If
			_valueAsBoolean = False
			If dfi.TryGetValueForPropertyAssignment("ISPRIMARYBUSINESS", _valueAsBoolean) Then
				Me.ISPRIMARYBUSINESS = _valueAsBoolean
			End If
			_valueAsBoolean = False
			If dfi.TryGetValueForPropertyAssignment("ISMATCHINGGIFTRELATIONSHIP", _valueAsBoolean) Then
				Me.ISMATCHINGGIFTRELATIONSHIP = _valueAsBoolean
			End If
			_valueAsBoolean = False
			If dfi.TryGetValueForPropertyAssignment("ADDADDRESS", _valueAsBoolean) Then
				Me.ADDADDRESS = _valueAsBoolean
			End If
			_valueAsGuid = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("ADDRESSTYPECODEID", _valueAsGuid) Then
				Me.ADDRESSTYPECODEID = _valueAsGuid
			End If
			_valueAsString = Nothing
			If dfi.TryGetValueForPropertyAssignment("ADDRESSBLOCK", _valueAsString) Then
				Me.ADDRESSBLOCK = _valueAsString
			End If
			_valueAsString = Nothing
			If dfi.TryGetValueForPropertyAssignment("CITY", _valueAsString) Then
				Me.CITY = _valueAsString
			End If
			_valueAsGuid = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("STATEID", _valueAsGuid) Then
				Me.STATEID = _valueAsGuid
			End If
			_valueAsString = Nothing
			If dfi.TryGetValueForPropertyAssignment("POSTCODE", _valueAsString) Then
				Me.POSTCODE = _valueAsString
			End If
			_valueAsGuid = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("COUNTRYID", _valueAsGuid) Then
				Me.COUNTRYID = _valueAsGuid
			End If
			_valueAsBoolean = False
			If dfi.TryGetValueForPropertyAssignment("DONOTMAIL", _valueAsBoolean) Then
				Me.DONOTMAIL = _valueAsBoolean
			End If
			_valueAsString = Nothing
			If dfi.TryGetValueForPropertyAssignment("CART", _valueAsString) Then
				Me.CART = _valueAsString
			End If
			_valueAsString = Nothing
			If dfi.TryGetValueForPropertyAssignment("LOT", _valueAsString) Then
				Me.LOT = _valueAsString
			End If
			_valueAsString = Nothing
			If dfi.TryGetValueForPropertyAssignment("DPC", _valueAsString) Then
				Me.DPC = _valueAsString
			End If
			' MonthDay and Integer fields skip the typed helper and inspect the raw
			' DataFormFieldValue themselves, so they can accept either a string or an
			' already-typed object.
			_valueAsObject = Nothing
			_dfv = Nothing
			If (dfi.TryGetValue("STARTDATE", _dfv)) Then
				If _dfv IsNot Nothing Then
					_valueAsObject = _dfv.Value
					' Nothing and DBNull both leave STARTDATE at its current value, which is
					' "0000" on a fresh object, rather than clearing it.
					If (_valueAsObject IsNot Nothing) AndAlso (_valueAsObject IsNot DBNull.Value) Then
						If TypeOf _valueAsObject Is String Then
							' String values are parsed with DataListStringValueToMonthDay, which
							' matches the ToStorageString text that BuildDataFormItemForSave
							' writes.
							Me.STARTDATE = DataListUtility.DataListStringValueToMonthDay(CType(_valueAsObject, String))
						Else
							' Any value that is not a String must already be a MonthDay.
							' DirectCast raises InvalidCastException for any other type.
							Me.STARTDATE = DirectCast(_valueAsObject, MonthDay)
						End If
					End If
				End If
			End If
			_valueAsObject = Nothing
			_dfv = Nothing
			' Same as STARTDATE, applied to ENDDATE.
			If (dfi.TryGetValue("ENDDATE", _dfv)) Then
				If _dfv IsNot Nothing Then
					_valueAsObject = _dfv.Value
					If (_valueAsObject IsNot Nothing) AndAlso (_valueAsObject IsNot DBNull.Value) Then
						If TypeOf _valueAsObject Is String Then
							Me.ENDDATE = DataListUtility.DataListStringValueToMonthDay(CType(_valueAsObject, String))
						Else
							Me.ENDDATE = DirectCast(_valueAsObject, MonthDay)
						End If
					End If
				End If
			End If
			_valueAsBoolean = False
			If dfi.TryGetValueForPropertyAssignment("PRIMARY", _valueAsBoolean) Then
				Me.PRIMARY = _valueAsBoolean
			End If
			_valueAsString = Nothing
			If dfi.TryGetValueForPropertyAssignment("SPOUSENAME", _valueAsString) Then
				Me.SPOUSENAME = _valueAsString
			End If
			_valueAsBoolean = False
			If dfi.TryGetValueForPropertyAssignment("UPDATEMATCHINGSPOUSEADDRESSES", _valueAsBoolean) Then
				Me.UPDATEMATCHINGSPOUSEADDRESSES = _valueAsBoolean
			End If
			_valueAsBoolean = False
			If dfi.TryGetValueForPropertyAssignment("OMITFROMVALIDATION", _valueAsBoolean) Then
				Me.OMITFROMVALIDATION = _valueAsBoolean
			End If
			_valueAsGuid = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("COUNTYCODEID", _valueAsGuid) Then
				Me.COUNTYCODEID = _valueAsGuid
			End If
			_valueAsGuid = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("CONGRESSIONALDISTRICTCODEID", _valueAsGuid) Then
				Me.CONGRESSIONALDISTRICTCODEID = _valueAsGuid
			End If
			_valueAsGuid = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("STATEHOUSEDISTRICTCODEID", _valueAsGuid) Then
				Me.STATEHOUSEDISTRICTCODEID = _valueAsGuid
			End If
			_valueAsGuid = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("STATESENATEDISTRICTCODEID", _valueAsGuid) Then
				Me.STATESENATEDISTRICTCODEID = _valueAsGuid
			End If
			_valueAsGuid = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("LOCALPRECINCTCODEID", _valueAsGuid) Then
				Me.LOCALPRECINCTCODEID = _valueAsGuid
			End If
			_valueAsGuid = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("INFOSOURCECODEID", _valueAsGuid) Then
				Me.INFOSOURCECODEID = _valueAsGuid
			End If
			_valueAsGuid = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("REGIONCODEID", _valueAsGuid) Then
				Me.REGIONCODEID = _valueAsGuid
			End If
			If dfi.TryGetValueForPropertyAssignment("LASTVALIDATIONATTEMPTDATE", _valueAsNullableDateTime) Then
				Me.LASTVALIDATIONATTEMPTDATE = _valueAsNullableDateTime
			End If
			_valueAsString = Nothing
			If dfi.TryGetValueForPropertyAssignment("VALIDATIONMESSAGE", _valueAsString) Then
				Me.VALIDATIONMESSAGE = _valueAsString
			End If
			' A String is converted with DataListStringValueToInt. Otherwise the boxed value is
			' unboxed to Integer?, so a boxed Integer 5 becomes 5, while Nothing or DBNull keeps
			' the earlier value.
			_valueAsObject = Nothing
			_dfv = Nothing
			If (dfi.TryGetValue("CERTIFICATIONDATA", _dfv)) Then
				If _dfv IsNot Nothing Then
					_valueAsObject = _dfv.Value
					If (_valueAsObject IsNot Nothing) AndAlso (_valueAsObject IsNot DBNull.Value) Then
						If TypeOf _valueAsObject Is String Then
							Me.CERTIFICATIONDATA = DataListUtility.DataListStringValueToInt(CType(_valueAsObject, String))
						Else
							Me.CERTIFICATIONDATA = DirectCast(_valueAsObject, Integer?)
						End If
					End If
				End If
			End If
			' A collection value arrives as an object with an Items member. Nothing, DBNull or a
			' Nothing Items list leaves ZIPLOOKUPCOUNTRIES as it was.
			_valueAsObject = Nothing
			_dfv = Nothing
			If (dfi.TryGetValue("ZIPLOOKUPCOUNTRIES", _dfv)) Then
				If _dfv IsNot Nothing Then
					_valueAsObject = _dfv.Value
					If (_valueAsObject IsNot Nothing) AndAlso (_valueAsObject IsNot DBNull.Value) Then
						' Items is resolved late-bound on an Object, so its type is only checked
						' at run time by the cast to IEnumerable just below.
						_valueAsObject = _valueAsObject.Items
						If _valueAsObject IsNot Nothing Then
							Dim _items As New System.Collections.Generic.List(Of ZIPLOOKUPCOUNTRIES_DATAITEM)
							' Each element is converted to DataFormItem through the loop variable,
							' then loaded into a new row by the row class's own SetValues.
							For Each _dataFormItem In DirectCast(_valueAsObject, System.Collections.IEnumerable)
								Dim _dataItem As New ZIPLOOKUPCOUNTRIES_DATAITEM
								_dataItem.SetValues(_dataFormItem)
								_items.Add(_dataItem)
							Next
							' The new array replaces the whole field, so rows from an earlier load
							' are dropped. For example, three items give a three-row array, and an
							' empty Items gives an empty array rather than Nothing.
							_valueAsObject = _items.ToArray
							Me.ZIPLOOKUPCOUNTRIES = CType(_valueAsObject, ZIPLOOKUPCOUNTRIES_DATAITEM())
						End If
					End If
				End If
			End If
			_valueAsObject = Nothing
			_dfv = Nothing
			' The same row-building steps as ZIPLOOKUPCOUNTRIES, with each element loaded into a
			' VALIDATIONCOUNTRIES_DATAITEM.
			If (dfi.TryGetValue("VALIDATIONCOUNTRIES", _dfv)) Then
				If _dfv IsNot Nothing Then
					_valueAsObject = _dfv.Value
					If (_valueAsObject IsNot Nothing) AndAlso (_valueAsObject IsNot DBNull.Value) Then
						_valueAsObject = _valueAsObject.Items
						If _valueAsObject IsNot Nothing Then
							Dim _items As New System.Collections.Generic.List(Of VALIDATIONCOUNTRIES_DATAITEM)
							For Each _dataFormItem In DirectCast(_valueAsObject, System.Collections.IEnumerable)
								Dim _dataItem As New VALIDATIONCOUNTRIES_DATAITEM
								_dataItem.SetValues(_dataFormItem)
								_items.Add(_dataItem)
							Next
							_valueAsObject = _items.ToArray
							Me.VALIDATIONCOUNTRIES = CType(_valueAsObject, VALIDATIONCOUNTRIES_DATAITEM())
						End If
					End If
				End If
			End If
			_valueAsGuid = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("DONOTMAILREASONCODEID", _valueAsGuid) Then
				Me.DONOTMAILREASONCODEID = _valueAsGuid
			End If
			_valueAsString = Nothing
			If dfi.TryGetValueForPropertyAssignment("KEYNAME", _valueAsString) Then
				Me.KEYNAME = _valueAsString
			End If
			_valueAsString = Nothing
			If dfi.TryGetValueForPropertyAssignment("FIRSTNAME", _valueAsString) Then
				Me.FIRSTNAME = _valueAsString
			End If
			_valueAsBoolean = False
			If dfi.TryGetValueForPropertyAssignment("SKIP_ADDING_SECURITYGROUPS", _valueAsBoolean) Then
				Me.SKIP_ADDING_SECURITYGROUPS = _valueAsBoolean
			End If
			_valueAsBoolean = False
			If dfi.TryGetValueForPropertyAssignment("SKIP_ADDING_SITES", _valueAsBoolean) Then
				Me.SKIP_ADDING_SITES = _valueAsBoolean
			End If
			_valueAsGuid = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("JOBCATEGORYCODEID", _valueAsGuid) Then
				Me.JOBCATEGORYCODEID = _valueAsGuid
			End If
			_valueAsGuid = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("CAREERLEVELCODEID", _valueAsGuid) Then
				Me.CAREERLEVELCODEID = _valueAsGuid
			End If
			_valueAsBoolean = False
			If dfi.TryGetValueForPropertyAssignment("REPLACERELATIONSHIP", _valueAsBoolean) Then
				Me.REPLACERELATIONSHIP = _valueAsBoolean
			End If
			_valueAsGuid = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("REPLACEMENTRELATIONSHIPID", _valueAsGuid) Then
				Me.REPLACEMENTRELATIONSHIPID = _valueAsGuid
			End If
			' CONSTITUENTTYPE takes the same String-or-Integer route as CERTIFICATIONDATA, but has
			' no 0 default to fall back on.
			_valueAsObject = Nothing
			_dfv = Nothing
			If (dfi.TryGetValue("CONSTITUENTTYPE", _dfv)) Then
				If _dfv IsNot Nothing Then
					_valueAsObject = _dfv.Value
					If (_valueAsObject IsNot Nothing) AndAlso (_valueAsObject IsNot DBNull.Value) Then
						If TypeOf _valueAsObject Is String Then
							Me.CONSTITUENTTYPE = DataListUtility.DataListStringValueToInt(CType(_valueAsObject, String))
						Else
							Me.CONSTITUENTTYPE = DirectCast(_valueAsObject, Integer?)
						End If
					End If
				End If
			End If
		End Sub
		
		''' <summary>
		''' Writes 46 keys, each through SetValueIfNotNull. CONSTITUENTNAME, ORGPRIMARYADDRESSID,
		''' SPOUSENAME, CONSTITUENTTYPE and the two country arrays are not written, so they travel
		''' only from the item to the object.
		''' </summary>
		Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim _dataFormItem As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			' Assigning a Nullable to Object boxes it, so an unset Guid? arrives as Nothing while
			' a set one arrives as a boxed Guid. For example, ISCONTACT at its default arrives as
			' a boxed False.
			Dim _SetValueIfNotNullParam0 As Object = Nothing
			_SetValueIfNotNullParam0 = RECIPROCALCONSTITUENTID
			_dataFormItem.SetValueIfNotNull("RECIPROCALCONSTITUENTID", _SetValueIfNotNullParam0)
			_SetValueIfNotNullParam0 = RECIPROCALTYPECODEID
			_dataFormItem.SetValueIfNotNull("RECIPROCALTYPECODEID", _SetValueIfNotNullParam0)
			_SetValueIfNotNullParam0 = RELATIONSHIPTYPECODEID
			_dataFormItem.SetValueIfNotNull("RELATIONSHIPTYPECODEID", _SetValueIfNotNullParam0)
			_SetValueIfNotNullParam0 = ISCONTACT
			_dataFormItem.SetValueIfNotNull("ISCONTACT", _SetValueIfNotNullParam0)
			_SetValueIfNotNullParam0 = ISPRIMARYCONTACT
			_dataFormItem.SetValueIfNotNull("ISPRIMARYCONTACT", _SetValueIfNotNullParam0)
			_SetValueIfNotNullParam0 = CONTACTTYPECODEID
			_dataFormItem.SetValueIfNotNull("CONTACTTYPECODEID", _SetValueIfNotNullParam0)
			_SetValueIfNotNullParam0 = RELATIONSHIPSTARTDATE
			_dataFormItem.SetValueIfNotNull("RELATIONSHIPSTARTDATE", _SetValueIfNotNullParam0)
			_SetValueIfNotNullParam0 = RELATIONSHIPENDDATE
			_dataFormItem.SetValueIfNotNull("RELATIONSHIPENDDATE", _SetValueIfNotNullParam0)
			_SetValueIfNotNullParam0 = POSITION
			_dataFormItem.SetValueIfNotNull("POSITION", _SetValueIfNotNullParam0)
			_SetValueIfNotNullParam0 = ISPRIMARYBUSINESS
			_dataFormItem.SetValueIfNotNull("ISPRIMARYBUSINESS", _SetValueIfNotNullParam0)
			_SetValueIfNotNullParam0 = ISMATCHINGGIFTRELATIONSHIP
			_dataFormItem.SetValueIfNotNull("ISMATCHINGGIFTRELATIONSHIP", _SetValueIfNotNullParam0)
			_SetValueIfNotNullParam0 = ADDADDRESS
			_dataFormItem.SetValueIfNotNull("ADDADDRESS", _SetValueIfNotNullParam0)
			_SetValueIfNotNullParam0 = ADDRESSTYPECODEID
			_dataFormItem.SetValueIfNotNull("ADDRESSTYPECODEID", _SetValueIfNotNullParam0)
			_SetValueIfNotNullParam0 = ADDRESSBLOCK
			_dataFormItem.SetValueIfNotNull("ADDRESSBLOCK", _SetValueIfNotNullParam0)
			_SetValueIfNotNullParam0 = CITY
			_dataFormItem.SetValueIfNotNull("CITY", _SetValueIfNotNullParam0)
			_SetValueIfNotNullParam0 = STATEID
			_dataFormItem.SetValueIfNotNull("STATEID", _SetValueIfNotNullParam0)
			_SetValueIfNotNullParam0 = POSTCODE
			_dataFormItem.SetValueIfNotNull("POSTCODE", _SetValueIfNotNullParam0)
			_SetValueIfNotNullParam0 = COUNTRYID
			_dataFormItem.SetValueIfNotNull("COUNTRYID", _SetValueIfNotNullParam0)
			_SetValueIfNotNullParam0 = DONOTMAIL
			_dataFormItem.SetValueIfNotNull("DONOTMAIL", _SetValueIfNotNullParam0)
			_SetValueIfNotNullParam0 = CART
			_dataFormItem.SetValueIfNotNull("CART", _SetValueIfNotNullParam0)
			_SetValueIfNotNullParam0 = LOT
			_dataFormItem.SetValueIfNotNull("LOT", _SetValueIfNotNullParam0)
			_SetValueIfNotNullParam0 = DPC
			_dataFormItem.SetValueIfNotNull("DPC", _SetValueIfNotNullParam0)
			' The MonthDay is written as its storage string, which is the form SetValues parses
			' back with DataListStringValueToMonthDay.
			_SetValueIfNotNullParam0 = STARTDATE.ToStorageString
			_dataFormItem.SetValueIfNotNull("STARTDATE", _SetValueIfNotNullParam0)
			_SetValueIfNotNullParam0 = ENDDATE.ToStorageString
			_dataFormItem.SetValueIfNotNull("ENDDATE", _SetValueIfNotNullParam0)
			_SetValueIfNotNullParam0 = PRIMARY
			_dataFormItem.SetValueIfNotNull("PRIMARY", _SetValueIfNotNullParam0)
			_SetValueIfNotNullParam0 = UPDATEMATCHINGSPOUSEADDRESSES
			_dataFormItem.SetValueIfNotNull("UPDATEMATCHINGSPOUSEADDRESSES", _SetValueIfNotNullParam0)
			_SetValueIfNotNullParam0 = OMITFROMVALIDATION
			_dataFormItem.SetValueIfNotNull("OMITFROMVALIDATION", _SetValueIfNotNullParam0)
			_SetValueIfNotNullParam0 = COUNTYCODEID
			_dataFormItem.SetValueIfNotNull("COUNTYCODEID", _SetValueIfNotNullParam0)
			_SetValueIfNotNullParam0 = CONGRESSIONALDISTRICTCODEID
			_dataFormItem.SetValueIfNotNull("CONGRESSIONALDISTRICTCODEID", _SetValueIfNotNullParam0)
			_SetValueIfNotNullParam0 = STATEHOUSEDISTRICTCODEID
			_dataFormItem.SetValueIfNotNull("STATEHOUSEDISTRICTCODEID", _SetValueIfNotNullParam0)
			_SetValueIfNotNullParam0 = STATESENATEDISTRICTCODEID
			_dataFormItem.SetValueIfNotNull("STATESENATEDISTRICTCODEID", _SetValueIfNotNullParam0)
			_SetValueIfNotNullParam0 = LOCALPRECINCTCODEID
			_dataFormItem.SetValueIfNotNull("LOCALPRECINCTCODEID", _SetValueIfNotNullParam0)
			_SetValueIfNotNullParam0 = INFOSOURCECODEID
			_dataFormItem.SetValueIfNotNull("INFOSOURCECODEID", _SetValueIfNotNullParam0)
			_SetValueIfNotNullParam0 = REGIONCODEID
			_dataFormItem.SetValueIfNotNull("REGIONCODEID", _SetValueIfNotNullParam0)
			_SetValueIfNotNullParam0 = LASTVALIDATIONATTEMPTDATE
			_dataFormItem.SetValueIfNotNull("LASTVALIDATIONATTEMPTDATE", _SetValueIfNotNullParam0)
			_SetValueIfNotNullParam0 = VALIDATIONMESSAGE
			_dataFormItem.SetValueIfNotNull("VALIDATIONMESSAGE", _SetValueIfNotNullParam0)
			' Sends 0 on a default save because of the field initializer. It is Nothing only if a
			' caller assigned Nothing.
			_SetValueIfNotNullParam0 = CERTIFICATIONDATA
			_dataFormItem.SetValueIfNotNull("CERTIFICATIONDATA", _SetValueIfNotNullParam0)
			_SetValueIfNotNullParam0 = DONOTMAILREASONCODEID
			_dataFormItem.SetValueIfNotNull("DONOTMAILREASONCODEID", _SetValueIfNotNullParam0)
			_SetValueIfNotNullParam0 = KEYNAME
			_dataFormItem.SetValueIfNotNull("KEYNAME", _SetValueIfNotNullParam0)
			_SetValueIfNotNullParam0 = FIRSTNAME
			_dataFormItem.SetValueIfNotNull("FIRSTNAME", _SetValueIfNotNullParam0)
			_SetValueIfNotNullParam0 = SKIP_ADDING_SECURITYGROUPS
			_dataFormItem.SetValueIfNotNull("SKIP_ADDING_SECURITYGROUPS", _SetValueIfNotNullParam0)
			_SetValueIfNotNullParam0 = SKIP_ADDING_SITES
			_dataFormItem.SetValueIfNotNull("SKIP_ADDING_SITES", _SetValueIfNotNullParam0)
			_SetValueIfNotNullParam0 = JOBCATEGORYCODEID
			_dataFormItem.SetValueIfNotNull("JOBCATEGORYCODEID", _SetValueIfNotNullParam0)
			_SetValueIfNotNullParam0 = CAREERLEVELCODEID
			_dataFormItem.SetValueIfNotNull("CAREERLEVELCODEID", _SetValueIfNotNullParam0)
			_SetValueIfNotNullParam0 = REPLACERELATIONSHIP
			_dataFormItem.SetValueIfNotNull("REPLACERELATIONSHIP", _SetValueIfNotNullParam0)
			_SetValueIfNotNullParam0 = REPLACEMENTRELATIONSHIPID
			' The item is returned only after every field has been written, so callers get it
			' complete.
			_dataFormItem.SetValueIfNotNull("REPLACEMENTRELATIONSHIPID", _SetValueIfNotNullParam0)
			Return _dataFormItem
		End Function
		
		''' <summary>
		''' Lets the base class's load path reach the same SetValues used by the constructors,
		''' including its Nothing check.
		''' </summary>
		Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			SetValues(dataFormItem)
		End Sub
		
		''' <summary>
		''' One row of the ZIPLOOKUPCOUNTRIES array, holding a country Guid and name. Rows are
		''' created only inside the parent's SetValues loop.
		''' </summary>
		Public NotInheritable Class ZIPLOOKUPCOUNTRIES_DATAITEM
			
			Private _COUNTRYID As System.Nullable(Of System.Guid)
			'''<summary>
			'''API alias: COUNTRYID
			'''Data type: System.Guid
			'''IsStatic: False
			'''IsFacts: False
			'''</summary>
			Public Property [COUNTRYID]() As  System.Nullable(Of System.Guid)
				Get
					Return _COUNTRYID
				End Get
				Set(value As  System.Nullable(Of System.Guid))
					_COUNTRYID = value
				End Set
			End Property
			
			Private _COUNTRYNAME As String
			'''<summary>
			'''API alias: COUNTRYNAME
			'''Data type: System.String
			'''IsStatic: False
			'''IsFacts: False
			'''</summary>
			Public Property [COUNTRYNAME]() As  String
				Get
					Return _COUNTRYNAME
				End Get
				Set(value As  String)
					_COUNTRYNAME = value
				End Set
			End Property
			
			''' <summary>
			''' Unlike the parent's SetValues, this has no Nothing check on dfi. Each key is read
			''' with the same reset-then-try pattern, and keys the item lacks leave that property
			''' Nothing.
			''' </summary>
			Friend Overloads Sub SetValues(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
				Dim _valueAsObject As Object = Nothing
				Dim _dfv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
				Dim _valueAsString As String = Nothing
				Dim _valueAsGuid As System.Guid = Nothing
				Dim _valueAsBoolean As Boolean = Nothing
				Dim _valueAsNullableDateTime As System.Nullable(Of Date) = Nothing
				_valueAsGuid = System.Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("COUNTRYID", _valueAsGuid) Then
					Me.COUNTRYID = _valueAsGuid
				End If
				_valueAsString = Nothing
				If dfi.TryGetValueForPropertyAssignment("COUNTRYNAME", _valueAsString) Then
					Me.COUNTRYNAME = _valueAsString
				End If
			End Sub
			
			''' <summary>
			''' Builds a separate item for one row with the same boxing rules as the parent. The
			''' parent's own save does not call it.
			''' </summary>
			Friend Overloads Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
				Dim _dataFormItem As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
				Dim _SetValueIfNotNullParam0 As Object = Nothing
				_SetValueIfNotNullParam0 = COUNTRYID
				_dataFormItem.SetValueIfNotNull("COUNTRYID", _SetValueIfNotNullParam0)
				_SetValueIfNotNullParam0 = COUNTRYNAME
				_dataFormItem.SetValueIfNotNull("COUNTRYNAME", _SetValueIfNotNullParam0)
				Return _dataFormItem
			End Function
			
		End Class
		
		''' <summary>
		''' One row of the VALIDATIONCOUNTRIES array, pairing a country Guid with a BROWSABLE flag.
		''' </summary>
		Public NotInheritable Class VALIDATIONCOUNTRIES_DATAITEM
			
			Private _COUNTRYID As System.Nullable(Of System.Guid)
			'''<summary>
			'''API alias: COUNTRYID
			'''Data type: System.Guid
			'''IsStatic: False
			'''IsFacts: False
			'''</summary>
			Public Property [COUNTRYID]() As  System.Nullable(Of System.Guid)
				Get
					Return _COUNTRYID
				End Get
				Set(value As  System.Nullable(Of System.Guid))
					_COUNTRYID = value
				End Set
			End Property
			
			''' <summary>
			''' Unlike the parent's flags, this has no False default, so a row whose item lacks the
			''' key keeps BROWSABLE as Nothing.
			''' </summary>
			Private _BROWSABLE As System.Nullable(Of Boolean)
			'''<summary>
			'''API alias: BROWSABLE
			'''Data type: System.Boolean
			'''IsStatic: False
			'''IsFacts: False
			'''</summary>
			Public Property [BROWSABLE]() As  System.Nullable(Of Boolean)
				Get
					Return _BROWSABLE
				End Get
				Set(value As  System.Nullable(Of Boolean))
					_BROWSABLE = value
				End Set
			End Property
			
			''' <summary>
			''' Loads COUNTRYID and then BROWSABLE. A successful Boolean read always gives BROWSABLE
			''' a value.
			''' </summary>
			Friend Overloads Sub SetValues(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
				Dim _valueAsObject As Object = Nothing
				Dim _dfv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
				Dim _valueAsGuid As System.Guid = Nothing
				Dim _valueAsBoolean As Boolean = Nothing
				_valueAsGuid = System.Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("COUNTRYID", _valueAsGuid) Then
					Me.COUNTRYID = _valueAsGuid
				End If
				_valueAsBoolean = False
				If dfi.TryGetValueForPropertyAssignment("BROWSABLE", _valueAsBoolean) Then
					Me.BROWSABLE = _valueAsBoolean
				End If
			End Sub
			
			''' <summary>
			''' Writes COUNTRYID before BROWSABLE, and a Nothing value in either reaches
			''' SetValueIfNotNull as Nothing.
			''' </summary>
			Friend Overloads Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
				Dim _dataFormItem As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
				Dim _SetValueIfNotNullParam0 As Object = Nothing
				_SetValueIfNotNullParam0 = COUNTRYID
				_dataFormItem.SetValueIfNotNull("COUNTRYID", _SetValueIfNotNullParam0)
				_SetValueIfNotNullParam0 = BROWSABLE
				_dataFormItem.SetValueIfNotNull("BROWSABLE", _SetValueIfNotNullParam0)
				Return _dataFormItem
			End Function
			
		End Class
		
	#End Region		
		
	End Class
	
End Namespace

Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.Relationship
	''' <summary>
	''' Holds one record's worth of add-form field values as typed properties. Values come in
	''' through the constructors or SetValuesFromDataFormItem, and each of these routes ends in
	''' SetValues. Values go out through ToDataFormItem, which builds a fresh item from the current
	''' properties. The properties and the two public row arrays are the only state this class
	''' declares.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ContactRelationshipOrganizationToIndividualAddFormData
		Inherits Eltelix.DorveTec.WebAPI.AddFormData

#Region "Boilerplate Constructors"
		''' <summary>
		''' A new instance carries only the declared defaults. Every Nullable(Of Boolean) property
		''' is False, CERTIFICATIONDATA is 0, and STARTDATE and ENDDATE come from "0000". Every
		''' other property is Nothing or its type's default.
		''' </summary>
		Public Sub New()
			MyBase.New()
		End Sub
		
		''' <summary>
		''' Builds the instance from a load reply. A Nothing reply or a reply without a form item
		''' leaves every property at its declared default.
		''' </summary>
		Friend Sub New(ByVal reply As ServiceProxy.DataFormLoadReply, ByVal request As ServiceProxy.DataFormLoadRequest)
			MyBase.New()
			' Both checks are needed because SetValues is handed reply.DataFormItem directly.
			' Reading DataFormItem from a Nothing reply would throw before SetValues could apply
			' its own Nothing guard.
			If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
				SetValues(reply.DataFormItem)
			End If
		End Sub
		
		''' <summary>
		''' Fills the instance straight from a form item. A Nothing item leaves every property at
		''' its default.
		''' </summary>
		Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			MyBase.New()
			' No outer check is needed here, unlike the reply constructor, because SetValues
			' returns at once when given Nothing.
			SetValues(dfi)
		End Sub
		
		''' <summary>
		''' Fills the instance from serialized form-item XML through the base class overload that
		''' takes a string.
		''' </summary>
		Public Sub New(dataFormItemXml As String)
			MyBase.New()
			' This class declares only the form-item overload of SetValuesFromDataFormItem, so the
			' string overload resolved here is the inherited one.
			SetValuesFromDataFormItem(dataFormItemXml)
		End Sub
		
#End Region
	
		Private _CONSTITUENTNAME As String
		Public Property CONSTITUENTNAME() As String
			Get
				Return _CONSTITUENTNAME
			End Get
			Set
				_CONSTITUENTNAME = value
			End Set
		End Property

		Private _ORGPRIMARYADDRESSID As System.Nullable(Of Guid)
		Public Property ORGPRIMARYADDRESSID() As System.Nullable(Of Guid)
			Get
				Return _ORGPRIMARYADDRESSID
			End Get
			Set
				_ORGPRIMARYADDRESSID = value
			End Set
		End Property

		''' <summary>
		''' String properties start as Nothing, and BuildDataFormItemForSave omits them while they
		''' stay Nothing. Any assigned string, including one of length zero, is a real value and is
		''' sent.
		''' </summary>
		Private _KEYNAME As String
		Public Property KEYNAME() As String
			Get
				Return _KEYNAME
			End Get
			Set
				_KEYNAME = value
			End Set
		End Property

		Private _FIRSTNAME As String
		Public Property FIRSTNAME() As String
			Get
				Return _FIRSTNAME
			End Get
			Set
				_FIRSTNAME = value
			End Set
		End Property

		''' <summary>
		''' The field is loaded and saved under the same name. A value read on load therefore goes
		''' back out unchanged unless a caller replaces it.
		''' </summary>
		Private _RECIPROCALCONSTITUENTID As System.Nullable(Of Guid)
		Public Property RECIPROCALCONSTITUENTID() As System.Nullable(Of Guid)
			Get
				Return _RECIPROCALCONSTITUENTID
			End Get
			Set
				_RECIPROCALCONSTITUENTID = value
			End Set
		End Property

		Private _RECIPROCALTYPECODEID As System.Nullable(Of Guid)
		Public Property RECIPROCALTYPECODEID() As System.Nullable(Of Guid)
			Get
				Return _RECIPROCALTYPECODEID
			End Get
			Set
				_RECIPROCALTYPECODEID = value
			End Set
		End Property

		Private _RELATIONSHIPTYPECODEID As System.Nullable(Of Guid)
		Public Property RELATIONSHIPTYPECODEID() As System.Nullable(Of Guid)
			Get
				Return _RELATIONSHIPTYPECODEID
			End Get
			Set
				_RELATIONSHIPTYPECODEID = value
			End Set
		End Property

		Private _CONTACTTYPECODEID As System.Nullable(Of Guid)
		Public Property CONTACTTYPECODEID() As System.Nullable(Of Guid)
			Get
				Return _CONTACTTYPECODEID
			End Get
			Set
				_CONTACTTYPECODEID = value
			End Set
		End Property

		''' <summary>
		''' Flags default to False rather than Nothing, so a new instance always sends an explicit
		''' False for each one unless a caller sets it to Nothing.
		''' </summary>
		Private _ADDADDRESS As System.Nullable(Of Boolean) = False
		Public Property ADDADDRESS() As System.Nullable(Of Boolean)
			Get
				Return _ADDADDRESS
			End Get
			Set
				_ADDADDRESS = value
			End Set
		End Property

		''' <summary>
		''' The address fields from here through DPC are stored independently of ADDADDRESS. Nothing
		''' in this class clears or withholds them when ADDADDRESS is False, so each is sent
		''' whenever it holds a value.
		''' </summary>
		Private _ADDRESSTYPECODEID As System.Nullable(Of Guid)
		Public Property ADDRESSTYPECODEID() As System.Nullable(Of Guid)
			Get
				Return _ADDRESSTYPECODEID
			End Get
			Set
				_ADDRESSTYPECODEID = value
			End Set
		End Property

		Private _ADDRESSBLOCK As String
		Public Property ADDRESSBLOCK() As String
			Get
				Return _ADDRESSBLOCK
			End Get
			Set
				_ADDRESSBLOCK = value
			End Set
		End Property

		Private _CITY As String
		Public Property CITY() As String
			Get
				Return _CITY
			End Get
			Set
				_CITY = value
			End Set
		End Property

		Private _STATEID As System.Nullable(Of Guid)
		Public Property STATEID() As System.Nullable(Of Guid)
			Get
				Return _STATEID
			End Get
			Set
				_STATEID = value
			End Set
		End Property

		Private _POSTCODE As String
		Public Property POSTCODE() As String
			Get
				Return _POSTCODE
			End Get
			Set
				_POSTCODE = value
			End Set
		End Property

		''' <summary>
		''' This COUNTRYID is separate from the COUNTRYID inside each ZIPLOOKUPCOUNTRIES and
		''' VALIDATIONCOUNTRIES row. The outer one is read from the top-level item, and each row's
		''' is read from its own child item.
		''' </summary>
		Private _COUNTRYID As System.Nullable(Of Guid)
		Public Property COUNTRYID() As System.Nullable(Of Guid)
			Get
				Return _COUNTRYID
			End Get
			Set
				_COUNTRYID = value
			End Set
		End Property

		''' <summary>
		''' DONOTMAIL and DONOTMAILREASONCODEID are independent properties. Setting the flag neither
		''' requires nor fills the reason ID.
		''' </summary>
		Private _DONOTMAIL As System.Nullable(Of Boolean) = False
		Public Property DONOTMAIL() As System.Nullable(Of Boolean)
			Get
				Return _DONOTMAIL
			End Get
			Set
				_DONOTMAIL = value
			End Set
		End Property

		Private _CART As String
		Public Property CART() As String
			Get
				Return _CART
			End Get
			Set
				_CART = value
			End Set
		End Property

		Private _LOT As String
		Public Property LOT() As String
			Get
				Return _LOT
			End Get
			Set
				_LOT = value
			End Set
		End Property

		Private _DPC As String
		Public Property DPC() As String
			Get
				Return _DPC
			End Get
			Set
				_DPC = value
			End Set
		End Property

		''' <summary>
		''' The default is set through MonthDay's conversion from a string. It is the value kept,
		''' and sent on save, when the loaded data holds no start date.
		''' </summary>
		Private _STARTDATE As MonthDay = "0000"
		Public Property STARTDATE() As MonthDay
			Get
				Return _STARTDATE
			End Get
			Set
				_STARTDATE = value
			End Set
		End Property

		''' <summary>
		''' ENDDATE shares STARTDATE's default and load path. A load that lacks one of the two
		''' fields leaves that one at the "0000" default while the other can still change.
		''' </summary>
		Private _ENDDATE As MonthDay = "0000"
		Public Property ENDDATE() As MonthDay
			Get
				Return _ENDDATE
			End Get
			Set
				_ENDDATE = value
			End Set
		End Property

		''' <summary>
		''' The brackets make this an escaped identifier, and SetValues refers to it as Me.PRIMARY
		''' without them. On load and save the field name is the plain string "PRIMARY".
		''' </summary>
		Private _PRIMARY As System.Nullable(Of Boolean) = False
		Public Property [PRIMARY]() As System.Nullable(Of Boolean)
			Get
				Return _PRIMARY
			End Get
			Set
				_PRIMARY = value
			End Set
		End Property

		Private _SPOUSENAME As String
		Public Property SPOUSENAME() As String
			Get
				Return _SPOUSENAME
			End Get
			Set
				_SPOUSENAME = value
			End Set
		End Property

		Private _UPDATEMATCHINGSPOUSEADDRESSES As System.Nullable(Of Boolean) = False
		Public Property UPDATEMATCHINGSPOUSEADDRESSES() As System.Nullable(Of Boolean)
			Get
				Return _UPDATEMATCHINGSPOUSEADDRESSES
			End Get
			Set
				_UPDATEMATCHINGSPOUSEADDRESSES = value
			End Set
		End Property

		Private _OMITFROMVALIDATION As System.Nullable(Of Boolean) = False
		Public Property OMITFROMVALIDATION() As System.Nullable(Of Boolean)
			Get
				Return _OMITFROMVALIDATION
			End Get
			Set
				_OMITFROMVALIDATION = value
			End Set
		End Property

		''' <summary>
		''' COUNTYCODEID through REGIONCODEID are Nullable(Of Guid) code IDs. Each is loaded and
		''' saved one for one under its own field name.
		''' </summary>
		Private _COUNTYCODEID As System.Nullable(Of Guid)
		Public Property COUNTYCODEID() As System.Nullable(Of Guid)
			Get
				Return _COUNTYCODEID
			End Get
			Set
				_COUNTYCODEID = value
			End Set
		End Property

		Private _CONGRESSIONALDISTRICTCODEID As System.Nullable(Of Guid)
		Public Property CONGRESSIONALDISTRICTCODEID() As System.Nullable(Of Guid)
			Get
				Return _CONGRESSIONALDISTRICTCODEID
			End Get
			Set
				_CONGRESSIONALDISTRICTCODEID = value
			End Set
		End Property

		Private _STATEHOUSEDISTRICTCODEID As System.Nullable(Of Guid)
		Public Property STATEHOUSEDISTRICTCODEID() As System.Nullable(Of Guid)
			Get
				Return _STATEHOUSEDISTRICTCODEID
			End Get
			Set
				_STATEHOUSEDISTRICTCODEID = value
			End Set
		End Property

		Private _STATESENATEDISTRICTCODEID As System.Nullable(Of Guid)
		Public Property STATESENATEDISTRICTCODEID() As System.Nullable(Of Guid)
			Get
				Return _STATESENATEDISTRICTCODEID
			End Get
			Set
				_STATESENATEDISTRICTCODEID = value
			End Set
		End Property

		Private _LOCALPRECINCTCODEID As System.Nullable(Of Guid)
		Public Property LOCALPRECINCTCODEID() As System.Nullable(Of Guid)
			Get
				Return _LOCALPRECINCTCODEID
			End Get
			Set
				_LOCALPRECINCTCODEID = value
			End Set
		End Property

		Private _INFOSOURCECODEID As System.Nullable(Of Guid)
		Public Property INFOSOURCECODEID() As System.Nullable(Of Guid)
			Get
				Return _INFOSOURCECODEID
			End Get
			Set
				_INFOSOURCECODEID = value
			End Set
		End Property

		Private _REGIONCODEID As System.Nullable(Of Guid)
		Public Property REGIONCODEID() As System.Nullable(Of Guid)
			Get
				Return _REGIONCODEID
			End Get
			Set
				_REGIONCODEID = value
			End Set
		End Property

		''' <summary>
		''' This property is read through a Nullable(Of Date) buffer rather than a plain type. The
		''' value assigned here therefore keeps whatever HasValue state the read leaves in that
		''' buffer.
		''' </summary>
		Private _LASTVALIDATIONATTEMPTDATE As System.Nullable(Of Date)
		Public Property LASTVALIDATIONATTEMPTDATE() As System.Nullable(Of Date)
			Get
				Return _LASTVALIDATIONATTEMPTDATE
			End Get
			Set
				_LASTVALIDATIONATTEMPTDATE = value
			End Set
		End Property

		Private _VALIDATIONMESSAGE As String
		Public Property VALIDATIONMESSAGE() As String
			Get
				Return _VALIDATIONMESSAGE
			End Get
			Set
				_VALIDATIONMESSAGE = value
			End Set
		End Property

		''' <summary>
		''' Defaults to 0, so it is always sent on save. CONSTITUENTTYPE, by contrast, has no
		''' default and is omitted until it is set.
		''' </summary>
		Private _CERTIFICATIONDATA As System.Nullable(Of Int32) = 0
		Public Property CERTIFICATIONDATA() As System.Nullable(Of Int32)
			Get
				Return _CERTIFICATIONDATA
			End Get
			Set
				_CERTIFICATIONDATA = value
			End Set
		End Property

		''' <summary>
		''' These arrays are public fields rather than properties. They are filled only by SetValues
		''' and are Nothing until a load supplies them.
		''' </summary>
		Public ZIPLOOKUPCOUNTRIES As ZIPLOOKUPCOUNTRIES_DATAITEM()

		Public VALIDATIONCOUNTRIES As VALIDATIONCOUNTRIES_DATAITEM()

		Private _DONOTMAILREASONCODEID As System.Nullable(Of Guid)
		Public Property DONOTMAILREASONCODEID() As System.Nullable(Of Guid)
			Get
				Return _DONOTMAILREASONCODEID
			End Get
			Set
				_DONOTMAILREASONCODEID = value
			End Set
		End Property

		Private _SKIP_ADDING_SECURITYGROUPS As System.Nullable(Of Boolean) = False
		Public Property SKIP_ADDING_SECURITYGROUPS() As System.Nullable(Of Boolean)
			Get
				Return _SKIP_ADDING_SECURITYGROUPS
			End Get
			Set
				_SKIP_ADDING_SECURITYGROUPS = value
			End Set
		End Property

		Private _SKIP_ADDING_SITES As System.Nullable(Of Boolean) = False
		Public Property SKIP_ADDING_SITES() As System.Nullable(Of Boolean)
			Get
				Return _SKIP_ADDING_SITES
			End Get
			Set
				_SKIP_ADDING_SITES = value
			End Set
		End Property

		Private _CONSTITUENTTYPE As System.Nullable(Of Int32)
		Public Property CONSTITUENTTYPE() As System.Nullable(Of Int32)
			Get
				Return _CONSTITUENTTYPE
			End Get
			Set
				_CONSTITUENTTYPE = value
			End Set
		End Property

		''' <summary>
		''' The phone fields from PHONETYPECODEID through PHONEINFOSOURCECOMMENTS are kept whatever
		''' ADDPHONE holds. This class does not tie them to the flag.
		''' </summary>
		Private _ADDPHONE As System.Nullable(Of Boolean) = False
		Public Property ADDPHONE() As System.Nullable(Of Boolean)
			Get
				Return _ADDPHONE
			End Get
			Set
				_ADDPHONE = value
			End Set
		End Property

		Private _PHONETYPECODEID As System.Nullable(Of Guid)
		Public Property PHONETYPECODEID() As System.Nullable(Of Guid)
			Get
				Return _PHONETYPECODEID
			End Get
			Set
				_PHONETYPECODEID = value
			End Set
		End Property

		Private _NUMBER As String
		Public Property NUMBER() As String
			Get
				Return _NUMBER
			End Get
			Set
				_NUMBER = value
			End Set
		End Property

		Private _PHONECOUNTRYID As System.Nullable(Of Guid)
		Public Property PHONECOUNTRYID() As System.Nullable(Of Guid)
			Get
				Return _PHONECOUNTRYID
			End Get
			Set
				_PHONECOUNTRYID = value
			End Set
		End Property

		''' <summary>
		''' This field has no initializer, unlike STARTDATE and ENDDATE, so it holds the HourMinute
		''' type's own default until it is set or loaded. That is the value BuildDataFormItemForSave
		''' converts with ToStorageString.
		''' </summary>
		Private _PHONESTARTTIME As HourMinute
		Public Property PHONESTARTTIME() As HourMinute
			Get
				Return _PHONESTARTTIME
			End Get
			Set
				_PHONESTARTTIME = value
			End Set
		End Property

		Private _PHONEENDTIME As HourMinute
		Public Property PHONEENDTIME() As HourMinute
			Get
				Return _PHONEENDTIME
			End Get
			Set
				_PHONEENDTIME = value
			End Set
		End Property

		''' <summary>
		''' This is stored as a full Date. PHONESTARTTIME and PHONEENDTIME carry only an hour and
		''' minute as HourMinute values.
		''' </summary>
		Private _PHONESTARTDATE As System.Nullable(Of Date)
		Public Property PHONESTARTDATE() As System.Nullable(Of Date)
			Get
				Return _PHONESTARTDATE
			End Get
			Set
				_PHONESTARTDATE = value
			End Set
		End Property

		Private _PHONEPRIMARY As System.Nullable(Of Boolean) = False
		Public Property PHONEPRIMARY() As System.Nullable(Of Boolean)
			Get
				Return _PHONEPRIMARY
			End Get
			Set
				_PHONEPRIMARY = value
			End Set
		End Property

		Private _DONOTCALL As System.Nullable(Of Boolean) = False
		Public Property DONOTCALL() As System.Nullable(Of Boolean)
			Get
				Return _DONOTCALL
			End Get
			Set
				_DONOTCALL = value
			End Set
		End Property

		Private _DONOTCALLREASONCODEID As System.Nullable(Of Guid)
		Public Property DONOTCALLREASONCODEID() As System.Nullable(Of Guid)
			Get
				Return _DONOTCALLREASONCODEID
			End Get
			Set
				_DONOTCALLREASONCODEID = value
			End Set
		End Property

		Private _PHONEISCONFIDENTIAL As System.Nullable(Of Boolean) = False
		Public Property PHONEISCONFIDENTIAL() As System.Nullable(Of Boolean)
			Get
				Return _PHONEISCONFIDENTIAL
			End Get
			Set
				_PHONEISCONFIDENTIAL = value
			End Set
		End Property

		Private _PHONEINFOSOURCECODEID As System.Nullable(Of Guid)
		Public Property PHONEINFOSOURCECODEID() As System.Nullable(Of Guid)
			Get
				Return _PHONEINFOSOURCECODEID
			End Get
			Set
				_PHONEINFOSOURCECODEID = value
			End Set
		End Property

		Private _PHONEINFOSOURCECOMMENTS As String
		Public Property PHONEINFOSOURCECOMMENTS() As String
			Get
				Return _PHONEINFOSOURCECOMMENTS
			End Get
			Set
				_PHONEINFOSOURCECOMMENTS = value
			End Set
		End Property

		''' <summary>
		''' As with ADDPHONE, the email fields below are kept and sent independently of this flag.
		''' </summary>
		Private _ADDEMAILADDRESS As System.Nullable(Of Boolean) = False
		Public Property ADDEMAILADDRESS() As System.Nullable(Of Boolean)
			Get
				Return _ADDEMAILADDRESS
			End Get
			Set
				_ADDEMAILADDRESS = value
			End Set
		End Property

		Private _EMAILADDRESSTYPECODEID As System.Nullable(Of Guid)
		Public Property EMAILADDRESSTYPECODEID() As System.Nullable(Of Guid)
			Get
				Return _EMAILADDRESSTYPECODEID
			End Get
			Set
				_EMAILADDRESSTYPECODEID = value
			End Set
		End Property

		''' <summary>
		''' The address is held exactly as given, and this class makes no format check before it is
		''' sent.
		''' </summary>
		Private _EMAILADDRESS As String
		Public Property EMAILADDRESS() As String
			Get
				Return _EMAILADDRESS
			End Get
			Set
				_EMAILADDRESS = value
			End Set
		End Property

		Private _EMAILADDRESSPRIMARY As System.Nullable(Of Boolean) = False
		Public Property EMAILADDRESSPRIMARY() As System.Nullable(Of Boolean)
			Get
				Return _EMAILADDRESSPRIMARY
			End Get
			Set
				_EMAILADDRESSPRIMARY = value
			End Set
		End Property

		Private _DONOTEMAIL As System.Nullable(Of Boolean) = False
		Public Property DONOTEMAIL() As System.Nullable(Of Boolean)
			Get
				Return _DONOTEMAIL
			End Get
			Set
				_DONOTEMAIL = value
			End Set
		End Property

		Private _EMAILADDRESSINFOSOURCECODEID As System.Nullable(Of Guid)
		Public Property EMAILADDRESSINFOSOURCECODEID() As System.Nullable(Of Guid)
			Get
				Return _EMAILADDRESSINFOSOURCECODEID
			End Get
			Set
				_EMAILADDRESSINFOSOURCECODEID = value
			End Set
		End Property

		Private _EMAILADDRESSINFOSOURCECOMMENTS As String
		Public Property EMAILADDRESSINFOSOURCECOMMENTS() As String
			Get
				Return _EMAILADDRESSINFOSOURCECOMMENTS
			End Get
			Set
				_EMAILADDRESSINFOSOURCECOMMENTS = value
			End Set
		End Property

#Region "Standard methods"
		
		''' <summary>
		''' Ties this data to its add form, so the spec ID must match
		''' ContactRelationshipOrganizationToIndividualAddForm.SpecId for a save to reach that form.
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
			Get
				Return ContactRelationshipOrganizationToIndividualAddForm.SpecId
			End Get
		End Property
		
		''' <summary>
		''' Each call builds a new item from the current property values, so later changes to this
		''' object do not alter an item already returned.
		''' </summary>
		Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Return BuildDataFormItemForSave()
		End Function
		
#End Region

		''' <summary>
		''' Copies values from a loaded form item onto this object. A field is assigned only when
		''' the item yields a value for it. Fields the item lacks keep their current values, which
		''' are the declared defaults on a new instance. A Nothing item changes nothing.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			If dfi Is Nothing Then
				Return
			End If

			' value and dffv are scratch holders for the fields read through TryGetValue, where
			' the raw field value must be inspected before conversion. Each such block resets both
			' before it reads.
			Dim value As Object = Nothing
			Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
			' g and s, together with b and dt declared further down, are typed buffers for
			' TryGetValueForPropertyAssignment. Each buffer's type matches the properties it
			' feeds, so the assignment after a successful read needs no cast.
			Dim g As Guid
			Dim s As String
			s = Nothing
			s = Nothing
			' The property is written only when the call returns True, and a False result leaves
			' its prior value. Loading into an instance that already holds data therefore keeps
			' the old values for absent fields rather than resetting them.
			If dfi.TryGetValueForPropertyAssignment("CONSTITUENTNAME", s) Then
				Me.CONSTITUENTNAME = s
			End If
			g = Nothing
			' g is a plain Guid, so the assignment wraps it in a Nullable(Of Guid) with HasValue
			' True. Through this path a load can set an ID but never clear it back to Nothing.
			If dfi.TryGetValueForPropertyAssignment("ORGPRIMARYADDRESSID", g) Then
				Me.ORGPRIMARYADDRESSID = g
			End If
			s = Nothing
			If dfi.TryGetValueForPropertyAssignment("KEYNAME", s) Then
				Me.KEYNAME = s
			End If
			s = Nothing
			If dfi.TryGetValueForPropertyAssignment("FIRSTNAME", s) Then
				Me.FIRSTNAME = s
			End If
			g = Nothing
			If dfi.TryGetValueForPropertyAssignment("RECIPROCALCONSTITUENTID", g) Then
				Me.RECIPROCALCONSTITUENTID = g
			End If
			g = Nothing
			If dfi.TryGetValueForPropertyAssignment("RECIPROCALTYPECODEID", g) Then
				Me.RECIPROCALTYPECODEID = g
			End If
			g = Nothing
			If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPTYPECODEID", g) Then
				Me.RELATIONSHIPTYPECODEID = g
			End If
			g = Nothing
			If dfi.TryGetValueForPropertyAssignment("CONTACTTYPECODEID", g) Then
				Me.CONTACTTYPECODEID = g
			End If
			' Assigning Nothing to a Boolean gives False and to a Guid gives Guid.Empty. The
			' buffers are reset before each read so one field's result cannot carry into the next
			' assignment.
			Dim b As Boolean = Nothing
			' Booleans behave the same way: b wraps into a definite True or False. A flag that a
			' caller set to Nothing gets a real value again once a load supplies the field.
			If dfi.TryGetValueForPropertyAssignment("ADDADDRESS", b) Then
				Me.ADDADDRESS = b
			End If
			g = Nothing
			If dfi.TryGetValueForPropertyAssignment("ADDRESSTYPECODEID", g) Then
				Me.ADDRESSTYPECODEID = g
			End If
			s = Nothing
			If dfi.TryGetValueForPropertyAssignment("ADDRESSBLOCK", s) Then
				Me.ADDRESSBLOCK = s
			End If
			s = Nothing
			If dfi.TryGetValueForPropertyAssignment("CITY", s) Then
				Me.CITY = s
			End If
			g = Nothing
			If dfi.TryGetValueForPropertyAssignment("STATEID", g) Then
				Me.STATEID = g
			End If
			s = Nothing
			If dfi.TryGetValueForPropertyAssignment("POSTCODE", s) Then
				Me.POSTCODE = s
			End If
			g = Nothing
			If dfi.TryGetValueForPropertyAssignment("COUNTRYID", g) Then
				Me.COUNTRYID = g
			End If
			b = Nothing
			If dfi.TryGetValueForPropertyAssignment("DONOTMAIL", b) Then
				Me.DONOTMAIL = b
			End If
			s = Nothing
			If dfi.TryGetValueForPropertyAssignment("CART", s) Then
				Me.CART = s
			End If
			s = Nothing
			If dfi.TryGetValueForPropertyAssignment("LOT", s) Then
				Me.LOT = s
			End If
			s = Nothing
			If dfi.TryGetValueForPropertyAssignment("DPC", s) Then
				Me.DPC = s
			End If
			value = Nothing
			dffv = Nothing
			' Fields whose types the typed buffers do not cover take this longer route, where
			' TryGetValue hands back the field-value wrapper and its Value is examined directly. A
			' missing field, a Nothing wrapper, a Nothing value and DBNull all end here without
			' touching STARTDATE. For example, a loaded DBNull leaves the "0000" default in place.
			If dfi.TryGetValue("STARTDATE", dffv) Then
				If dffv IsNot Nothing Then
					value = dffv.Value
					If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
						If TypeOf (value) Is String Then
							' A string value is parsed by DataListUtility; any other value is cast
							' directly and must already be a MonthDay, or the cast throws.
							Me.STARTDATE = DataListUtility.DataListStringValueToMonthDay(CType(value, String))
						Else
							Me.STARTDATE = CType(value, MonthDay)
						End If
					End If
				End If
			End If
			value = Nothing
			dffv = Nothing
			' ENDDATE goes through the same four-level check as STARTDATE. The two fields are read
			' independently, so one can be present in the item while the other is absent.
			If dfi.TryGetValue("ENDDATE", dffv) Then
				If dffv IsNot Nothing Then
					value = dffv.Value
					If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
						If TypeOf (value) Is String Then
							Me.ENDDATE = DataListUtility.DataListStringValueToMonthDay(CType(value, String))
						Else
							Me.ENDDATE = CType(value, MonthDay)
						End If
					End If
				End If
			End If
			b = Nothing
			If dfi.TryGetValueForPropertyAssignment("PRIMARY", b) Then
				Me.PRIMARY = b
			End If
			s = Nothing
			If dfi.TryGetValueForPropertyAssignment("SPOUSENAME", s) Then
				Me.SPOUSENAME = s
			End If
			b = Nothing
			If dfi.TryGetValueForPropertyAssignment("UPDATEMATCHINGSPOUSEADDRESSES", b) Then
				Me.UPDATEMATCHINGSPOUSEADDRESSES = b
			End If
			b = Nothing
			If dfi.TryGetValueForPropertyAssignment("OMITFROMVALIDATION", b) Then
				Me.OMITFROMVALIDATION = b
			End If
			g = Nothing
			If dfi.TryGetValueForPropertyAssignment("COUNTYCODEID", g) Then
				Me.COUNTYCODEID = g
			End If
			g = Nothing
			If dfi.TryGetValueForPropertyAssignment("CONGRESSIONALDISTRICTCODEID", g) Then
				Me.CONGRESSIONALDISTRICTCODEID = g
			End If
			g = Nothing
			If dfi.TryGetValueForPropertyAssignment("STATEHOUSEDISTRICTCODEID", g) Then
				Me.STATEHOUSEDISTRICTCODEID = g
			End If
			g = Nothing
			If dfi.TryGetValueForPropertyAssignment("STATESENATEDISTRICTCODEID", g) Then
				Me.STATESENATEDISTRICTCODEID = g
			End If
			g = Nothing
			If dfi.TryGetValueForPropertyAssignment("LOCALPRECINCTCODEID", g) Then
				Me.LOCALPRECINCTCODEID = g
			End If
			g = Nothing
			If dfi.TryGetValueForPropertyAssignment("INFOSOURCECODEID", g) Then
				Me.INFOSOURCECODEID = g
			End If
			g = Nothing
			If dfi.TryGetValueForPropertyAssignment("REGIONCODEID", g) Then
				Me.REGIONCODEID = g
			End If
			' dt is Nullable(Of Date) rather than Date, unlike the Guid and Boolean buffers, which
			' are non-nullable.
			Dim dt As System.Nullable(Of Date) = Nothing
			If dfi.TryGetValueForPropertyAssignment("LASTVALIDATIONATTEMPTDATE", dt) Then
				Me.LASTVALIDATIONATTEMPTDATE = dt
			End If
			s = Nothing
			If dfi.TryGetValueForPropertyAssignment("VALIDATIONMESSAGE", s) Then
				Me.VALIDATIONMESSAGE = s
			End If
			value = Nothing
			dffv = Nothing
			' Int32? fields also use the raw route. If the field is absent or null,
			' CERTIFICATIONDATA stays at its 0 default. A stored string is parsed, and any other
			' value is converted by CType.
			If dfi.TryGetValue("CERTIFICATIONDATA", dffv) Then
				If dffv IsNot Nothing Then
					value = dffv.Value
					If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
						If TypeOf (value) Is String Then
							' String values are parsed to an integer; other values are cast to
							' Int32? and must be numeric.
							Me.CERTIFICATIONDATA = DataListUtility.DataListStringValueToInt(CType(value, String))
						Else
							Me.CERTIFICATIONDATA = CType(value, Int32?)
						End If
					End If
				End If
			End If
			' These three variables are declared before the block and used only inside it.
			' dataItems is created only when the collection is present, so on every other path it
			' stays Nothing.
			Dim dataItems As System.Collections.Generic.List(Of ZIPLOOKUPCOUNTRIES_DATAITEM)
			Dim dfi2 As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim dataItem As ZIPLOOKUPCOUNTRIES_DATAITEM
			value = Nothing
			dffv = Nothing
			If dfi.TryGetValue("ZIPLOOKUPCOUNTRIES", dffv) Then
				If dffv IsNot Nothing Then
					value = dffv.Value
					' value.Items is resolved at run time by late binding, so this relies on
					' Option Strict being off. If the collection is Nothing, the existing array is
					' kept.
					If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
						' value is replaced by its own Items member. From here on it holds the
						' child collection, not the field value.
						value = value.Items
						If value IsNot Nothing Then
							' Each child item is copied into a new wrapper and the whole array is
							' replaced. No wrapper from an earlier load is reused, and an empty
							' collection yields an empty array rather than Nothing.
							dataItems = New System.Collections.Generic.List(Of ZIPLOOKUPCOUNTRIES_DATAITEM)
							' Each element is converted to DataFormItem as the loop assigns dfi2.
							' An element of any other type raises an InvalidCastException at this
							' point.
							For Each dfi2 In value
								' Rows keep the collection's order. For example, with three child
								' items the list receives wrappers for items 0, 1 and 2 in turn,
								' and the array built from it has length 3 in that same order.
								dataItem = New ZIPLOOKUPCOUNTRIES_DATAITEM()
								dataItem.SetValues(dfi2)
								dataItems.Add(dataItem)
							Next
							' ToArray copies the list into a new array. value is reused to hold
							' that array, and CType converts it back to the typed array for the
							' field.
							value = dataItems.ToArray()
							Me.ZIPLOOKUPCOUNTRIES = CType(value, ZIPLOOKUPCOUNTRIES_DATAITEM())
						End If
					End If
				End If
			End If
			' The VALIDATIONCOUNTRIES block repeats the same steps with its own variables. The two
			' collections are therefore read independently, and either one can be absent while the
			' other loads.
			Dim dataItems2 As System.Collections.Generic.List(Of VALIDATIONCOUNTRIES_DATAITEM)
			Dim dfi3 As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim dataItem2 As VALIDATIONCOUNTRIES_DATAITEM
			value = Nothing
			dffv = Nothing
			If dfi.TryGetValue("VALIDATIONCOUNTRIES", dffv) Then
				If dffv IsNot Nothing Then
					value = dffv.Value
					If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
						value = value.Items
						If value IsNot Nothing Then
							dataItems2 = New System.Collections.Generic.List(Of VALIDATIONCOUNTRIES_DATAITEM)
							For Each dfi3 In value
								dataItem2 = New VALIDATIONCOUNTRIES_DATAITEM()
								' Each row fills its COUNTRYID and BROWSABLE from its own child
								' item. A new wrapper has no defaults, so a field missing from
								' that item leaves the row's property Nothing.
								dataItem2.SetValues(dfi3)
								dataItems2.Add(dataItem2)
							Next
							value = dataItems2.ToArray()
							Me.VALIDATIONCOUNTRIES = CType(value, VALIDATIONCOUNTRIES_DATAITEM())
						End If
					End If
				End If
			End If
			g = Nothing
			If dfi.TryGetValueForPropertyAssignment("DONOTMAILREASONCODEID", g) Then
				Me.DONOTMAILREASONCODEID = g
			End If
			b = Nothing
			If dfi.TryGetValueForPropertyAssignment("SKIP_ADDING_SECURITYGROUPS", b) Then
				Me.SKIP_ADDING_SECURITYGROUPS = b
			End If
			b = Nothing
			If dfi.TryGetValueForPropertyAssignment("SKIP_ADDING_SITES", b) Then
				Me.SKIP_ADDING_SITES = b
			End If
			value = Nothing
			dffv = Nothing
			' CONSTITUENTTYPE also goes through the raw route but has no declared default. It
			' stays Nothing when the field is absent or null, whereas CERTIFICATIONDATA falls back
			' to 0.
			If dfi.TryGetValue("CONSTITUENTTYPE", dffv) Then
				If dffv IsNot Nothing Then
					value = dffv.Value
					If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
						If TypeOf (value) Is String Then
							Me.CONSTITUENTTYPE = DataListUtility.DataListStringValueToInt(CType(value, String))
						Else
							Me.CONSTITUENTTYPE = CType(value, Int32?)
						End If
					End If
				End If
			End If
			b = Nothing
			If dfi.TryGetValueForPropertyAssignment("ADDPHONE", b) Then
				Me.ADDPHONE = b
			End If
			g = Nothing
			If dfi.TryGetValueForPropertyAssignment("PHONETYPECODEID", g) Then
				Me.PHONETYPECODEID = g
			End If
			s = Nothing
			If dfi.TryGetValueForPropertyAssignment("NUMBER", s) Then
				Me.NUMBER = s
			End If
			g = Nothing
			If dfi.TryGetValueForPropertyAssignment("PHONECOUNTRYID", g) Then
				Me.PHONECOUNTRYID = g
			End If
			value = Nothing
			dffv = Nothing
			' Hour-minute values follow the month-day pattern. DataListStringValueToHourMinute
			' parses a string, and CType handles a value already of type HourMinute.
			If dfi.TryGetValue("PHONESTARTTIME", dffv) Then
				If dffv IsNot Nothing Then
					value = dffv.Value
					If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
						If TypeOf (value) Is String Then
							Me.PHONESTARTTIME = DataListUtility.DataListStringValueToHourMinute(CType(value, String))
						Else
							Me.PHONESTARTTIME = CType(value, HourMinute)
						End If
					End If
				End If
			End If
			value = Nothing
			dffv = Nothing
			If dfi.TryGetValue("PHONEENDTIME", dffv) Then
				If dffv IsNot Nothing Then
					value = dffv.Value
					If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
						If TypeOf (value) Is String Then
							Me.PHONEENDTIME = DataListUtility.DataListStringValueToHourMinute(CType(value, String))
						Else
							Me.PHONEENDTIME = CType(value, HourMinute)
						End If
					End If
				End If
			End If
			If dfi.TryGetValueForPropertyAssignment("PHONESTARTDATE", dt) Then
				Me.PHONESTARTDATE = dt
			End If
			b = Nothing
			If dfi.TryGetValueForPropertyAssignment("PHONEPRIMARY", b) Then
				Me.PHONEPRIMARY = b
			End If
			b = Nothing
			If dfi.TryGetValueForPropertyAssignment("DONOTCALL", b) Then
				Me.DONOTCALL = b
			End If
			g = Nothing
			If dfi.TryGetValueForPropertyAssignment("DONOTCALLREASONCODEID", g) Then
				Me.DONOTCALLREASONCODEID = g
			End If
			b = Nothing
			If dfi.TryGetValueForPropertyAssignment("PHONEISCONFIDENTIAL", b) Then
				Me.PHONEISCONFIDENTIAL = b
			End If
			g = Nothing
			If dfi.TryGetValueForPropertyAssignment("PHONEINFOSOURCECODEID", g) Then
				Me.PHONEINFOSOURCECODEID = g
			End If
			s = Nothing
			If dfi.TryGetValueForPropertyAssignment("PHONEINFOSOURCECOMMENTS", s) Then
				Me.PHONEINFOSOURCECOMMENTS = s
			End If
			b = Nothing
			If dfi.TryGetValueForPropertyAssignment("ADDEMAILADDRESS", b) Then
				Me.ADDEMAILADDRESS = b
			End If
			g = Nothing
			If dfi.TryGetValueForPropertyAssignment("EMAILADDRESSTYPECODEID", g) Then
				Me.EMAILADDRESSTYPECODEID = g
			End If
			s = Nothing
			If dfi.TryGetValueForPropertyAssignment("EMAILADDRESS", s) Then
				Me.EMAILADDRESS = s
			End If
			b = Nothing
			If dfi.TryGetValueForPropertyAssignment("EMAILADDRESSPRIMARY", b) Then
				Me.EMAILADDRESSPRIMARY = b
			End If
			b = Nothing
			If dfi.TryGetValueForPropertyAssignment("DONOTEMAIL", b) Then
				Me.DONOTEMAIL = b
			End If
			g = Nothing
			If dfi.TryGetValueForPropertyAssignment("EMAILADDRESSINFOSOURCECODEID", g) Then
				Me.EMAILADDRESSINFOSOURCECODEID = g
			End If
			s = Nothing
			If dfi.TryGetValueForPropertyAssignment("EMAILADDRESSINFOSOURCECOMMENTS", s) Then
				Me.EMAILADDRESSINFOSOURCECOMMENTS = s
			End If
		End Sub

		''' <summary>
		''' Builds the item sent on save. CONSTITUENTNAME, ORGPRIMARYADDRESSID, SPOUSENAME,
		''' CONSTITUENTTYPE, ZIPLOOKUPCOUNTRIES and VALIDATIONCOUNTRIES are read on load but never
		''' written here, so changing them on the client has no effect on what is saved.
		''' </summary>
		Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			' A new item is built on every call and returned to the caller, and nothing in this
			' class keeps a reference to it.
			Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
			Dim value As Object = Nothing
			' SetValueIfNotNull leaves a field out when the boxed value is Nothing. A Nullable
			' with no value boxes to Nothing, so unset IDs and dates are omitted rather than sent
			' as empty. A Nullable holding False or 0 boxes to a real value and is always sent.
			value = Me.KEYNAME
			' For example, KEYNAME left at Nothing is omitted from the item. Any assigned string,
			' even one of length zero, boxes as a real value and is written.
			dfi.SetValueIfNotNull("KEYNAME", value)
			value = Me.FIRSTNAME
			dfi.SetValueIfNotNull("FIRSTNAME", value)
			' Unset Nullable(Of Guid) IDs box to Nothing and are left out. For example, a new
			' instance with only RELATIONSHIPTYPECODEID set sends that one ID and omits the other
			' three IDs written before ADDADDRESS.
			value = Me.RECIPROCALCONSTITUENTID
			dfi.SetValueIfNotNull("RECIPROCALCONSTITUENTID", value)
			value = Me.RECIPROCALTYPECODEID
			dfi.SetValueIfNotNull("RECIPROCALTYPECODEID", value)
			value = Me.RELATIONSHIPTYPECODEID
			dfi.SetValueIfNotNull("RELATIONSHIPTYPECODEID", value)
			value = Me.CONTACTTYPECODEID
			dfi.SetValueIfNotNull("CONTACTTYPECODEID", value)
			' On a new instance ADDADDRESS is False, which boxes to a Boolean and is written as
			' False. A caller must assign Nothing to keep the flag out of the item.
			value = Me.ADDADDRESS
			dfi.SetValueIfNotNull("ADDADDRESS", value)
			value = Me.ADDRESSTYPECODEID
			dfi.SetValueIfNotNull("ADDRESSTYPECODEID", value)
			value = Me.ADDRESSBLOCK
			dfi.SetValueIfNotNull("ADDRESSBLOCK", value)
			value = Me.CITY
			dfi.SetValueIfNotNull("CITY", value)
			value = Me.STATEID
			dfi.SetValueIfNotNull("STATEID", value)
			value = Me.POSTCODE
			dfi.SetValueIfNotNull("POSTCODE", value)
			value = Me.COUNTRYID
			dfi.SetValueIfNotNull("COUNTRYID", value)
			value = Me.DONOTMAIL
			dfi.SetValueIfNotNull("DONOTMAIL", value)
			value = Me.CART
			dfi.SetValueIfNotNull("CART", value)
			value = Me.LOT
			dfi.SetValueIfNotNull("LOT", value)
			value = Me.DPC
			dfi.SetValueIfNotNull("DPC", value)
			' The month-day and hour-minute fields are sent in their storage string form, not as
			' structured values. This is the string form that SetValues also accepts and parses
			' back on load.
			value = Me.STARTDATE.ToStorageString()
			dfi.SetValueIfNotNull("STARTDATE", value)
			value = Me.ENDDATE.ToStorageString()
			dfi.SetValueIfNotNull("ENDDATE", value)
			value = Me.PRIMARY
			dfi.SetValueIfNotNull("PRIMARY", value)
			value = Me.UPDATEMATCHINGSPOUSEADDRESSES
			dfi.SetValueIfNotNull("UPDATEMATCHINGSPOUSEADDRESSES", value)
			value = Me.OMITFROMVALIDATION
			dfi.SetValueIfNotNull("OMITFROMVALIDATION", value)
			value = Me.COUNTYCODEID
			dfi.SetValueIfNotNull("COUNTYCODEID", value)
			value = Me.CONGRESSIONALDISTRICTCODEID
			dfi.SetValueIfNotNull("CONGRESSIONALDISTRICTCODEID", value)
			value = Me.STATEHOUSEDISTRICTCODEID
			dfi.SetValueIfNotNull("STATEHOUSEDISTRICTCODEID", value)
			value = Me.STATESENATEDISTRICTCODEID
			dfi.SetValueIfNotNull("STATESENATEDISTRICTCODEID", value)
			value = Me.LOCALPRECINCTCODEID
			dfi.SetValueIfNotNull("LOCALPRECINCTCODEID", value)
			value = Me.INFOSOURCECODEID
			dfi.SetValueIfNotNull("INFOSOURCECODEID", value)
			value = Me.REGIONCODEID
			dfi.SetValueIfNotNull("REGIONCODEID", value)
			value = Me.LASTVALIDATIONATTEMPTDATE
			dfi.SetValueIfNotNull("LASTVALIDATIONATTEMPTDATE", value)
			value = Me.VALIDATIONMESSAGE
			dfi.SetValueIfNotNull("VALIDATIONMESSAGE", value)
			value = Me.CERTIFICATIONDATA
			dfi.SetValueIfNotNull("CERTIFICATIONDATA", value)
			value = Me.DONOTMAILREASONCODEID
			dfi.SetValueIfNotNull("DONOTMAILREASONCODEID", value)
			value = Me.SKIP_ADDING_SECURITYGROUPS
			dfi.SetValueIfNotNull("SKIP_ADDING_SECURITYGROUPS", value)
			value = Me.SKIP_ADDING_SITES
			dfi.SetValueIfNotNull("SKIP_ADDING_SITES", value)
			value = Me.ADDPHONE
			dfi.SetValueIfNotNull("ADDPHONE", value)
			value = Me.PHONETYPECODEID
			dfi.SetValueIfNotNull("PHONETYPECODEID", value)
			value = Me.NUMBER
			dfi.SetValueIfNotNull("NUMBER", value)
			value = Me.PHONECOUNTRYID
			dfi.SetValueIfNotNull("PHONECOUNTRYID", value)
			' The HourMinute fields get the same unchecked conversion as STARTDATE and ENDDATE.
			value = Me.PHONESTARTTIME.ToStorageString()
			dfi.SetValueIfNotNull("PHONESTARTTIME", value)
			value = Me.PHONEENDTIME.ToStorageString()
			dfi.SetValueIfNotNull("PHONEENDTIME", value)
			' PHONESTARTDATE is a Nullable(Of Date) and goes in as a date. The HourMinute pair
			' just above goes in as storage strings instead.
			value = Me.PHONESTARTDATE
			dfi.SetValueIfNotNull("PHONESTARTDATE", value)
			value = Me.PHONEPRIMARY
			dfi.SetValueIfNotNull("PHONEPRIMARY", value)
			value = Me.DONOTCALL
			dfi.SetValueIfNotNull("DONOTCALL", value)
			value = Me.DONOTCALLREASONCODEID
			dfi.SetValueIfNotNull("DONOTCALLREASONCODEID", value)
			value = Me.PHONEISCONFIDENTIAL
			dfi.SetValueIfNotNull("PHONEISCONFIDENTIAL", value)
			value = Me.PHONEINFOSOURCECODEID
			dfi.SetValueIfNotNull("PHONEINFOSOURCECODEID", value)
			value = Me.PHONEINFOSOURCECOMMENTS
			dfi.SetValueIfNotNull("PHONEINFOSOURCECOMMENTS", value)
			value = Me.ADDEMAILADDRESS
			dfi.SetValueIfNotNull("ADDEMAILADDRESS", value)
			value = Me.EMAILADDRESSTYPECODEID
			dfi.SetValueIfNotNull("EMAILADDRESSTYPECODEID", value)
			value = Me.EMAILADDRESS
			dfi.SetValueIfNotNull("EMAILADDRESS", value)
			value = Me.EMAILADDRESSPRIMARY
			dfi.SetValueIfNotNull("EMAILADDRESSPRIMARY", value)
			value = Me.DONOTEMAIL
			dfi.SetValueIfNotNull("DONOTEMAIL", value)
			value = Me.EMAILADDRESSINFOSOURCECODEID
			dfi.SetValueIfNotNull("EMAILADDRESSINFOSOURCECODEID", value)
			value = Me.EMAILADDRESSINFOSOURCECOMMENTS
			dfi.SetValueIfNotNull("EMAILADDRESSINFOSOURCECOMMENTS", value)
			Return dfi
		End Function

		''' <summary>
		''' Delegates to SetValues, so a Nothing argument is ignored rather than raising an error.
		''' </summary>
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			SetValues(dataFormItem)
		End Sub

		''' <summary>
		''' One row of the ZIPLOOKUPCOUNTRIES collection, holding a country ID and its name.
		''' </summary>
		Public NotInheritable Class ZIPLOOKUPCOUNTRIES_DATAITEM
			''' <summary>
			''' The item must not be Nothing, because this method reads from it without the guard
			''' the outer SetValues has. Absent fields keep their current values.
			''' </summary>
			Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
				' The row reads only its own two fields from the child item it is given. It has no
				' access to the outer record's values.
				Dim value As Object = Nothing
				Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
				Dim g As Guid
				Dim s As String
				s = Nothing
				g = Nothing
				' As in the outer class, g is a plain Guid, so a successful read always leaves
				' COUNTRYID with a value.
				If dfi.TryGetValueForPropertyAssignment("COUNTRYID", g) Then
					Me.COUNTRYID = g
				End If
				s = Nothing
				If dfi.TryGetValueForPropertyAssignment("COUNTRYNAME", s) Then
					Me.COUNTRYNAME = s
				End If
			End Sub

			''' <summary>
			''' Builds the item for this row alone. Unset values are left out, as in the outer save.
			''' </summary>
			Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
				' Each call creates a new item holding at most COUNTRYID and COUNTRYNAME. Each of
				' the two is present only when it is not Nothing.
				Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
				Dim value As Object = Nothing
				value = Me.COUNTRYID
				dfi.SetValueIfNotNull("COUNTRYID", value)
				value = Me.COUNTRYNAME
				dfi.SetValueIfNotNull("COUNTRYNAME", value)
				Return dfi
			End Function

			''' <summary>
			''' This starts with no value. A row created by the outer SetValues gets one only if its
			''' child item supplies COUNTRYID.
			''' </summary>
			Private _COUNTRYID As System.Nullable(Of Guid)
			Public Property COUNTRYID() As System.Nullable(Of Guid)
				Get
					Return _COUNTRYID
				End Get
				Set
					_COUNTRYID = value
				End Set
			End Property

			''' <summary>
			''' COUNTRYNAME is Nothing until loaded. A row whose child item lacks the name keeps
			''' Nothing, and that row's save omits the field.
			''' </summary>
			Private _COUNTRYNAME As String
			Public Property COUNTRYNAME() As String
				Get
					Return _COUNTRYNAME
				End Get
				Set
					_COUNTRYNAME = value
				End Set
			End Property

		End Class

		''' <summary>
		''' One row of the VALIDATIONCOUNTRIES collection, holding a country ID and its BROWSABLE
		''' flag.
		''' </summary>
		Public NotInheritable Class VALIDATIONCOUNTRIES_DATAITEM
			''' <summary>
			''' The item must not be Nothing, because this method reads from it without a guard.
			''' BROWSABLE has no default, so it stays Nothing unless the item supplies it.
			''' </summary>
			Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
				Dim value As Object = Nothing
				Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
				Dim g As Guid
				g = Nothing
				If dfi.TryGetValueForPropertyAssignment("COUNTRYID", g) Then
					Me.COUNTRYID = g
				End If
				' b is a plain Boolean, so a successful read always sets BROWSABLE to True or
				' False. Only an absent field leaves it Nothing.
				Dim b As Boolean
				b = Nothing
				If dfi.TryGetValueForPropertyAssignment("BROWSABLE", b) Then
					Me.BROWSABLE = b
				End If
			End Sub

			''' <summary>
			''' Builds the item for this row alone. When BROWSABLE is unset it is omitted, not sent
			''' as False.
			''' </summary>
			Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
				' This mirrors the ZIPLOOKUPCOUNTRIES row builder, with BROWSABLE in place of
				' COUNTRYNAME.
				Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
				Dim value As Object = Nothing
				value = Me.COUNTRYID
				dfi.SetValueIfNotNull("COUNTRYID", value)
				value = Me.BROWSABLE
				dfi.SetValueIfNotNull("BROWSABLE", value)
				Return dfi
			End Function

			Private _COUNTRYID As System.Nullable(Of Guid)
			Public Property COUNTRYID() As System.Nullable(Of Guid)
				Get
					Return _COUNTRYID
				End Get
				Set
					_COUNTRYID = value
				End Set
			End Property

			Private _BROWSABLE As System.Nullable(Of Boolean)
			Public Property BROWSABLE() As System.Nullable(Of Boolean)
				Get
					Return _BROWSABLE
				End Get
				Set
					_BROWSABLE = value
				End Set
			End Property

		End Class

	End Class
End Namespace

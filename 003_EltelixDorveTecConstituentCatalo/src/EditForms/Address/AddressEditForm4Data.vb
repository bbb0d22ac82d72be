' Holds the field values of an address edit form as nullable properties, filled from a
' DataFormItem and turned back into one for saving. Each constructor that gets an item, or a load
' reply carrying one, routes it into SetValues, which copies each key that is present and has a
' value onto the matching property and leaves the rest untouched. Three keys hold lists of child
' items, each parsed by its own nested row class. ToDataFormItem goes through
' BuildDataFormItemForSave, which writes back only a subset of the loaded keys and skips any whose
' value is Nothing. DataFormInstanceID ties every instance to AddressEditForm4.SpecId.
Namespace EditForms.Address

<CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class AddressEditForm4Data
	Inherits WebAPI.EditFormData

	''' <summary>
	''' Most scalar fields are Nullable so that "not supplied" stays distinct from a default such as
	''' False or Guid.Empty: a field stays Nothing until SetValues finds its key, and a Nothing
	''' value is left out of the saved item.
	''' </summary>
	Private _ADDRESSTYPECODEID As Nullable(Of System.Guid)
	Private _ADDRESSBLOCK As String
	Private _CITY As String
	Private _STATEID As Nullable(Of System.Guid)
	Private _POSTCODE As String
	Private _COUNTRYID As Nullable(Of System.Guid)
	Private _CART As String
	Private _DPC As String
	Private _LOT As String
	''' <summary>
	''' Unlike most fields, the two MonthDay fields are not wrapped in Nullable, and
	''' BuildDataFormItemForSave calls ToStorageString on both whatever SetValues found.
	''' </summary>
	Private _STARTDATE As MonthDay
	Private _ENDDATE As MonthDay
	Private _PRIMARY As Nullable(Of Boolean)
	Private _DONOTMAIL As Nullable(Of Boolean)
	Private _OMITFROMVALIDATION As Nullable(Of Boolean)
	Private _COUNTYCODEID As Nullable(Of System.Guid)
	Private _CONGRESSIONALDISTRICTCODEID As Nullable(Of System.Guid)
	Private _STATEHOUSEDISTRICTCODEID As Nullable(Of System.Guid)
	Private _STATESENATEDISTRICTCODEID As Nullable(Of System.Guid)
	Private _LOCALPRECINCTCODEID As Nullable(Of System.Guid)
	Private _INFOSOURCECODEID As Nullable(Of System.Guid)
	Private _REGIONCODEID As Nullable(Of System.Guid)
	Private _LASTVALIDATIONATTEMPTDATE As Nullable(Of DateTime)
	Private _VALIDATIONMESSAGE As String
	Private _CERTIFICATIONDATA As Nullable(Of Integer)
	''' <summary>
	''' The NCOA fields from here through _NCOAMAILGRADE are read by SetValues but never written by
	''' BuildDataFormItemForSave, so changing them on this object has no effect on a save.
	''' </summary>
	Private _NCOALASTSUBMITDATE As Nullable(Of DateTime)
	Private _NCOARETURN As String
	Private _NCOAFOOTNOTE As String
	Private _NCOADPVFOOTNOTE As String
	Private _NCOAMOVEDATE As FuzzyDate
	Private _NCOADMASUPPRESSION As Nullable(Of Boolean)
	Private _NCOAMAILGRADE As String
	''' <summary>
	''' The three list fields are public array fields rather than properties; each stays Nothing
	''' unless the incoming item has the key with a non-null Items list, in which case it becomes an
	''' array that may have zero length.
	''' </summary>
	Public ZIPLOOKUPCOUNTRIES() As ZIPLOOKUPCOUNTRIES_DATAITEM
	Public VALIDATIONCOUNTRIES() As VALIDATIONCOUNTRIES_DATAITEM
	Private _UPDATECONTACTS As Nullable(Of Boolean)
	''' <summary>
	''' HASCONTACTS, ISHOUSEHOLD and ISHOUSEHOLDMEMBER are only carried in from a load;
	''' UPDATECONTACTS and UPDATEMATCHINGHOUSEHOLDADDRESSES are the flags that go back out on save.
	''' </summary>
	Private _HASCONTACTS As Nullable(Of Boolean)
	Private _DONOTMAILREASONCODEID As Nullable(Of System.Guid)
	Private _ISHOUSEHOLD As Nullable(Of Boolean)
	Private _ISHOUSEHOLDMEMBER As Nullable(Of Boolean)
	Private _UPDATEMATCHINGHOUSEHOLDADDRESSES As Nullable(Of Boolean)
	Public MATCHINGHOUSEHOLDMEMBERS() As MATCHINGHOUSEHOLDMEMBERS_DATAITEM
	Private _HISTORICALSTARTDATE As Nullable(Of DateTime)
	Private _HISTORICALENDDATE As Nullable(Of DateTime)
	''' <summary>
	''' DATEADDED, FORCEDPRIMARY, CANEDITPRIMARY, INVALIDFIELDS and ORIGINCODE are load-only as
	''' well, and none of them appears in BuildDataFormItemForSave.
	''' </summary>
	Private _DATEADDED As Nullable(Of DateTime)
	Private _INFOSOURCECOMMENTS As String
	Private _ISCONFIDENTIAL As Nullable(Of Boolean)
	Private _CONSTITUENTDATAREVIEWROLLBACKREASONID As Nullable(Of System.Guid)
	Private _FORCEDPRIMARY As Nullable(Of Boolean)
	Private _CANEDITPRIMARY As Nullable(Of Boolean)
	Private _INVALIDFIELDS As String
	''' <summary>
	''' An enum field is never Nothing; when no ORIGINCODE key arrives it keeps the Integer default
	''' 0, which is ORIGINCODEVALUES.User.
	''' </summary>
	Private _ORIGINCODE As ORIGINCODEVALUES

	''' <summary>
	''' Passes a Nothing String as the record ID to the base, giving an object with no record and
	''' every field at its default until properties are set.
	''' </summary>
	Public Sub New()
		MyBase.New(CStr(Nothing))
	End Sub

	''' <summary>
	''' The record ID comes from the request, so request must not be Nothing; the reply or its
	''' DataFormItem may be missing, and then the object keeps the record ID but all fields stay at
	''' their defaults.
	''' </summary>
	Friend Sub New(reply As WebAPI.ServiceProxy.DataFormLoadReply, request As WebAPI.ServiceProxy.DataFormLoadRequest)
		MyBase.New(request.RecordID)
		If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
			SetValues(reply.DataFormItem)
		End If
	End Sub

	''' <summary>
	''' No MyBase.New is written, so the base's parameterless constructor runs; a Nothing item
	''' leaves every field at its default rather than throwing.
	''' </summary>
	Public Sub New(dfi As XmlTypes.DataForms.DataFormItem)
		If dfi IsNot Nothing Then
			SetValues(dfi)
		End If
	End Sub

	''' <summary>
	''' The XML text goes to the String overload of SetValuesFromDataFormItem; the DataFormItem
	''' overload further down is the one that routes into SetValues.
	''' </summary>
	Public Sub New(dataFormItemXml As String)
		SetValuesFromDataFormItem(dataFormItemXml)
	End Sub

	Public Property ADDRESSTYPECODEID() As Nullable(Of System.Guid)
		Get
			Return _ADDRESSTYPECODEID
		End Get
		Set(value As Nullable(Of System.Guid))
			_ADDRESSTYPECODEID = value
		End Set
	End Property

	Public Property ADDRESSBLOCK() As String
		Get
			Return _ADDRESSBLOCK
		End Get
		Set(value As String)
			_ADDRESSBLOCK = value
		End Set
	End Property

	Public Property CITY() As String
		Get
			Return _CITY
		End Get
		Set(value As String)
			_CITY = value
		End Set
	End Property

	Public Property STATEID() As Nullable(Of System.Guid)
		Get
			Return _STATEID
		End Get
		Set(value As Nullable(Of System.Guid))
			_STATEID = value
		End Set
	End Property

	Public Property POSTCODE() As String
		Get
			Return _POSTCODE
		End Get
		Set(value As String)
			_POSTCODE = value
		End Set
	End Property

	Public Property COUNTRYID() As Nullable(Of System.Guid)
		Get
			Return _COUNTRYID
		End Get
		Set(value As Nullable(Of System.Guid))
			_COUNTRYID = value
		End Set
	End Property

	Public Property CART() As String
		Get
			Return _CART
		End Get
		Set(value As String)
			_CART = value
		End Set
	End Property

	Public Property DPC() As String
		Get
			Return _DPC
		End Get
		Set(value As String)
			_DPC = value
		End Set
	End Property

	Public Property LOT() As String
		Get
			Return _LOT
		End Get
		Set(value As String)
			_LOT = value
		End Set
	End Property

	Public Property STARTDATE() As MonthDay
		Get
			Return _STARTDATE
		End Get
		Set(value As MonthDay)
			_STARTDATE = value
		End Set
	End Property

	Public Property ENDDATE() As MonthDay
		Get
			Return _ENDDATE
		End Get
		Set(value As MonthDay)
			_ENDDATE = value
		End Set
	End Property

	Public Property [PRIMARY]() As Nullable(Of Boolean)
		Get
			Return _PRIMARY
		End Get
		Set(value As Nullable(Of Boolean))
			_PRIMARY = value
		End Set
	End Property

	Public Property DONOTMAIL() As Nullable(Of Boolean)
		Get
			Return _DONOTMAIL
		End Get
		Set(value As Nullable(Of Boolean))
			_DONOTMAIL = value
		End Set
	End Property

	Public Property OMITFROMVALIDATION() As Nullable(Of Boolean)
		Get
			Return _OMITFROMVALIDATION
		End Get
		Set(value As Nullable(Of Boolean))
			_OMITFROMVALIDATION = value
		End Set
	End Property

	Public Property COUNTYCODEID() As Nullable(Of System.Guid)
		Get
			Return _COUNTYCODEID
		End Get
		Set(value As Nullable(Of System.Guid))
			_COUNTYCODEID = value
		End Set
	End Property

	Public Property CONGRESSIONALDISTRICTCODEID() As Nullable(Of System.Guid)
		Get
			Return _CONGRESSIONALDISTRICTCODEID
		End Get
		Set(value As Nullable(Of System.Guid))
			_CONGRESSIONALDISTRICTCODEID = value
		End Set
	End Property

	Public Property STATEHOUSEDISTRICTCODEID() As Nullable(Of System.Guid)
		Get
			Return _STATEHOUSEDISTRICTCODEID
		End Get
		Set(value As Nullable(Of System.Guid))
			_STATEHOUSEDISTRICTCODEID = value
		End Set
	End Property

	Public Property STATESENATEDISTRICTCODEID() As Nullable(Of System.Guid)
		Get
			Return _STATESENATEDISTRICTCODEID
		End Get
		Set(value As Nullable(Of System.Guid))
			_STATESENATEDISTRICTCODEID = value
		End Set
	End Property

	Public Property LOCALPRECINCTCODEID() As Nullable(Of System.Guid)
		Get
			Return _LOCALPRECINCTCODEID
		End Get
		Set(value As Nullable(Of System.Guid))
			_LOCALPRECINCTCODEID = value
		End Set
	End Property

	Public Property INFOSOURCECODEID() As Nullable(Of System.Guid)
		Get
			Return _INFOSOURCECODEID
		End Get
		Set(value As Nullable(Of System.Guid))
			_INFOSOURCECODEID = value
		End Set
	End Property

	Public Property REGIONCODEID() As Nullable(Of System.Guid)
		Get
			Return _REGIONCODEID
		End Get
		Set(value As Nullable(Of System.Guid))
			_REGIONCODEID = value
		End Set
	End Property

	Public Property LASTVALIDATIONATTEMPTDATE() As Nullable(Of DateTime)
		Get
			Return _LASTVALIDATIONATTEMPTDATE
		End Get
		Set(value As Nullable(Of DateTime))
			_LASTVALIDATIONATTEMPTDATE = value
		End Set
	End Property

	Public Property VALIDATIONMESSAGE() As String
		Get
			Return _VALIDATIONMESSAGE
		End Get
		Set(value As String)
			_VALIDATIONMESSAGE = value
		End Set
	End Property

	Public Property CERTIFICATIONDATA() As Nullable(Of Integer)
		Get
			Return _CERTIFICATIONDATA
		End Get
		Set(value As Nullable(Of Integer))
			_CERTIFICATIONDATA = value
		End Set
	End Property

	Public Property NCOALASTSUBMITDATE() As Nullable(Of DateTime)
		Get
			Return _NCOALASTSUBMITDATE
		End Get
		Set(value As Nullable(Of DateTime))
			_NCOALASTSUBMITDATE = value
		End Set
	End Property

	Public Property NCOARETURN() As String
		Get
			Return _NCOARETURN
		End Get
		Set(value As String)
			_NCOARETURN = value
		End Set
	End Property

	Public Property NCOAFOOTNOTE() As String
		Get
			Return _NCOAFOOTNOTE
		End Get
		Set(value As String)
			_NCOAFOOTNOTE = value
		End Set
	End Property

	Public Property NCOADPVFOOTNOTE() As String
		Get
			Return _NCOADPVFOOTNOTE
		End Get
		Set(value As String)
			_NCOADPVFOOTNOTE = value
		End Set
	End Property

	Public Property NCOAMOVEDATE() As FuzzyDate
		Get
			Return _NCOAMOVEDATE
		End Get
		Set(value As FuzzyDate)
			_NCOAMOVEDATE = value
		End Set
	End Property

	Public Property NCOADMASUPPRESSION() As Nullable(Of Boolean)
		Get
			Return _NCOADMASUPPRESSION
		End Get
		Set(value As Nullable(Of Boolean))
			_NCOADMASUPPRESSION = value
		End Set
	End Property

	Public Property NCOAMAILGRADE() As String
		Get
			Return _NCOAMAILGRADE
		End Get
		Set(value As String)
			_NCOAMAILGRADE = value
		End Set
	End Property

	Public Property UPDATECONTACTS() As Nullable(Of Boolean)
		Get
			Return _UPDATECONTACTS
		End Get
		Set(value As Nullable(Of Boolean))
			_UPDATECONTACTS = value
		End Set
	End Property

	Public Property HASCONTACTS() As Nullable(Of Boolean)
		Get
			Return _HASCONTACTS
		End Get
		Set(value As Nullable(Of Boolean))
			_HASCONTACTS = value
		End Set
	End Property

	Public Property DONOTMAILREASONCODEID() As Nullable(Of System.Guid)
		Get
			Return _DONOTMAILREASONCODEID
		End Get
		Set(value As Nullable(Of System.Guid))
			_DONOTMAILREASONCODEID = value
		End Set
	End Property

	Public Property ISHOUSEHOLD() As Nullable(Of Boolean)
		Get
			Return _ISHOUSEHOLD
		End Get
		Set(value As Nullable(Of Boolean))
			_ISHOUSEHOLD = value
		End Set
	End Property

	Public Property ISHOUSEHOLDMEMBER() As Nullable(Of Boolean)
		Get
			Return _ISHOUSEHOLDMEMBER
		End Get
		Set(value As Nullable(Of Boolean))
			_ISHOUSEHOLDMEMBER = value
		End Set
	End Property

	Public Property UPDATEMATCHINGHOUSEHOLDADDRESSES() As Nullable(Of Boolean)
		Get
			Return _UPDATEMATCHINGHOUSEHOLDADDRESSES
		End Get
		Set(value As Nullable(Of Boolean))
			_UPDATEMATCHINGHOUSEHOLDADDRESSES = value
		End Set
	End Property

	Public Property HISTORICALSTARTDATE() As Nullable(Of DateTime)
		Get
			Return _HISTORICALSTARTDATE
		End Get
		Set(value As Nullable(Of DateTime))
			_HISTORICALSTARTDATE = value
		End Set
	End Property

	Public Property HISTORICALENDDATE() As Nullable(Of DateTime)
		Get
			Return _HISTORICALENDDATE
		End Get
		Set(value As Nullable(Of DateTime))
			_HISTORICALENDDATE = value
		End Set
	End Property

	Public Property DATEADDED() As Nullable(Of DateTime)
		Get
			Return _DATEADDED
		End Get
		Set(value As Nullable(Of DateTime))
			_DATEADDED = value
		End Set
	End Property

	Public Property INFOSOURCECOMMENTS() As String
		Get
			Return _INFOSOURCECOMMENTS
		End Get
		Set(value As String)
			_INFOSOURCECOMMENTS = value
		End Set
	End Property

	Public Property ISCONFIDENTIAL() As Nullable(Of Boolean)
		Get
			Return _ISCONFIDENTIAL
		End Get
		Set(value As Nullable(Of Boolean))
			_ISCONFIDENTIAL = value
		End Set
	End Property

	Public Property CONSTITUENTDATAREVIEWROLLBACKREASONID() As Nullable(Of System.Guid)
		Get
			Return _CONSTITUENTDATAREVIEWROLLBACKREASONID
		End Get
		Set(value As Nullable(Of System.Guid))
			_CONSTITUENTDATAREVIEWROLLBACKREASONID = value
		End Set
	End Property

	Public Property FORCEDPRIMARY() As Nullable(Of Boolean)
		Get
			Return _FORCEDPRIMARY
		End Get
		Set(value As Nullable(Of Boolean))
			_FORCEDPRIMARY = value
		End Set
	End Property

	Public Property CANEDITPRIMARY() As Nullable(Of Boolean)
		Get
			Return _CANEDITPRIMARY
		End Get
		Set(value As Nullable(Of Boolean))
			_CANEDITPRIMARY = value
		End Set
	End Property

	Public Property INVALIDFIELDS() As String
		Get
			Return _INVALIDFIELDS
		End Get
		Set(value As String)
			_INVALIDFIELDS = value
		End Set
	End Property

	Public Property ORIGINCODE() As ORIGINCODEVALUES
		Get
			Return _ORIGINCODE
		End Get
		Set(value As ORIGINCODEVALUES)
			_ORIGINCODE = value
		End Set
	End Property

	''' <summary>
	''' Ties this data object to the form definition through the form class's SpecId, so every
	''' instance reports the same ID whatever record it holds.
	''' </summary>
	Public Overrides ReadOnly Property DataFormInstanceID As System.Guid
		Get
			Return AddressEditForm4.SpecId
		End Get
	End Property

	''' <summary>
	''' Builds a new item on each call from the current property values; nothing is cached, so later
	''' property changes show up on the next call.
	''' </summary>
	Public Overrides Function ToDataFormItem() As XmlTypes.DataForms.DataFormItem
		Return BuildDataFormItemForSave()
	End Function

	''' <summary>
	''' Reads each key on its own and assigns the property only when the key is found, so calling
	''' this on an object that already holds values merges the item in: keys the item lacks keep
	''' their old values.
	''' </summary>
	Friend Sub SetValues(dfi As XmlTypes.DataForms.DataFormItem)
		Dim BooleanValue As Boolean
		Dim DateTimeValueOrNull As Nullable(Of DateTime)
		Dim dffv As XmlTypes.DataForms.DataFormFieldValue = Nothing
		Dim GuidValue As System.Guid
		Dim StringValue As String = Nothing
		Dim ObjectValueOrNull As Object = Nothing

		' Each scratch variable is reset before its read so that a ByRef Try call starts from a
		' known value; the property is assigned only when the call returns True.
		GuidValue = System.Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("ADDRESSTYPECODEID", GuidValue) Then
			ADDRESSTYPECODEID = GuidValue
		End If

		StringValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("ADDRESSBLOCK", StringValue) Then
			ADDRESSBLOCK = StringValue
		End If

		StringValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("CITY", StringValue) Then
			CITY = StringValue
		End If

		GuidValue = System.Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("STATEID", GuidValue) Then
			STATEID = GuidValue
		End If

		ObjectValueOrNull = Nothing
		dffv = Nothing
		' POSTCODE is read through TryGetValue rather than TryGetValueForPropertyAssignment, so
		' Nothing and DBNull.Value are filtered here by hand; in either case POSTCODE keeps its
		' previous value.
		If dfi.TryGetValue("POSTCODE", dffv) AndAlso dffv IsNot Nothing Then
			ObjectValueOrNull = dffv.Value
			If ObjectValueOrNull IsNot Nothing AndAlso ObjectValueOrNull IsNot DBNull.Value Then
				' Both branches end in a String conversion; a non-string value such as a boxed
				' Integer 12345 becomes "12345" through CType.
				If TypeOf ObjectValueOrNull Is String Then
					POSTCODE = CType(ObjectValueOrNull, String)
				Else
					POSTCODE = CType(ObjectValueOrNull, System.String)
				End If
			End If
		End If

		GuidValue = System.Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("COUNTRYID", GuidValue) Then
			COUNTRYID = GuidValue
		End If

		StringValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("CART", StringValue) Then
			CART = StringValue
		End If

		StringValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("DPC", StringValue) Then
			DPC = StringValue
		End If

		StringValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("LOT", StringValue) Then
			LOT = StringValue
		End If

		ObjectValueOrNull = Nothing
		dffv = Nothing
		' STARTDATE accepts either a string, which DataListStringValueToMonthDay parses, or a
		' value that is already a MonthDay; any other runtime type makes the CType in the Else
		' branch throw InvalidCastException.
		If dfi.TryGetValue("STARTDATE", dffv) AndAlso dffv IsNot Nothing Then
			ObjectValueOrNull = dffv.Value
			If ObjectValueOrNull IsNot Nothing AndAlso ObjectValueOrNull IsNot DBNull.Value Then
				If TypeOf ObjectValueOrNull Is String Then
					STARTDATE = DataListUtility.DataListStringValueToMonthDay(CType(ObjectValueOrNull, String))
				Else
					STARTDATE = CType(ObjectValueOrNull, MonthDay)
				End If
			End If
		End If

		ObjectValueOrNull = Nothing
		dffv = Nothing
		If dfi.TryGetValue("ENDDATE", dffv) AndAlso dffv IsNot Nothing Then
			ObjectValueOrNull = dffv.Value
			If ObjectValueOrNull IsNot Nothing AndAlso ObjectValueOrNull IsNot DBNull.Value Then
				If TypeOf ObjectValueOrNull Is String Then
					ENDDATE = DataListUtility.DataListStringValueToMonthDay(CType(ObjectValueOrNull, String))
				Else
					ENDDATE = CType(ObjectValueOrNull, MonthDay)
				End If
			End If
		End If

		' BooleanValue is reset to False before each read, but the property only takes it when the
		' key is found, so a missing PRIMARY leaves the property Nothing, not False.
		BooleanValue = False
		If dfi.TryGetValueForPropertyAssignment("PRIMARY", BooleanValue) Then
			[PRIMARY] = BooleanValue
		End If

		BooleanValue = False
		If dfi.TryGetValueForPropertyAssignment("DONOTMAIL", BooleanValue) Then
			DONOTMAIL = BooleanValue
		End If

		BooleanValue = False
		If dfi.TryGetValueForPropertyAssignment("OMITFROMVALIDATION", BooleanValue) Then
			OMITFROMVALIDATION = BooleanValue
		End If

		GuidValue = System.Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("COUNTYCODEID", GuidValue) Then
			COUNTYCODEID = GuidValue
		End If

		GuidValue = System.Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("CONGRESSIONALDISTRICTCODEID", GuidValue) Then
			CONGRESSIONALDISTRICTCODEID = GuidValue
		End If

		GuidValue = System.Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("STATEHOUSEDISTRICTCODEID", GuidValue) Then
			STATEHOUSEDISTRICTCODEID = GuidValue
		End If

		GuidValue = System.Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("STATESENATEDISTRICTCODEID", GuidValue) Then
			STATESENATEDISTRICTCODEID = GuidValue
		End If

		GuidValue = System.Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("LOCALPRECINCTCODEID", GuidValue) Then
			LOCALPRECINCTCODEID = GuidValue
		End If

		GuidValue = System.Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("INFOSOURCECODEID", GuidValue) Then
			INFOSOURCECODEID = GuidValue
		End If

		GuidValue = System.Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("REGIONCODEID", GuidValue) Then
			REGIONCODEID = GuidValue
		End If

		' DateTimeValueOrNull is not reset between reads; each successful
		' TryGetValueForPropertyAssignment writes it before the property takes it, so a value from
		' an earlier date key is not reused.
		If dfi.TryGetValueForPropertyAssignment("LASTVALIDATIONATTEMPTDATE", DateTimeValueOrNull) Then
			LASTVALIDATIONATTEMPTDATE = DateTimeValueOrNull
		End If

		StringValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("VALIDATIONMESSAGE", StringValue) Then
			VALIDATIONMESSAGE = StringValue
		End If

		ObjectValueOrNull = Nothing
		dffv = Nothing
		' CERTIFICATIONDATA takes the same string-or-typed path as the dates: strings go through
		' DataListStringValueToInt, and other values are converted straight to Nullable(Of
		' Integer).
		If dfi.TryGetValue("CERTIFICATIONDATA", dffv) AndAlso dffv IsNot Nothing Then
			ObjectValueOrNull = dffv.Value
			If ObjectValueOrNull IsNot Nothing AndAlso ObjectValueOrNull IsNot DBNull.Value Then
				If TypeOf ObjectValueOrNull Is String Then
					CERTIFICATIONDATA = DataListUtility.DataListStringValueToInt(CType(ObjectValueOrNull, String))
				Else
					CERTIFICATIONDATA = CType(ObjectValueOrNull, Nullable(Of Integer))
				End If
			End If
		End If

		If dfi.TryGetValueForPropertyAssignment("NCOALASTSUBMITDATE", DateTimeValueOrNull) Then
			NCOALASTSUBMITDATE = DateTimeValueOrNull
		End If

		StringValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("NCOARETURN", StringValue) Then
			NCOARETURN = StringValue
		End If

		StringValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("NCOAFOOTNOTE", StringValue) Then
			NCOAFOOTNOTE = StringValue
		End If

		StringValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("NCOADPVFOOTNOTE", StringValue) Then
			NCOADPVFOOTNOTE = StringValue
		End If

		ObjectValueOrNull = Nothing
		dffv = Nothing
		' NCOAMOVEDATE is parsed from its string form by DataListStringValueToFuzzyDate; a value
		' already of type FuzzyDate is cast directly.
		If dfi.TryGetValue("NCOAMOVEDATE", dffv) AndAlso dffv IsNot Nothing Then
			ObjectValueOrNull = dffv.Value
			If ObjectValueOrNull IsNot Nothing AndAlso ObjectValueOrNull IsNot DBNull.Value Then
				If TypeOf ObjectValueOrNull Is String Then
					NCOAMOVEDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(ObjectValueOrNull, String))
				Else
					NCOAMOVEDATE = CType(ObjectValueOrNull, FuzzyDate)
				End If
			End If
		End If

		BooleanValue = False
		If dfi.TryGetValueForPropertyAssignment("NCOADMASUPPRESSION", BooleanValue) Then
			NCOADMASUPPRESSION = BooleanValue
		End If

		StringValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("NCOAMAILGRADE", StringValue) Then
			NCOAMAILGRADE = StringValue
		End If

		ObjectValueOrNull = Nothing
		dffv = Nothing
		' Builds the ZIPLOOKUPCOUNTRIES array from the field's child item list, keeping the
		' incoming order, with one ZIPLOOKUPCOUNTRIES_DATAITEM per child; an empty list gives a
		' zero-length array, while a missing key or null Items leaves the old array in place.
		If dfi.TryGetValue("ZIPLOOKUPCOUNTRIES", dffv) AndAlso dffv IsNot Nothing Then
			ObjectValueOrNull = dffv.Value
			If ObjectValueOrNull IsNot Nothing AndAlso ObjectValueOrNull IsNot DBNull.Value Then
				' Items is reached through late binding on an Object, which needs Option Strict
				' Off; a value with no Items member throws MissingMemberException at run time.
				ObjectValueOrNull = ObjectValueOrNull.Items
				If ObjectValueOrNull IsNot Nothing Then
					Dim _items As New System.Collections.Generic.List(Of AddressEditForm4Data.ZIPLOOKUPCOUNTRIES_DATAITEM)
					' Every child must be a DataFormItem, since For Each casts each element to
					' that type and throws InvalidCastException on any other.
					For Each _dfi As XmlTypes.DataForms.DataFormItem In DirectCast(ObjectValueOrNull, System.Collections.IEnumerable)
						Dim _dataitem As New AddressEditForm4Data.ZIPLOOKUPCOUNTRIES_DATAITEM
						_dataitem.SetValues(_dfi)
						_items.Add(_dataitem)
					Next
					ObjectValueOrNull = _items.ToArray()
					ZIPLOOKUPCOUNTRIES = DirectCast(ObjectValueOrNull, ZIPLOOKUPCOUNTRIES_DATAITEM())
				End If
			End If
		End If

		ObjectValueOrNull = Nothing
		dffv = Nothing
		' Same pattern as ZIPLOOKUPCOUNTRIES: each child item becomes one
		' VALIDATIONCOUNTRIES_DATAITEM, in order.
		If dfi.TryGetValue("VALIDATIONCOUNTRIES", dffv) AndAlso dffv IsNot Nothing Then
			ObjectValueOrNull = dffv.Value
			If ObjectValueOrNull IsNot Nothing AndAlso ObjectValueOrNull IsNot DBNull.Value Then
				ObjectValueOrNull = ObjectValueOrNull.Items
				If ObjectValueOrNull IsNot Nothing Then
					Dim _items As New System.Collections.Generic.List(Of AddressEditForm4Data.VALIDATIONCOUNTRIES_DATAITEM)
					For Each _dfi As XmlTypes.DataForms.DataFormItem In DirectCast(ObjectValueOrNull, System.Collections.IEnumerable)
						Dim _dataitem As New AddressEditForm4Data.VALIDATIONCOUNTRIES_DATAITEM
						_dataitem.SetValues(_dfi)
						_items.Add(_dataitem)
					Next
					ObjectValueOrNull = _items.ToArray()
					VALIDATIONCOUNTRIES = DirectCast(ObjectValueOrNull, VALIDATIONCOUNTRIES_DATAITEM())
				End If
			End If
		End If

		BooleanValue = False
		If dfi.TryGetValueForPropertyAssignment("UPDATECONTACTS", BooleanValue) Then
			UPDATECONTACTS = BooleanValue
		End If

		BooleanValue = False
		If dfi.TryGetValueForPropertyAssignment("HASCONTACTS", BooleanValue) Then
			HASCONTACTS = BooleanValue
		End If

		GuidValue = System.Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("DONOTMAILREASONCODEID", GuidValue) Then
			DONOTMAILREASONCODEID = GuidValue
		End If

		BooleanValue = False
		If dfi.TryGetValueForPropertyAssignment("ISHOUSEHOLD", BooleanValue) Then
			ISHOUSEHOLD = BooleanValue
		End If

		BooleanValue = False
		If dfi.TryGetValueForPropertyAssignment("ISHOUSEHOLDMEMBER", BooleanValue) Then
			ISHOUSEHOLDMEMBER = BooleanValue
		End If

		BooleanValue = False
		If dfi.TryGetValueForPropertyAssignment("UPDATEMATCHINGHOUSEHOLDADDRESSES", BooleanValue) Then
			UPDATEMATCHINGHOUSEHOLDADDRESSES = BooleanValue
		End If

		ObjectValueOrNull = Nothing
		dffv = Nothing
		' Same pattern again for MATCHINGHOUSEHOLDMEMBERS, yielding one row per matching member
		' item.
		If dfi.TryGetValue("MATCHINGHOUSEHOLDMEMBERS", dffv) AndAlso dffv IsNot Nothing Then
			ObjectValueOrNull = dffv.Value
			If ObjectValueOrNull IsNot Nothing AndAlso ObjectValueOrNull IsNot DBNull.Value Then
				ObjectValueOrNull = ObjectValueOrNull.Items
				If ObjectValueOrNull IsNot Nothing Then
					Dim _items As New System.Collections.Generic.List(Of AddressEditForm4Data.MATCHINGHOUSEHOLDMEMBERS_DATAITEM)
					For Each _dfi As XmlTypes.DataForms.DataFormItem In DirectCast(ObjectValueOrNull, System.Collections.IEnumerable)
						Dim _dataitem As New AddressEditForm4Data.MATCHINGHOUSEHOLDMEMBERS_DATAITEM
						_dataitem.SetValues(_dfi)
						_items.Add(_dataitem)
					Next
					ObjectValueOrNull = _items.ToArray()
					MATCHINGHOUSEHOLDMEMBERS = DirectCast(ObjectValueOrNull, MATCHINGHOUSEHOLDMEMBERS_DATAITEM())
				End If
			End If
		End If

		If dfi.TryGetValueForPropertyAssignment("HISTORICALSTARTDATE", DateTimeValueOrNull) Then
			HISTORICALSTARTDATE = DateTimeValueOrNull
		End If

		If dfi.TryGetValueForPropertyAssignment("HISTORICALENDDATE", DateTimeValueOrNull) Then
			HISTORICALENDDATE = DateTimeValueOrNull
		End If

		If dfi.TryGetValueForPropertyAssignment("DATEADDED", DateTimeValueOrNull) Then
			DATEADDED = DateTimeValueOrNull
		End If

		StringValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("INFOSOURCECOMMENTS", StringValue) Then
			INFOSOURCECOMMENTS = StringValue
		End If

		BooleanValue = False
		If dfi.TryGetValueForPropertyAssignment("ISCONFIDENTIAL", BooleanValue) Then
			ISCONFIDENTIAL = BooleanValue
		End If

		GuidValue = System.Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("CONSTITUENTDATAREVIEWROLLBACKREASONID", GuidValue) Then
			CONSTITUENTDATAREVIEWROLLBACKREASONID = GuidValue
		End If

		BooleanValue = False
		If dfi.TryGetValueForPropertyAssignment("FORCEDPRIMARY", BooleanValue) Then
			FORCEDPRIMARY = BooleanValue
		End If

		BooleanValue = False
		If dfi.TryGetValueForPropertyAssignment("CANEDITPRIMARY", BooleanValue) Then
			CANEDITPRIMARY = BooleanValue
		End If

		StringValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("INVALIDFIELDS", StringValue) Then
			INVALIDFIELDS = StringValue
		End If

		ObjectValueOrNull = Nothing
		dffv = Nothing
		' A string such as "1" is parsed to 1 and cast to the enum, giving Web_Forms; the cast
		' does not check the range, so "7" yields an ORIGINCODEVALUES holding 7 rather than an
		' error.
		If dfi.TryGetValue("ORIGINCODE", dffv) AndAlso dffv IsNot Nothing Then
			ObjectValueOrNull = dffv.Value
			If ObjectValueOrNull IsNot Nothing AndAlso ObjectValueOrNull IsNot DBNull.Value Then
				If TypeOf ObjectValueOrNull Is String Then
					ORIGINCODE = CType(DataListUtility.DataListStringValueToInt(CType(ObjectValueOrNull, String)), AddressEditForm4Data.ORIGINCODEVALUES)
				Else
					ORIGINCODE = CType(ObjectValueOrNull, AddressEditForm4Data.ORIGINCODEVALUES)
				End If
			End If
		End If
	End Sub

	''' <summary>
	''' Writes 32 keys, all editable inputs; every list, NCOA, household and other load-only field
	''' is left out, so a round trip through SetValues and this method drops them.
	''' </summary>
	Private Function BuildDataFormItemForSave() As XmlTypes.DataForms.DataFormItem
		Dim dfi As New XmlTypes.DataForms.DataFormItem
		' Assigning a Nullable with no value to an Object boxes it as Nothing, which lets
		' SetValueIfNotNull skip it: DONOTMAIL = Nothing omits the key, while DONOTMAIL = True
		' writes a boxed True.
		Dim _xvalue As Object = Nothing

		_xvalue = ADDRESSTYPECODEID
		dfi.SetValueIfNotNull("ADDRESSTYPECODEID", _xvalue)

		_xvalue = ADDRESSBLOCK
		dfi.SetValueIfNotNull("ADDRESSBLOCK", _xvalue)

		_xvalue = CITY
		dfi.SetValueIfNotNull("CITY", _xvalue)

		_xvalue = STATEID
		dfi.SetValueIfNotNull("STATEID", _xvalue)

		_xvalue = POSTCODE
		dfi.SetValueIfNotNull("POSTCODE", _xvalue)

		_xvalue = COUNTRYID
		dfi.SetValueIfNotNull("COUNTRYID", _xvalue)

		_xvalue = CART
		dfi.SetValueIfNotNull("CART", _xvalue)

		_xvalue = DPC
		dfi.SetValueIfNotNull("DPC", _xvalue)

		_xvalue = LOT
		dfi.SetValueIfNotNull("LOT", _xvalue)

		' The dates are written as the strings from ToStorageString, the same form
		' DataListStringValueToMonthDay reads back in SetValues.
		_xvalue = STARTDATE.ToStorageString()
		dfi.SetValueIfNotNull("STARTDATE", _xvalue)

		_xvalue = ENDDATE.ToStorageString()
		dfi.SetValueIfNotNull("ENDDATE", _xvalue)

		_xvalue = [PRIMARY]
		dfi.SetValueIfNotNull("PRIMARY", _xvalue)

		_xvalue = DONOTMAIL
		dfi.SetValueIfNotNull("DONOTMAIL", _xvalue)

		_xvalue = OMITFROMVALIDATION
		dfi.SetValueIfNotNull("OMITFROMVALIDATION", _xvalue)

		_xvalue = COUNTYCODEID
		dfi.SetValueIfNotNull("COUNTYCODEID", _xvalue)

		_xvalue = CONGRESSIONALDISTRICTCODEID
		dfi.SetValueIfNotNull("CONGRESSIONALDISTRICTCODEID", _xvalue)

		_xvalue = STATEHOUSEDISTRICTCODEID
		dfi.SetValueIfNotNull("STATEHOUSEDISTRICTCODEID", _xvalue)

		_xvalue = STATESENATEDISTRICTCODEID
		dfi.SetValueIfNotNull("STATESENATEDISTRICTCODEID", _xvalue)

		_xvalue = LOCALPRECINCTCODEID
		dfi.SetValueIfNotNull("LOCALPRECINCTCODEID", _xvalue)

		_xvalue = INFOSOURCECODEID
		dfi.SetValueIfNotNull("INFOSOURCECODEID", _xvalue)

		_xvalue = REGIONCODEID
		dfi.SetValueIfNotNull("REGIONCODEID", _xvalue)

		' LASTVALIDATIONATTEMPTDATE, VALIDATIONMESSAGE and CERTIFICATIONDATA are sent back, unlike
		' the NCOA results loaded next to them.
		_xvalue = LASTVALIDATIONATTEMPTDATE
		dfi.SetValueIfNotNull("LASTVALIDATIONATTEMPTDATE", _xvalue)

		_xvalue = VALIDATIONMESSAGE
		dfi.SetValueIfNotNull("VALIDATIONMESSAGE", _xvalue)

		_xvalue = CERTIFICATIONDATA
		dfi.SetValueIfNotNull("CERTIFICATIONDATA", _xvalue)

		_xvalue = UPDATECONTACTS
		dfi.SetValueIfNotNull("UPDATECONTACTS", _xvalue)

		_xvalue = DONOTMAILREASONCODEID
		dfi.SetValueIfNotNull("DONOTMAILREASONCODEID", _xvalue)

		_xvalue = UPDATEMATCHINGHOUSEHOLDADDRESSES
		dfi.SetValueIfNotNull("UPDATEMATCHINGHOUSEHOLDADDRESSES", _xvalue)

		_xvalue = HISTORICALSTARTDATE
		dfi.SetValueIfNotNull("HISTORICALSTARTDATE", _xvalue)

		_xvalue = HISTORICALENDDATE
		dfi.SetValueIfNotNull("HISTORICALENDDATE", _xvalue)

		_xvalue = INFOSOURCECOMMENTS
		dfi.SetValueIfNotNull("INFOSOURCECOMMENTS", _xvalue)

		_xvalue = ISCONFIDENTIAL
		dfi.SetValueIfNotNull("ISCONFIDENTIAL", _xvalue)

		_xvalue = CONSTITUENTDATAREVIEWROLLBACKREASONID
		dfi.SetValueIfNotNull("CONSTITUENTDATAREVIEWROLLBACKREASONID", _xvalue)
		Return dfi
	End Function

	''' <summary>
	''' Public route into SetValues, with the same merge behaviour: keys missing from dataFormItem
	''' leave the current values as they are.
	''' </summary>
	Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As XmlTypes.DataForms.DataFormItem)
		SetValues(dataFormItem)
	End Sub

	''' <summary>
	''' One row of the ZIPLOOKUPCOUNTRIES list, pairing a country ID with its name; rows are made
	''' only by the outer SetValues.
	''' </summary>
	Public NotInheritable Class ZIPLOOKUPCOUNTRIES_DATAITEM

		Private _COUNTRYID As Nullable(Of System.Guid)
		Private _COUNTRYNAME As String

		Public Property COUNTRYID() As Nullable(Of System.Guid)
			Get
				Return _COUNTRYID
			End Get
			Set(value As Nullable(Of System.Guid))
				_COUNTRYID = value
			End Set
		End Property

		Public Property COUNTRYNAME() As String
			Get
				Return _COUNTRYNAME
			End Get
			Set(value As String)
				_COUNTRYNAME = value
			End Set
		End Property

		''' <summary>
		''' The locals reuse the field names and shadow them, so the assignments below go through
		''' the property setters; a local Guid set to Nothing starts as Guid.Empty, but the property
		''' only takes it when the key is found.
		''' </summary>
		Friend Sub SetValues(dfi As XmlTypes.DataForms.DataFormItem)
			Dim ObjectValueOrNull As Object = Nothing
			Dim dffv As XmlTypes.DataForms.DataFormFieldValue = Nothing
			Dim _COUNTRYID As System.Guid = Nothing
			Dim _COUNTRYNAME As String = Nothing

			If dfi.TryGetValueForPropertyAssignment("COUNTRYID", _COUNTRYID) Then
				COUNTRYID = _COUNTRYID
			End If

			If dfi.TryGetValueForPropertyAssignment("COUNTRYNAME", _COUNTRYNAME) Then
				COUNTRYNAME = _COUNTRYNAME
			End If

		End Sub

		''' <summary>
		''' Mirrors SetValues for one row, leaving out either key whose value is Nothing.
		''' </summary>
		Friend Function BuildDataFormItemForSave() As XmlTypes.DataForms.DataFormItem
			Dim dfi As New XmlTypes.DataForms.DataFormItem
			Dim _xvalue As Object = Nothing

			_xvalue = COUNTRYID
			dfi.SetValueIfNotNull("COUNTRYID", _xvalue)

			_xvalue = COUNTRYNAME
			dfi.SetValueIfNotNull("COUNTRYNAME", _xvalue)

			Return dfi
		End Function

	End Class

	''' <summary>
	''' One row of the VALIDATIONCOUNTRIES list: a country ID and a BROWSABLE flag, each Nothing
	''' until its key is read.
	''' </summary>
	Public NotInheritable Class VALIDATIONCOUNTRIES_DATAITEM

		Private _COUNTRYID As Nullable(Of System.Guid)
		Private _BROWSABLE As Nullable(Of Boolean)

		Public Property COUNTRYID() As Nullable(Of System.Guid)
			Get
				Return _COUNTRYID
			End Get
			Set(value As Nullable(Of System.Guid))
				_COUNTRYID = value
			End Set
		End Property

		Public Property BROWSABLE() As Nullable(Of Boolean)
			Get
				Return _BROWSABLE
			End Get
			Set(value As Nullable(Of Boolean))
				_BROWSABLE = value
			End Set
		End Property

		Friend Sub SetValues(dfi As XmlTypes.DataForms.DataFormItem)
			Dim ObjectValueOrNull As Object = Nothing
			Dim dffv As XmlTypes.DataForms.DataFormFieldValue = Nothing
			Dim _COUNTRYID As System.Guid = Nothing
			' Setting a Boolean to Nothing gives False; BROWSABLE still stays Nothing unless the
			' key is present.
			Dim _BROWSABLE As Boolean = Nothing

			If dfi.TryGetValueForPropertyAssignment("COUNTRYID", _COUNTRYID) Then
				COUNTRYID = _COUNTRYID
			End If

			If dfi.TryGetValueForPropertyAssignment("BROWSABLE", _BROWSABLE) Then
				BROWSABLE = _BROWSABLE
			End If

		End Sub

		''' <summary>
		''' Builds one row item with the same skip-on-Nothing rule as the outer save.
		''' </summary>
		Friend Function BuildDataFormItemForSave() As XmlTypes.DataForms.DataFormItem
			Dim dfi As New XmlTypes.DataForms.DataFormItem
			Dim _xvalue As Object = Nothing

			_xvalue = COUNTRYID
			dfi.SetValueIfNotNull("COUNTRYID", _xvalue)

			_xvalue = BROWSABLE
			dfi.SetValueIfNotNull("BROWSABLE", _xvalue)

			Return dfi
		End Function

	End Class

	''' <summary>
	''' One row of the MATCHINGHOUSEHOLDMEMBERS list: a constituent ID, a name and a relationship
	''' text.
	''' </summary>
	Public NotInheritable Class MATCHINGHOUSEHOLDMEMBERS_DATAITEM

		Private _CONSTITUENTID As Nullable(Of System.Guid)
		Private _NAME As String
		Private _RELATIONSHIPTOPRIMARY As String

		Public Property CONSTITUENTID() As Nullable(Of System.Guid)
			Get
				Return _CONSTITUENTID
			End Get
			Set(value As Nullable(Of System.Guid))
				_CONSTITUENTID = value
			End Set
		End Property

		Public Property NAME() As String
			Get
				Return _NAME
			End Get
			Set(value As String)
				_NAME = value
			End Set
		End Property

		Public Property RELATIONSHIPTOPRIMARY() As String
			Get
				Return _RELATIONSHIPTOPRIMARY
			End Get
			Set(value As String)
				_RELATIONSHIPTOPRIMARY = value
			End Set
		End Property

		''' <summary>
		''' Each of the three keys is read on its own, so a row whose item lacks NAME still gets its
		''' CONSTITUENTID and RELATIONSHIPTOPRIMARY.
		''' </summary>
		Friend Sub SetValues(dfi As XmlTypes.DataForms.DataFormItem)
			Dim ObjectValueOrNull As Object = Nothing
			Dim dffv As XmlTypes.DataForms.DataFormFieldValue = Nothing
			Dim _CONSTITUENTID As System.Guid = Nothing
			Dim _NAME As String = Nothing
			Dim _RELATIONSHIPTOPRIMARY As String = Nothing

			If dfi.TryGetValueForPropertyAssignment("CONSTITUENTID", _CONSTITUENTID) Then
				CONSTITUENTID = _CONSTITUENTID
			End If

			If dfi.TryGetValueForPropertyAssignment("NAME", _NAME) Then
				NAME = _NAME
			End If

			If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPTOPRIMARY", _RELATIONSHIPTOPRIMARY) Then
				RELATIONSHIPTOPRIMARY = _RELATIONSHIPTOPRIMARY
			End If

		End Sub

		''' <summary>
		''' Writes only the non-Nothing members of this row, in the same key names SetValues reads.
		''' </summary>
		Friend Function BuildDataFormItemForSave() As XmlTypes.DataForms.DataFormItem
			Dim dfi As New XmlTypes.DataForms.DataFormItem
			Dim _xvalue As Object = Nothing

			_xvalue = CONSTITUENTID
			dfi.SetValueIfNotNull("CONSTITUENTID", _xvalue)

			_xvalue = NAME
			dfi.SetValueIfNotNull("NAME", _xvalue)

			_xvalue = RELATIONSHIPTOPRIMARY
			dfi.SetValueIfNotNull("RELATIONSHIPTOPRIMARY", _xvalue)

			Return dfi
		End Function

	End Class

	''' <summary>
	''' Values are stored as Integer and parsed from strings in SetValues; the explicit numbers 0
	''' and 1 are what incoming data must match, so renumbering them would change how loaded values
	''' map.
	''' </summary>
	Public Enum ORIGINCODEVALUES As Integer
		User = 0
		Web_Forms = 1
	End Enum
End Class

End Namespace

' Carries the values of an address add form to and from a DataFormItem whose fields are keyed by
' upper-case names. Loading goes through SetValues, which two of the constructors and
' SetValuesFromDataFormItem call. It copies each field the item holds onto the matching property
' and leaves absent fields at their current values. Saving goes through ToDataFormItem, which
' builds a new item from a subset of the properties. Two nested row classes map the elements of
' the two collection fields in the same way. The enumeration gives ORIGINCODE its named values.
Imports Eltelix.DorveTec.WebAPI
Imports System.CodeDom.Compiler

Namespace AddForms.Address
	''' <summary>
	''' Sealed, so the load and save mapping below is all the conversion it adds to AddFormData. Its
	''' state is a flat set of nullable properties plus two arrays of row objects, and no setter
	''' checks or transforms the value it receives.
	''' </summary>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class AddressAddForm2Data
		Inherits AddFormData

		#Region "Constructors"
		''' <summary>
		''' Leaves every property at its declared initial value, for example DONOTMAIL False,
		''' ORIGINCODE User and the arrays Nothing.
		''' </summary>
		Public Sub New()
			MyBase.New
		End Sub
		
		''' <summary>
		''' Builds the data from a form load reply. When either the reply or its DataFormItem is
		''' Nothing, no values are copied and every property keeps its initial value. No MyBase call
		''' is written here, so VB runs the base parameterless constructor implicitly.
		''' </summary>
		Friend Sub New(ByVal reply As ServiceProxy.DataFormLoadReply, ByVal request As ServiceProxy.DataFormLoadRequest)
			If reply Is Nothing = False AndAlso reply.DataFormItem Is Nothing = False Then
				SetValues(reply.DataFormItem)
			End If
		End Sub
		
		''' <summary>
		''' Loads from an already parsed item. A Nothing item is tolerated because SetValues returns
		''' at once and the initial values stay.
		''' </summary>
		Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			MyBase.New()
			
			SetValues(dfi)
		End Sub
		
		Public Sub New(ByVal dataFormItemXml as String)
			MyBase.New()
			
			' Delegates to the base class overload that takes the item as XML text, so how that
			' text becomes property values is decided there rather than in this class.
			MyBase.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub
		#End Region 'Constructors
		
		#Region "Properties"
		''' <summary>
		''' Returns the fixed spec ID of AddressAddForm2 rather than anything stored on the
		''' instance, so every AddressAddForm2Data reports the same ID whatever values it holds.
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID As System.Guid
			Get
				Return AddressAddForm2.SpecId
			End Get
		End Property
		
		Public Property ADDRESSTYPECODEID As System.Nullable(Of Guid)
			Get
				Return _ADDRESSTYPECODEID
			End Get
			Set(ByVal Value As System.Nullable(Of Guid))
				_ADDRESSTYPECODEID = Value
			End Set
		End Property
		Private _ADDRESSTYPECODEID As System.Nullable(Of Guid)
		
		Public Property ADDRESSBLOCK As String
			Get
				Return _ADDRESSBLOCK
			End Get
			Set(ByVal Value As String)
				_ADDRESSBLOCK = Value
			End Set
		End Property
		Private _ADDRESSBLOCK As String
		
		Public Property CITY As String
			Get
				Return _CITY
			End Get
			Set(ByVal Value As String)
				_CITY = Value
			End Set
		End Property
		Private _CITY As String
		
		Public Property STATEID As System.Nullable(Of Guid)
			Get
				Return _STATEID
			End Get
			Set(ByVal Value As System.Nullable(Of Guid))
				_STATEID = Value
			End Set
		End Property
		Private _STATEID As System.Nullable(Of Guid)
		
		Public Property POSTCODE As String
			Get
				Return _POSTCODE
			End Get
			Set(ByVal Value As String)
				_POSTCODE = Value
			End Set
		End Property
		Private _POSTCODE As String
		
		Public Property COUNTRYID As System.Nullable(Of Guid)
			Get
				Return _COUNTRYID
			End Get
			Set(ByVal Value As System.Nullable(Of Guid))
				_COUNTRYID = Value
			End Set
		End Property
		Private _COUNTRYID As System.Nullable(Of Guid)
		
		''' <summary>
		''' The Boolean properties declared with = False start as False rather than Nothing, so a
		''' fresh instance that is saved passes False for them. The Boolean properties with explicit
		''' backing fields, such as ISHOUSEHOLD, start as Nothing instead.
		''' </summary>
		Public Property DONOTMAIL As System.Nullable(Of Boolean) = False
		
		Public Property CART As String
			Get
				Return _CART
			End Get
			Set(ByVal Value As String)
				_CART = Value
			End Set
		End Property
		Private _CART As String
		
		Public Property LOT As String
			Get
				Return _LOT
			End Get
			Set(ByVal Value As String)
				_LOT = Value
			End Set
		End Property
		Private _LOT As String
		
		Public Property DPC As String
			Get
				Return _DPC
			End Get
			Set(ByVal Value As String)
				_DPC = Value
			End Set
		End Property
		Private _DPC As String
		
		''' <summary>
		''' STARTDATE and ENDDATE start from the string "0000" converted to MonthDay. Because the
		''' save path calls ToStorageString on both unconditionally, a storage string is produced
		''' for them even when they were never set.
		''' </summary>
		Public Property STARTDATE As MonthDay = "0000"
		
		Public Property ENDDATE As MonthDay = "0000"
		
		Public Property PRIMARY As System.Nullable(Of Boolean) = False
		
		Public Property HISTORICALSTARTDATE As System.Nullable(Of DateTime)
		
		Public Property RECENTMOVE As System.Nullable(Of Boolean) = False
		
		Public Property OLDADDRESSID As System.Nullable(Of Guid)
			Get
				Return _OLDADDRESSID
			End Get
			Set(ByVal Value As System.Nullable(Of Guid))
				_OLDADDRESSID = Value
			End Set
		End Property
		Private _OLDADDRESSID As System.Nullable(Of Guid)
		
		Public Property SPOUSENAME As String
			Get
				Return _SPOUSENAME
			End Get
			Set(ByVal Value As String)
				_SPOUSENAME = Value
			End Set
		End Property
		Private _SPOUSENAME As String
		
		Public Property UPDATEMATCHINGSPOUSEADDRESSES As System.Nullable(Of Boolean) = False
		
		Public Property OMITFROMVALIDATION As System.Nullable(Of Boolean) = False
		
		Public Property COUNTYCODEID As System.Nullable(Of Guid)
			Get
				Return _COUNTYCODEID
			End Get
			Set(ByVal Value As System.Nullable(Of Guid))
				_COUNTYCODEID = Value
			End Set
		End Property
		Private _COUNTYCODEID As System.Nullable(Of Guid)
		
		Public Property CONGRESSIONALDISTRICTCODEID As System.Nullable(Of Guid)
			Get
				Return _CONGRESSIONALDISTRICTCODEID
			End Get
			Set(ByVal Value As System.Nullable(Of Guid))
				_CONGRESSIONALDISTRICTCODEID = Value
			End Set
		End Property
		Private _CONGRESSIONALDISTRICTCODEID As System.Nullable(Of Guid)
		
		Public Property STATEHOUSEDISTRICTCODEID As System.Nullable(Of Guid)
			Get
				Return _STATEHOUSEDISTRICTCODEID
			End Get
			Set(ByVal Value As System.Nullable(Of Guid))
				_STATEHOUSEDISTRICTCODEID = Value
			End Set
		End Property
		Private _STATEHOUSEDISTRICTCODEID As System.Nullable(Of Guid)
		
		Public Property STATESENATEDISTRICTCODEID As System.Nullable(Of Guid)
			Get
				Return _STATESENATEDISTRICTCODEID
			End Get
			Set(ByVal Value As System.Nullable(Of Guid))
				_STATESENATEDISTRICTCODEID = Value
			End Set
		End Property
		Private _STATESENATEDISTRICTCODEID As System.Nullable(Of Guid)
		
		Public Property LOCALPRECINCTCODEID As System.Nullable(Of Guid)
			Get
				Return _LOCALPRECINCTCODEID
			End Get
			Set(ByVal Value As System.Nullable(Of Guid))
				_LOCALPRECINCTCODEID = Value
			End Set
		End Property
		Private _LOCALPRECINCTCODEID As System.Nullable(Of Guid)
		
		Public Property INFOSOURCECODEID As System.Nullable(Of Guid)
			Get
				Return _INFOSOURCECODEID
			End Get
			Set(ByVal Value As System.Nullable(Of Guid))
				_INFOSOURCECODEID = Value
			End Set
		End Property
		Private _INFOSOURCECODEID As System.Nullable(Of Guid)
		
		Public Property REGIONCODEID As System.Nullable(Of Guid)
			Get
				Return _REGIONCODEID
			End Get
			Set(ByVal Value As System.Nullable(Of Guid))
				_REGIONCODEID = Value
			End Set
		End Property
		Private _REGIONCODEID As System.Nullable(Of Guid)
		
		Public Property LASTVALIDATIONATTEMPTDATE As System.Nullable(Of DateTime)
			Get
				Return _LASTVALIDATIONATTEMPTDATE
			End Get
			Set(ByVal Value As System.Nullable(Of DateTime))
				_LASTVALIDATIONATTEMPTDATE = Value
			End Set
		End Property
		Private _LASTVALIDATIONATTEMPTDATE As System.Nullable(Of DateTime)
		
		Public Property VALIDATIONMESSAGE As String
			Get
				Return _VALIDATIONMESSAGE
			End Get
			Set(ByVal Value As String)
				_VALIDATIONMESSAGE = Value
			End Set
		End Property
		Private _VALIDATIONMESSAGE As String
		
		''' <summary>
		''' Starts at 0 rather than Nothing, so a fresh instance passes 0 when saved.
		''' </summary>
		Public Property CERTIFICATIONDATA As System.Nullable(Of Integer) = 0
		
		''' <summary>
		''' Public array field rather than a property. It stays Nothing until SetValues finds
		''' ZIPLOOKUPCOUNTRIES items, and it is then replaced wholesale with a new array, not
		''' merged.
		''' </summary>
		Public ZIPLOOKUPCOUNTRIES As ZIPLOOKUPCOUNTRIES_DATAITEM()
		
		Public Property ISHOUSEHOLD As System.Nullable(Of Boolean)
			Get
				Return _ISHOUSEHOLD
			End Get
			Set(ByVal Value As System.Nullable(Of Boolean))
				_ISHOUSEHOLD = Value
			End Set
		End Property
		Private _ISHOUSEHOLD As System.Nullable(Of Boolean)
		
		Public Property ISHOUSEHOLDMEMBER As System.Nullable(Of Boolean)
			Get
				Return _ISHOUSEHOLDMEMBER
			End Get
			Set(ByVal Value As System.Nullable(Of Boolean))
				_ISHOUSEHOLDMEMBER = Value
			End Set
		End Property
		Private _ISHOUSEHOLDMEMBER As System.Nullable(Of Boolean)
		
		Public Property UPDATEMATCHINGHOUSEHOLDADDRESSES As System.Nullable(Of Boolean)
			Get
				Return _UPDATEMATCHINGHOUSEHOLDADDRESSES
			End Get
			Set(ByVal Value As System.Nullable(Of Boolean))
				_UPDATEMATCHINGHOUSEHOLDADDRESSES = Value
			End Set
		End Property
		Private _UPDATEMATCHINGHOUSEHOLDADDRESSES As System.Nullable(Of Boolean)
		
		''' <summary>
		''' Same lifecycle as ZIPLOOKUPCOUNTRIES: Nothing until loaded, then replaced by a fresh
		''' array of VALIDATIONCOUNTRIES_DATAITEM rows.
		''' </summary>
		Public VALIDATIONCOUNTRIES As VALIDATIONCOUNTRIES_DATAITEM()
		
		Public Property DONOTMAILREASONCODEID As System.Nullable(Of Guid)
			Get
				Return _DONOTMAILREASONCODEID
			End Get
			Set(ByVal Value As System.Nullable(Of Guid))
				_DONOTMAILREASONCODEID = Value
			End Set
		End Property
		Private _DONOTMAILREASONCODEID As System.Nullable(Of Guid)
		
		Public Property INFOSOURCECOMMENTS As String
			Get
				Return _INFOSOURCECOMMENTS
			End Get
			Set(ByVal Value As String)
				_INFOSOURCECOMMENTS = Value
			End Set
		End Property
		Private _INFOSOURCECOMMENTS As String
		
		Public Property ISCONFIDENTIAL As System.Nullable(Of Boolean) = False
		
		Public Property CONSTITUENTDATAREVIEWROLLBACKREASONID As System.Nullable(Of Guid)
			Get
				Return _CONSTITUENTDATAREVIEWROLLBACKREASONID
			End Get
			Set(ByVal Value As System.Nullable(Of Guid))
				_CONSTITUENTDATAREVIEWROLLBACKREASONID = Value
			End Set
		End Property
		Private _CONSTITUENTDATAREVIEWROLLBACKREASONID As System.Nullable(Of Guid)
		
		Public Property FORCEDPRIMARY As System.Nullable(Of Boolean)
			Get
				Return _FORCEDPRIMARY
			End Get
			Set(ByVal Value As System.Nullable(Of Boolean))
				_FORCEDPRIMARY = Value
			End Set
		End Property
		Private _FORCEDPRIMARY As System.Nullable(Of Boolean)
		
		Public Property CANEDITPRIMARY As System.Nullable(Of Boolean)
			Get
				Return _CANEDITPRIMARY
			End Get
			Set(ByVal Value As System.Nullable(Of Boolean))
				_CANEDITPRIMARY = Value
			End Set
		End Property
		Private _CANEDITPRIMARY As System.Nullable(Of Boolean)
		
		Public Property INVALIDFIELDS As String
			Get
				Return _INVALIDFIELDS
			End Get
			Set(ByVal Value As String)
				_INVALIDFIELDS = Value
			End Set
		End Property
		Private _INVALIDFIELDS As String
		
		''' <summary>
		''' Defaults to User, whose underlying value is 0, so an item without an ORIGINCODE field
		''' leaves this as User.
		''' </summary>
		Public Property ORIGINCODE As ORIGINCODEVALUES = ORIGINCODEVALUES.User
		#End Region 'Properties
		
		#Region "Public Methods"
		''' <summary>
		''' Each call builds a new item from the current property values and nothing is cached, so
		''' later property changes need another call.
		''' </summary>
		Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Return BuildDataFormItemForSave()
		End Function
		
		''' <summary>
		''' Copies each field present in dfi onto the property of the same name, in declaration
		''' order. Missing fields leave their property untouched, so calling this on a loaded
		''' instance merges: an item holding only CITY changes CITY and keeps everything else.
		''' Simple fields go through TryGetValueForPropertyAssignment. Fields needing conversion or
		''' holding collections are read with TryGetValue and checked for Nothing and DBNull before
		''' use.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			If dfi Is Nothing Then Return
			
			Dim value As Object = Nothing
			Dim propertyValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
			' Shared buffer for the string fields. It is reset to Nothing before each lookup, so
			' each string field starts from an empty buffer rather than the previous field's
			' value.
			Dim filedName As String = Nothing
			
			'REM<PROPERTY_ASSIGNMENT_STATEMENTS>
			filedName = Nothing
			' Guid temporaries start as Nothing, which for a Guid means Guid.Empty. On success the
			' found Guid is wrapped into the nullable property, so a field loaded here holds a
			' Guid rather than Nothing.
			Dim GuidValueADDRESSTYPECODEID As Guid = Nothing
			If dfi.TryGetValueForPropertyAssignment("ADDRESSTYPECODEID", GuidValueADDRESSTYPECODEID) Then
				Me.ADDRESSTYPECODEID = GuidValueADDRESSTYPECODEID
			End If
			filedName = Nothing
			If dfi.TryGetValueForPropertyAssignment("ADDRESSBLOCK", filedName) Then
				Me.ADDRESSBLOCK = filedName
			End If
			filedName = Nothing
			If dfi.TryGetValueForPropertyAssignment("CITY", filedName) Then
				Me.CITY = filedName
			End If
			Dim GuidValueSTATEID As Guid = Nothing
			If dfi.TryGetValueForPropertyAssignment("STATEID", GuidValueSTATEID) Then
				Me.STATEID = GuidValueSTATEID
			End If
			value = Nothing
			propertyValue = Nothing
			' POSTCODE is read by hand rather than through TryGetValueForPropertyAssignment.
			' Nothing or DBNull leaves the property unchanged. Any other value goes through VB's
			' CType string conversion on both branches, so a boxed number 12345 becomes "12345".
			If dfi.TryGetValue("POSTCODE", propertyValue) Then
				If propertyValue Is Nothing = False Then
					value = propertyValue.Value
					If value Is Nothing = False AndAlso value Is DBNull.Value = False Then
						If TypeOf value Is String Then
							Me.POSTCODE = CType(value, String)
						Else
						
							Me.POSTCODE = CType(value, String)
						
						End If
					End If
				End If
			End If
			Dim GuidValueCOUNTRYID As Guid = Nothing
			If dfi.TryGetValueForPropertyAssignment("COUNTRYID", GuidValueCOUNTRYID) Then
				Me.COUNTRYID = GuidValueCOUNTRYID
			End If
			' Boolean temporaries start False and are copied only when the lookup succeeds, so a
			' DONOTMAIL absent from the item keeps its current value instead of being forced to
			' False.
			Dim BooleanValueDONOTMAIL As Boolean = False
			If dfi.TryGetValueForPropertyAssignment("DONOTMAIL", BooleanValueDONOTMAIL) Then
				Me.DONOTMAIL = BooleanValueDONOTMAIL
			End If
			filedName = Nothing
			If dfi.TryGetValueForPropertyAssignment("CART", filedName) Then
				Me.CART = filedName
			End If
			filedName = Nothing
			If dfi.TryGetValueForPropertyAssignment("LOT", filedName) Then
				Me.LOT = filedName
			End If
			filedName = Nothing
			If dfi.TryGetValueForPropertyAssignment("DPC", filedName) Then
				Me.DPC = filedName
			End If
			value = Nothing
			propertyValue = Nothing
			' A string value is parsed with DataListStringValueToMonthDay. Any other non-null
			' value must already be a boxed MonthDay, because DirectCast performs no conversion
			' and throws InvalidCastException for any other type.
			If dfi.TryGetValue("STARTDATE", propertyValue) Then
				If propertyValue Is Nothing = False Then
					value = propertyValue.Value
					If value Is Nothing = False AndAlso value Is DBNull.Value = False Then
						If TypeOf value Is String Then
							Me.STARTDATE = DataListUtility.DataListStringValueToMonthDay(CType(value, String))
						Else
							Me.STARTDATE = DirectCast(value, MonthDay)
						End If
					End If
				End If
			End If
			value = Nothing
			propertyValue = Nothing
			' Handled the same two ways as STARTDATE: a string is parsed, and anything else must
			' be a boxed MonthDay.
			If dfi.TryGetValue("ENDDATE", propertyValue) Then
				If propertyValue Is Nothing = False Then
					value = propertyValue.Value
					If value Is Nothing = False AndAlso value Is DBNull.Value = False Then
						If TypeOf value Is String Then
							Me.ENDDATE = DataListUtility.DataListStringValueToMonthDay(CType(value, String))
						Else
							Me.ENDDATE = DirectCast(value, MonthDay)
						End If
					End If
				End If
			End If
			Dim BooleanValuePRIMARY As Boolean = False
			If dfi.TryGetValueForPropertyAssignment("PRIMARY", BooleanValuePRIMARY) Then
				Me.PRIMARY = BooleanValuePRIMARY
			End If
			' Date temporaries are declared nullable, unlike the Guid and Boolean ones, so the
			' value passed back is assigned to the nullable property without wrapping.
			Dim DateTimeValueHISTORICALSTARTDATE As System.Nullable(Of DateTime) = Nothing
			If dfi.TryGetValueForPropertyAssignment("HISTORICALSTARTDATE", DateTimeValueHISTORICALSTARTDATE) Then
				Me.HISTORICALSTARTDATE = DateTimeValueHISTORICALSTARTDATE
			End If
			Dim BooleanValueRECENTMOVE As Boolean = False
			If dfi.TryGetValueForPropertyAssignment("RECENTMOVE", BooleanValueRECENTMOVE) Then
				Me.RECENTMOVE = BooleanValueRECENTMOVE
			End If
			Dim GuidValueOLDADDRESSID As Guid = Nothing
			If dfi.TryGetValueForPropertyAssignment("OLDADDRESSID", GuidValueOLDADDRESSID) Then
				Me.OLDADDRESSID = GuidValueOLDADDRESSID
			End If
			filedName = Nothing
			If dfi.TryGetValueForPropertyAssignment("SPOUSENAME", filedName) Then
				Me.SPOUSENAME = filedName
			End If
			Dim BooleanValueUPDATEMATCHINGSPOUSEADDRESSES As Boolean = False
			If dfi.TryGetValueForPropertyAssignment("UPDATEMATCHINGSPOUSEADDRESSES", BooleanValueUPDATEMATCHINGSPOUSEADDRESSES) Then
				Me.UPDATEMATCHINGSPOUSEADDRESSES = BooleanValueUPDATEMATCHINGSPOUSEADDRESSES
			End If
			Dim BooleanValueOMITFROMVALIDATION As Boolean = False
			If dfi.TryGetValueForPropertyAssignment("OMITFROMVALIDATION", BooleanValueOMITFROMVALIDATION) Then
				Me.OMITFROMVALIDATION = BooleanValueOMITFROMVALIDATION
			End If
			Dim GuidValueCOUNTYCODEID As Guid = Nothing
			If dfi.TryGetValueForPropertyAssignment("COUNTYCODEID", GuidValueCOUNTYCODEID) Then
				Me.COUNTYCODEID = GuidValueCOUNTYCODEID
			End If
			Dim GuidValueCONGRESSIONALDISTRICTCODEID As Guid = Nothing
			If dfi.TryGetValueForPropertyAssignment("CONGRESSIONALDISTRICTCODEID", GuidValueCONGRESSIONALDISTRICTCODEID) Then
				Me.CONGRESSIONALDISTRICTCODEID = GuidValueCONGRESSIONALDISTRICTCODEID
			End If
			Dim GuidValueSTATEHOUSEDISTRICTCODEID As Guid = Nothing
			If dfi.TryGetValueForPropertyAssignment("STATEHOUSEDISTRICTCODEID", GuidValueSTATEHOUSEDISTRICTCODEID) Then
				Me.STATEHOUSEDISTRICTCODEID = GuidValueSTATEHOUSEDISTRICTCODEID
			End If
			Dim GuidValueSTATESENATEDISTRICTCODEID As Guid = Nothing
			If dfi.TryGetValueForPropertyAssignment("STATESENATEDISTRICTCODEID", GuidValueSTATESENATEDISTRICTCODEID) Then
				Me.STATESENATEDISTRICTCODEID = GuidValueSTATESENATEDISTRICTCODEID
			End If
			Dim GuidValueLOCALPRECINCTCODEID As Guid = Nothing
			If dfi.TryGetValueForPropertyAssignment("LOCALPRECINCTCODEID", GuidValueLOCALPRECINCTCODEID) Then
				Me.LOCALPRECINCTCODEID = GuidValueLOCALPRECINCTCODEID
			End If
			Dim GuidValueINFOSOURCECODEID As Guid = Nothing
			If dfi.TryGetValueForPropertyAssignment("INFOSOURCECODEID", GuidValueINFOSOURCECODEID) Then
				Me.INFOSOURCECODEID = GuidValueINFOSOURCECODEID
			End If
			Dim GuidValueREGIONCODEID As Guid = Nothing
			If dfi.TryGetValueForPropertyAssignment("REGIONCODEID", GuidValueREGIONCODEID) Then
				Me.REGIONCODEID = GuidValueREGIONCODEID
			End If
			Dim DateTimeValueLASTVALIDATIONATTEMPTDATE As System.Nullable(Of DateTime) = Nothing
			If dfi.TryGetValueForPropertyAssignment("LASTVALIDATIONATTEMPTDATE", DateTimeValueLASTVALIDATIONATTEMPTDATE) Then
				Me.LASTVALIDATIONATTEMPTDATE = DateTimeValueLASTVALIDATIONATTEMPTDATE
			End If
			filedName = Nothing
			If dfi.TryGetValueForPropertyAssignment("VALIDATIONMESSAGE", filedName) Then
				Me.VALIDATIONMESSAGE = filedName
			End If
			value = Nothing
			propertyValue = Nothing
			' A string is parsed by DataListStringValueToInt. Otherwise the boxed value is unboxed
			' to Nullable(Of Int32), which accepts a boxed Integer, so 3 becomes 3. A boxed value
			' of another numeric type, such as Long, makes DirectCast throw.
			If dfi.TryGetValue("CERTIFICATIONDATA", propertyValue) Then
				If propertyValue Is Nothing = False Then
					value = propertyValue.Value
					If value Is Nothing = False AndAlso value Is DBNull.Value = False Then
						If TypeOf value Is String Then
							Me.CERTIFICATIONDATA = DataListUtility.DataListStringValueToInt(CType(value, String))
						Else
							Me.CERTIFICATIONDATA = DirectCast(value, System.Nullable(Of Int32))
						End If
					End If
				End If
			End If
			value = Nothing
			propertyValue = Nothing
			' Collection field. The field value's Items member is read by late binding, and each
			' element is treated as a DataFormItem and loaded into a new row through that row's
			' SetValues. The rows then replace ZIPLOOKUPCOUNTRIES as one array, so two items give
			' a two-element array in the same order. An empty Items collection yields an empty
			' array. A missing field, Nothing, DBNull or a Nothing Items value leaves the existing
			' array unchanged.
			If dfi.TryGetValue("ZIPLOOKUPCOUNTRIES", propertyValue) Then
				If propertyValue Is Nothing = False Then
					value = propertyValue.Value
					If value Is Nothing = False AndAlso value Is DBNull.Value = False Then
						value = value.Items
						If value Is Nothing = False Then
							Dim ZIPLOOKUPCOUNTRIESTarget As New List(Of ZIPLOOKUPCOUNTRIES_DATAITEM)
							For Each item As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In DirectCast(value, IEnumerable)
								Dim ZIPLOOKUPCOUNTRIESItem As New ZIPLOOKUPCOUNTRIES_DATAITEM()
								ZIPLOOKUPCOUNTRIESItem.SetValues(item)
								ZIPLOOKUPCOUNTRIESTarget.Add(ZIPLOOKUPCOUNTRIESItem)
							Next
							value = ZIPLOOKUPCOUNTRIESTarget.ToArray()
							Me.ZIPLOOKUPCOUNTRIES = DirectCast(value, ZIPLOOKUPCOUNTRIES_DATAITEM())
						End If
					End If
				End If
			End If
			Dim BooleanValueISHOUSEHOLD As Boolean = False
			If dfi.TryGetValueForPropertyAssignment("ISHOUSEHOLD", BooleanValueISHOUSEHOLD) Then
				Me.ISHOUSEHOLD = BooleanValueISHOUSEHOLD
			End If
			Dim BooleanValueISHOUSEHOLDMEMBER As Boolean = False
			If dfi.TryGetValueForPropertyAssignment("ISHOUSEHOLDMEMBER", BooleanValueISHOUSEHOLDMEMBER) Then
				Me.ISHOUSEHOLDMEMBER = BooleanValueISHOUSEHOLDMEMBER
			End If
			Dim BooleanValueUPDATEMATCHINGHOUSEHOLDADDRESSES As Boolean = False
			If dfi.TryGetValueForPropertyAssignment("UPDATEMATCHINGHOUSEHOLDADDRESSES", BooleanValueUPDATEMATCHINGHOUSEHOLDADDRESSES) Then
				Me.UPDATEMATCHINGHOUSEHOLDADDRESSES = BooleanValueUPDATEMATCHINGHOUSEHOLDADDRESSES
			End If
			value = Nothing
			propertyValue = Nothing
			' Loaded with the same steps as ZIPLOOKUPCOUNTRIES, producing
			' VALIDATIONCOUNTRIES_DATAITEM rows that carry COUNTRYID and BROWSABLE.
			If dfi.TryGetValue("VALIDATIONCOUNTRIES", propertyValue) Then
				If propertyValue Is Nothing = False Then
					value = propertyValue.Value
					If value Is Nothing = False AndAlso value Is DBNull.Value = False Then
						value = value.Items
						If value Is Nothing = False Then
							Dim VALIDATIONCOUNTRIESTarget As New List(Of VALIDATIONCOUNTRIES_DATAITEM)
							For Each item As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In DirectCast(value, IEnumerable)
								Dim VALIDATIONCOUNTRIESItem As New VALIDATIONCOUNTRIES_DATAITEM()
								VALIDATIONCOUNTRIESItem.SetValues(item)
								VALIDATIONCOUNTRIESTarget.Add(VALIDATIONCOUNTRIESItem)
							Next
							value = VALIDATIONCOUNTRIESTarget.ToArray()
							Me.VALIDATIONCOUNTRIES = DirectCast(value, VALIDATIONCOUNTRIES_DATAITEM())
						End If
					End If
				End If
			End If
			Dim GuidValueDONOTMAILREASONCODEID As Guid = Nothing
			If dfi.TryGetValueForPropertyAssignment("DONOTMAILREASONCODEID", GuidValueDONOTMAILREASONCODEID) Then
				Me.DONOTMAILREASONCODEID = GuidValueDONOTMAILREASONCODEID
			End If
			filedName = Nothing
			If dfi.TryGetValueForPropertyAssignment("INFOSOURCECOMMENTS", filedName) Then
				Me.INFOSOURCECOMMENTS = filedName
			End If
			Dim BooleanValueISCONFIDENTIAL As Boolean = False
			If dfi.TryGetValueForPropertyAssignment("ISCONFIDENTIAL", BooleanValueISCONFIDENTIAL) Then
				Me.ISCONFIDENTIAL = BooleanValueISCONFIDENTIAL
			End If
			Dim GuidValueCONSTITUENTDATAREVIEWROLLBACKREASONID As Guid = Nothing
			If dfi.TryGetValueForPropertyAssignment("CONSTITUENTDATAREVIEWROLLBACKREASONID", GuidValueCONSTITUENTDATAREVIEWROLLBACKREASONID) Then
				Me.CONSTITUENTDATAREVIEWROLLBACKREASONID = GuidValueCONSTITUENTDATAREVIEWROLLBACKREASONID
			End If
			Dim BooleanValueFORCEDPRIMARY As Boolean = False
			If dfi.TryGetValueForPropertyAssignment("FORCEDPRIMARY", BooleanValueFORCEDPRIMARY) Then
				Me.FORCEDPRIMARY = BooleanValueFORCEDPRIMARY
			End If
			Dim BooleanValueCANEDITPRIMARY As Boolean = False
			If dfi.TryGetValueForPropertyAssignment("CANEDITPRIMARY", BooleanValueCANEDITPRIMARY) Then
				Me.CANEDITPRIMARY = BooleanValueCANEDITPRIMARY
			End If
			filedName = Nothing
			If dfi.TryGetValueForPropertyAssignment("INVALIDFIELDS", filedName) Then
				Me.INVALIDFIELDS = filedName
			End If
			value = Nothing
			propertyValue = Nothing
			' A string is parsed to an integer, and other values are converted with CType to
			' Int32. The integer then becomes an ORIGINCODEVALUES value, so 1 gives Web_Forms. It
			' is not checked against the enumeration, so a 5 is stored as an unnamed
			' ORIGINCODEVALUES value.
			If dfi.TryGetValue("ORIGINCODE", propertyValue) Then
				If propertyValue Is Nothing = False Then
					value = propertyValue.Value
					If value Is Nothing = False AndAlso value Is DBNull.Value = False Then
						If TypeOf value Is String Then
							Me.ORIGINCODE = DataListUtility.DataListStringValueToInt(CType(value, String))
						Else
						
							Me.ORIGINCODE = CType(value, Int32)
						
						End If
					End If
				End If
			End If
			'REM</PROPERTY_ASSIGNMENT_STATEMENTS>
			
		End Sub
		
		''' <summary>
		''' Writes each saved property under its field name through SetValueIfNotNull, with one
		''' shared object variable carrying each value. SPOUSENAME, ZIPLOOKUPCOUNTRIES, ISHOUSEHOLD,
		''' ISHOUSEHOLDMEMBER, VALIDATIONCOUNTRIES, FORCEDPRIMARY, CANEDITPRIMARY and INVALIDFIELDS
		''' are loaded by SetValues but not written here. Changing them on this object does not
		''' reach the item that ToDataFormItem returns.
		''' </summary>
		Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
			Dim value As Object = Nothing
			
			'REM<BUILD_SAVE_STATEMENTS>
			value = ADDRESSTYPECODEID
			dfi.SetValueIfNotNull("ADDRESSTYPECODEID", value)
			value = ADDRESSBLOCK
			dfi.SetValueIfNotNull("ADDRESSBLOCK", value)
			value = CITY
			dfi.SetValueIfNotNull("CITY", value)
			value = STATEID
			dfi.SetValueIfNotNull("STATEID", value)
			value = POSTCODE
			dfi.SetValueIfNotNull("POSTCODE", value)
			value = COUNTRYID
			dfi.SetValueIfNotNull("COUNTRYID", value)
			value = DONOTMAIL
			dfi.SetValueIfNotNull("DONOTMAIL", value)
			value = CART
			dfi.SetValueIfNotNull("CART", value)
			value = LOT
			dfi.SetValueIfNotNull("LOT", value)
			value = DPC
			dfi.SetValueIfNotNull("DPC", value)
			' MonthDay values are turned into their storage string before saving, the counterpart
			' of the DataListStringValueToMonthDay parse used when loading.
			value = STARTDATE.ToStorageString()
			dfi.SetValueIfNotNull("STARTDATE", value)
			value = ENDDATE.ToStorageString()
			dfi.SetValueIfNotNull("ENDDATE", value)
			value = PRIMARY
			dfi.SetValueIfNotNull("PRIMARY", value)
			value = HISTORICALSTARTDATE
			dfi.SetValueIfNotNull("HISTORICALSTARTDATE", value)
			value = RECENTMOVE
			dfi.SetValueIfNotNull("RECENTMOVE", value)
			value = OLDADDRESSID
			dfi.SetValueIfNotNull("OLDADDRESSID", value)
			value = UPDATEMATCHINGSPOUSEADDRESSES
			dfi.SetValueIfNotNull("UPDATEMATCHINGSPOUSEADDRESSES", value)
			value = OMITFROMVALIDATION
			dfi.SetValueIfNotNull("OMITFROMVALIDATION", value)
			value = COUNTYCODEID
			dfi.SetValueIfNotNull("COUNTYCODEID", value)
			value = CONGRESSIONALDISTRICTCODEID
			dfi.SetValueIfNotNull("CONGRESSIONALDISTRICTCODEID", value)
			value = STATEHOUSEDISTRICTCODEID
			dfi.SetValueIfNotNull("STATEHOUSEDISTRICTCODEID", value)
			value = STATESENATEDISTRICTCODEID
			dfi.SetValueIfNotNull("STATESENATEDISTRICTCODEID", value)
			value = LOCALPRECINCTCODEID
			dfi.SetValueIfNotNull("LOCALPRECINCTCODEID", value)
			value = INFOSOURCECODEID
			dfi.SetValueIfNotNull("INFOSOURCECODEID", value)
			value = REGIONCODEID
			dfi.SetValueIfNotNull("REGIONCODEID", value)
			value = LASTVALIDATIONATTEMPTDATE
			dfi.SetValueIfNotNull("LASTVALIDATIONATTEMPTDATE", value)
			value = VALIDATIONMESSAGE
			dfi.SetValueIfNotNull("VALIDATIONMESSAGE", value)
			value = CERTIFICATIONDATA
			dfi.SetValueIfNotNull("CERTIFICATIONDATA", value)
			value = UPDATEMATCHINGHOUSEHOLDADDRESSES
			dfi.SetValueIfNotNull("UPDATEMATCHINGHOUSEHOLDADDRESSES", value)
			value = DONOTMAILREASONCODEID
			dfi.SetValueIfNotNull("DONOTMAILREASONCODEID", value)
			value = INFOSOURCECOMMENTS
			dfi.SetValueIfNotNull("INFOSOURCECOMMENTS", value)
			value = ISCONFIDENTIAL
			dfi.SetValueIfNotNull("ISCONFIDENTIAL", value)
			value = CONSTITUENTDATAREVIEWROLLBACKREASONID
			dfi.SetValueIfNotNull("CONSTITUENTDATAREVIEWROLLBACKREASONID", value)
			' The enumeration is passed boxed as an ORIGINCODEVALUES value rather than as a plain
			' Integer.
			value = ORIGINCODE
			dfi.SetValueIfNotNull("ORIGINCODE", value)
			'REM</BUILD_SAVE_STATEMENTS>
			Return dfi
		End Function
		
		''' <summary>
		''' Reloads from an item through SetValues, so fields absent from the item keep their
		''' current values rather than being reset.
		''' </summary>
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			SetValues(dataFormItem)
		End Sub
		#End Region 'Public Methods
		
		''' <summary>
		''' Row of the ZIPLOOKUPCOUNTRIES collection, pairing a country ID with a country name. It
		''' loads from and saves to its own DataFormItem under the same merge rules as the parent.
		''' </summary>
		Public NotInheritable Class ZIPLOOKUPCOUNTRIES_DATAITEM
			
			#Region "Properties"
			Public Property COUNTRYID As System.Nullable(Of Guid)
				Get
					Return _COUNTRYID
				End Get
				Set(ByVal Value As System.Nullable(Of Guid))
					_COUNTRYID = Value
				End Set
			End Property
			Private _COUNTRYID As System.Nullable(Of Guid)
			
			Public Property COUNTRYNAME As String
				Get
					Return _COUNTRYNAME
				End Get
				Set(ByVal Value As String)
					_COUNTRYNAME = Value
				End Set
			End Property
			Private _COUNTRYNAME As String
			#End Region 'Properties
			
			#Region "Internal Methods"
			''' <summary>
			''' Copies COUNTRYID and COUNTRYNAME when present. A Nothing item returns without
			''' changes, and absent fields keep their current values.
			''' </summary>
			Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
				If dfi Is Nothing Then Return
				
				Dim value As Object = Nothing
				Dim propertyValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
				Dim filedName As String = Nothing
				
				'REM<PROPERTY_ASSIGNMENT_STATEMENTS>
				value = Nothing
				propertyValue = Nothing
				filedName = Nothing
				Dim GuidValueCOUNTRYID As Guid = Nothing
				If dfi.TryGetValueForPropertyAssignment("COUNTRYID", GuidValueCOUNTRYID) Then
					Me.COUNTRYID = GuidValueCOUNTRYID
				End If
				filedName = Nothing
				If dfi.TryGetValueForPropertyAssignment("COUNTRYNAME", filedName) Then
					Me.COUNTRYNAME = filedName
				End If
				'REM</PROPERTY_ASSIGNMENT_STATEMENTS>
				
			End Sub
			
			''' <summary>
			''' Builds a new item from just the two row fields, under the same names SetValues
			''' reads, without consulting the parent's state.
			''' </summary>
			Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
				Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
				Dim value As Object = Nothing
				
				'REM<BUILD_SAVE_STATEMENTS>
				value = COUNTRYID
				dfi.SetValueIfNotNull("COUNTRYID", value)
				value = COUNTRYNAME
				dfi.SetValueIfNotNull("COUNTRYNAME", value)
				'REM</BUILD_SAVE_STATEMENTS>
				Return dfi
			End Function
			#End Region 'Internal Methods
		End Class
		
		''' <summary>
		''' Row of the VALIDATIONCOUNTRIES collection, pairing a country ID with a nullable
		''' BROWSABLE flag. It uses the same load and save pattern as the ZIPLOOKUPCOUNTRIES rows.
		''' </summary>
		Public NotInheritable Class VALIDATIONCOUNTRIES_DATAITEM
			
			#Region "Properties"
			Public Property COUNTRYID As System.Nullable(Of Guid)
				Get
					Return _COUNTRYID
				End Get
				Set(ByVal Value As System.Nullable(Of Guid))
					_COUNTRYID = Value
				End Set
			End Property
			Private _COUNTRYID As System.Nullable(Of Guid)
			
			Public Property BROWSABLE As System.Nullable(Of Boolean)
				Get
					Return _BROWSABLE
				End Get
				Set(ByVal Value As System.Nullable(Of Boolean))
					_BROWSABLE = Value
				End Set
			End Property
			Private _BROWSABLE As System.Nullable(Of Boolean)
			#End Region 'Properties
			
			#Region "Internal Methods"
			Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
				If dfi Is Nothing Then Return
				
				Dim value As Object = Nothing
				Dim propertyValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
				
				'REM<PROPERTY_ASSIGNMENT_STATEMENTS>
				value = Nothing
				propertyValue = Nothing
				Dim GuidValueCOUNTRYID As Guid = Nothing
				If dfi.TryGetValueForPropertyAssignment("COUNTRYID", GuidValueCOUNTRYID) Then
					Me.COUNTRYID = GuidValueCOUNTRYID
				End If
				' BROWSABLE is read through a non-nullable temporary, so once found it is True or
				' False, never Nothing.
				Dim BooleanValueBROWSABLE As Boolean = False
				If dfi.TryGetValueForPropertyAssignment("BROWSABLE", BooleanValueBROWSABLE) Then
					Me.BROWSABLE = BooleanValueBROWSABLE
				End If
				'REM</PROPERTY_ASSIGNMENT_STATEMENTS>
				
			End Sub
			
			''' <summary>
			''' Writes COUNTRYID and BROWSABLE into a fresh item under the same names SetValues
			''' reads, so a row can round-trip.
			''' </summary>
			Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
				Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
				Dim value As Object = Nothing
				
				'REM<BUILD_SAVE_STATEMENTS>
				value = COUNTRYID
				dfi.SetValueIfNotNull("COUNTRYID", value)
				value = BROWSABLE
				dfi.SetValueIfNotNull("BROWSABLE", value)
				'REM</BUILD_SAVE_STATEMENTS>
				Return dfi
			End Function
			#End Region 'Internal Methods
		End Class
		
		#Region "Public Enumerations"
		''' <summary>
		''' Integer-backed, so SetValues can assign a parsed integer to ORIGINCODE directly. User is
		''' 0, which is also the default of any uninitialized ORIGINCODEVALUES variable.
		''' </summary>
		Public Enum ORIGINCODEVALUES As Integer
			User = 0
			Web_Forms = 1
		End Enum
		
		#End Region 'Public Enumerations
	End Class
End Namespace

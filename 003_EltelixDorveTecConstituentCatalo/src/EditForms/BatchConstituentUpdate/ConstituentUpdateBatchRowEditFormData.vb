' Holds one row of a constituent update batch as typed properties and converts it to and from the
' DataFormItem field bag used by the web API. Loading runs through SetValues, which looks up each
' field by its string key and assigns the matching property only when a value is found. Saving
' runs through ToDataFormItem and BuildDataFormItemForSave, which hand every property back under
' the same key. Repeating collections such as addresses, phones and email addresses are held as
' arrays of nested item classes, and the outer methods call each nested class's own SetValues or
' BuildDataFormItemForSave once per element. Keys must match exactly in both directions, or a
' field read on load is lost on save, or the reverse.
Namespace EditForms.BatchConstituentUpdate
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentUpdateBatchRowEditFormData
	Inherits Eltelix.DorveTec.WebAPI.EditFormData
	''' <summary>
	''' Passes Nothing to the base constructor as the record ID, so a row built this way has no
	''' record ID. Every property keeps its default until values are assigned directly or loaded
	''' through SetValuesFromDataFormItem.
	''' </summary>
	Public Sub New()
		MyBase.New(Nothing)
	End Sub

	''' <summary>
	''' Builds the row from a load reply. The record ID always comes from the request, which
	''' therefore must not be Nothing, because RecordID is read before any check runs. Field values
	''' are copied only when both the reply and its DataFormItem are present; otherwise the
	''' properties keep their defaults.
	''' </summary>
	Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
		MyBase.New(request.RecordID)
		' AndAlso short-circuits, so reply.DataFormItem is never read when reply itself is
		' Nothing.
		If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
			SetValues(reply.DataFormItem)
		End If
	End Sub

	''' <summary>
	''' No MyBase.New call appears here, so the base class's parameterless constructor runs
	''' implicitly and no record ID is supplied. A Nothing item leaves every property at its default
	''' instead of throwing.
	''' </summary>
	Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
		If dfi IsNot Nothing Then
			SetValues(dfi)
		End If
	End Sub

	''' <summary>
	''' Loads from XML text through the String overload of SetValuesFromDataFormItem. This is not
	''' the override declared further down, whose parameter is a DataFormItem.
	''' </summary>
	Public Sub New(ByVal dataFormItemXml As String)
		Me.SetValuesFromDataFormItem(dataFormItemXml)
	End Sub

	''' <summary>
	''' Nullable, so it stays empty when the item has no SEQUENCE value or holds DBNull. SetValues
	''' accepts either a typed number or a string, and converts the string through DataListUtility.
	''' </summary>
	Public Property SEQUENCE As System.Nullable(Of Integer)

	Public Property PRIMARYRECORDID As System.Nullable(Of System.Guid)

	''' <summary>
	''' A non-nullable enum, so it starts as Individual (0) and keeps that value when the loaded
	''' item has no CONSTITUENTTYPECODE field. Because it always holds a value, it is always handed
	''' to the saved item.
	''' </summary>
	Public Property CONSTITUENTTYPECODE As CONSTITUENTTYPECODEVALUES

	''' <summary>
	''' Loaded either as a FuzzyDate object or parsed from a string. On save it is written as its
	''' storage string through ToStorageString, which is the string form SetValues parses on the
	''' next load.
	''' </summary>
	Public Property BIRTHDATE As FuzzyDate

	Public Property FIRSTNAME As String

	Public Property GENDERCODE As GENDERCODEVALUES

	Public Property GIVESANONYMOUSLY As System.Nullable(Of Boolean)

	Public Property KEYNAME As String

	Public Property LOOKUP_ID As String

	Public Property MAIDENNAME As String

	Public Property MIDDLENAME As String

	Public Property NICKNAME As String

	Public Property SUFFIXCODEID As System.Nullable(Of System.Guid)

	Public Property TITLECODEID As System.Nullable(Of System.Guid)

	Public Property WEBADDRESS As String

	''' <summary>
	''' A public array field rather than a property. It stays Nothing when the loaded item lacks the
	''' collection. When the collection is present, SetValues replaces the whole array instead of
	''' merging into the old one.
	''' </summary>
	Public ALTERNATELOOKUPIDS() As ALTERNATELOOKUPIDS_DATAITEM

	Public SECURITYATTRIBUTES() As SECURITYATTRIBUTES_DATAITEM

	Public Property DECEASED As System.Nullable(Of Boolean)

	''' <summary>
	''' Follows the same load and save path as BIRTHDATE: a FuzzyDate object or a parsed string in,
	''' a storage string out.
	''' </summary>
	Public Property DECEASEDDATE As FuzzyDate

	Public Property CONSTITUENT_SITEID As System.Nullable(Of System.Guid)

	Public INTERESTS() As INTERESTS_DATAITEM

	Public Property PROSPECTMANAGERFUNDRAISERID As System.Nullable(Of System.Guid)

	Public ADDRESSES() As ADDRESSES_DATAITEM

	Public PHONES() As PHONES_DATAITEM

	Public EMAILADDRESSES() As EMAILADDRESSES_DATAITEM

	Public CONSTITUENCIES() As CONSTITUENCIES_DATAITEM

	Public Property GROUPTYPEID As System.Nullable(Of System.Guid)

	Public Property GROUPDESCRIPTION As String

	Public Property GROUPSTARTDATE As System.Nullable(Of System.DateTime)

	Public Property ORG_INDUSTRYCODEID As System.Nullable(Of System.Guid)

	Public Property ORG_NUMEMPLOYEES As System.Nullable(Of Integer)

	Public Property ORG_NUMSUBSIDIARIES As System.Nullable(Of Integer)

	Public Property ORG_PARENTCORPID As System.Nullable(Of System.Guid)

	Public Property MARITALSTATUSCODEID As System.Nullable(Of System.Guid)

	Public Property SPOUSE_ID As System.Nullable(Of System.Guid)

	Public Property SPOUSE_TITLECODEID As System.Nullable(Of System.Guid)

	Public Property SPOUSE_FIRSTNAME As String

	Public Property SPOUSE_NICKNAME As String

	Public Property SPOUSE_MIDDLENAME As String

	Public Property SPOUSE_MAIDENNAME As String

	Public Property SPOUSE_LASTNAME As String

	Public Property SPOUSE_SUFFIXCODEID As System.Nullable(Of System.Guid)

	Public Property SPOUSE_BIRTHDATE As FuzzyDate

	''' <summary>
	''' Has its own enum type even though its numbers match GENDERCODEVALUES. Values of the two
	''' enums therefore need an explicit conversion to move between GENDERCODE and
	''' SPOUSE_GENDERCODE.
	''' </summary>
	Public Property SPOUSE_GENDERCODE As SPOUSE_GENDERCODEVALUES

	Public Property SPOUSE_LOOKUPID As String

	Public Property SPOUSE_RELATIONSHIPTYPECODEID As System.Nullable(Of System.Guid)

	Public Property SPOUSE_RECIPROCALTYPECODEID As System.Nullable(Of System.Guid)

	Public Property BUSINESS_ID As System.Nullable(Of System.Guid)

	Public Property BUSINESS_ADDRESSBLOCK As String

	Public Property BUSINESS_ADDRESSTYPECODEID As System.Nullable(Of System.Guid)

	Public Property BUSINESS_CART As String

	Public Property BUSINESS_CITY As String

	Public Property BUSINESS_COUNTRYID As System.Nullable(Of System.Guid)

	Public Property BUSINESS_DONOTMAIL As System.Nullable(Of Boolean)

	Public Property BUSINESS_DONOTMAILREASONCODEID As System.Nullable(Of System.Guid)

	Public Property BUSINESS_DPC As String

	Public Property BUSINESS_EMAILADDRESS As String

	Public Property BUSINESS_EMAILADDRESSTYPECODEID As System.Nullable(Of System.Guid)

	Public Property BUSINESS_INDUSTRYCODEID As System.Nullable(Of System.Guid)

	Public Property BUSINESS_LOOKUPID As String

	Public Property BUSINESS_LOT As String

	Public Property BUSINESS_NAME As String

	Public Property BUSINESS_NUMEMPLOYEES As System.Nullable(Of Integer)

	Public Property BUSINESS_NUMSUBSIDIARIES As System.Nullable(Of Integer)

	Public Property BUSINESS_PARENTCORPID As System.Nullable(Of System.Guid)

	Public Property BUSINESS_PHONENUMBER As String

	Public Property BUSINESS_PHONE_COUNTRYID As System.Nullable(Of System.Guid)

	Public Property BUSINESS_PHONETYPECODEID As System.Nullable(Of System.Guid)

	Public Property BUSINESS_RELATIONSHIPTYPECODEID As System.Nullable(Of System.Guid)

	Public Property BUSINESS_RECIPROCALTYPECODEID As System.Nullable(Of System.Guid)

	Public Property BUSINESS_STATEID As System.Nullable(Of System.Guid)

	Public Property BUSINESS_WEBADDRESS As String

	Public Property BUSINESS_POSTCODE As String

	''' <summary>
	''' The four SIMPLELIST properties are loaded and saved under keys separate from the matching
	''' non-SIMPLELIST properties. Nothing in this class keeps the two sets in step.
	''' </summary>
	Public Property SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST As System.Nullable(Of System.Guid)

	Public Property SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST As System.Nullable(Of System.Guid)

	Public Property BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST As System.Nullable(Of System.Guid)

	Public Property BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST As System.Nullable(Of System.Guid)

	Public Property BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS As System.Nullable(Of Boolean)

	''' <summary>
	''' A non-nullable Decimal, so it starts at 0 and only a present, non-null value in the loaded
	''' item changes it. A boxed Decimal is never Nothing, so the value is always passed on save.
	''' </summary>
	Public Property BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR As Decimal

	Public Property BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As System.Nullable(Of Boolean)

	Public Property BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR As Decimal

	Public Property BUSINESS_PRIMARYRECOGNITIONTYPECODEID As System.Nullable(Of System.Guid)

	Public Property BUSINESS_RECIPROCALRECOGNITIONTYPECODEID As System.Nullable(Of System.Guid)

	Public Property BUSINESS_EMAILADDRESSSTARTDATE As System.Nullable(Of System.DateTime)

	Public Property SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS As System.Nullable(Of Boolean)

	Public Property SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR As Decimal

	Public Property SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As System.Nullable(Of Boolean)

	Public Property SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR As Decimal

	Public Property SPOUSE_PRIMARYRECOGNITIONTYPECODEID As System.Nullable(Of System.Guid)

	Public Property SPOUSE_RECIPROCALRECOGNITIONTYPECODEID As System.Nullable(Of System.Guid)

	''' <summary>
	''' Same pattern as the other collection fields: Nothing until the item supplies a collection,
	''' then a new array built element by element through CONSTITUENT_SITES_DATAITEM.SetValues.
	''' </summary>
	Public CONSTITUENT_SITES() As CONSTITUENT_SITES_DATAITEM

	Public SPOUSE_ALTERNATELOOKUPIDS() As SPOUSE_ALTERNATELOOKUPIDS_DATAITEM

	Public Property SPOUSE_IMPORTLOOKUPID As String

	''' <summary>
	''' Ties this data class to its form definition by returning the SpecId constant from
	''' ConstituentUpdateBatchRowEditForm. The value does not depend on any field of the row.
	''' </summary>
	Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
		Get
			Return ConstituentUpdateBatchRowEditForm.SpecId
		End Get
	End Property

    ''' <summary>
    ''' The numeric values are what SetValues reads as a byte and what BuildDataFormItemForSave
    ''' boxes back. A stored byte of 2, for example, loads as Household. Renumbering a member would
    ''' change how existing stored values are read.
    ''' </summary>
    Public Enum CONSTITUENTTYPECODEVALUES
        Individual = 0
        Organization = 1
        Household = 2
        Constituent_Group = 3
    End Enum

    ''' <summary>
    ''' Unknown is 0, so a GENDERCODE that is never loaded reads as Unknown. SPOUSE_GENDERCODEVALUES
    ''' repeats the same three numbers.
    ''' </summary>
    Public Enum GENDERCODEVALUES
        Unknown = 0
        Male = 1
        Female = 2
    End Enum

    Public Enum SPOUSE_GENDERCODEVALUES
        Unknown = 0
        Male = 1
        Female = 2
    End Enum

	''' <summary>
	''' Serialises the row by forwarding to BuildDataFormItemForSave. It returns a new DataFormItem
	''' on each call and does not change this object.
	''' </summary>
	Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
		Return BuildDataFormItemForSave()

	End Function

	''' <summary>
	''' Copies each field it finds in dfi into the matching property, one independent lookup per
	''' key, in the same key order that BuildDataFormItemForSave writes. A key that is missing,
	''' Nothing or DBNull leaves that property as it was. Calling this on an object that is already
	''' filled therefore merges the new values over the old ones instead of clearing them first. dfi
	''' must not be Nothing, since TryGetValue is called on it straight away.
	''' </summary>
	Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
		Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
		Dim obj As Object = Nothing
		Dim str As String = Nothing
		' A non-nullable Guid local reused as the output target for every Guid field. It is reset
		' to Guid.Empty before each lookup, so no call starts from a previous field's value.
		Dim guid As System.Guid
		obj = Nothing
		dffv = Nothing
		str = Nothing
		obj = Nothing
		dffv = Nothing

		' This raw TryGetValue path is used for fields whose value may arrive either as text or as
		' a typed object. Strings go through a DataListUtility converter; any other value is
		' assigned directly.
		If dfi.TryGetValue("SEQUENCE", dffv) Then
			If dffv IsNot Nothing Then
				obj = dffv.Value
				' DBNull.Value is a single shared instance, so a reference comparison detects a
				' database null. Both Nothing and DBNull leave SEQUENCE unchanged.
				If obj IsNot Nothing AndAlso obj IsNot System.DBNull.Value Then
					If TypeOf obj Is String Then
						Me.SEQUENCE = DataListUtility.DataListStringValueToInt(obj)
					Else
						' Assigning an Object to a Nullable(Of Integer) is a narrowing conversion
						' done at run time. A boxed value that cannot become an Integer throws
						' InvalidCastException here.
						Me.SEQUENCE = obj
					End If
				End If
			End If
		End If

		guid = System.Guid.Empty
		' TryGetValueForPropertyAssignment fills the typed local and returns a flag, and the
		' property is assigned only when the flag is True. On a new object, a Guid field absent
		' from the item therefore stays an empty Nullable instead of becoming Guid.Empty.
		If dfi.TryGetValueForPropertyAssignment("PRIMARYRECORDID", guid) Then
			Me.PRIMARYRECORDID = guid
		End If

		' The enum is read through a Byte local and then cast, so the value stored in the item is
		' its underlying number, not its name.
		Dim byteValue As Byte = 0
		If dfi.TryGetValueForPropertyAssignment("CONSTITUENTTYPECODE", byteValue) Then
			' CType from Byte to an enum does no range check. A stored byte of 7 would give
			' CONSTITUENTTYPECODE the number 7 with no named member, and that number would be
			' saved back as it is.
			Me.CONSTITUENTTYPECODE = CType(byteValue, Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.BatchConstituentUpdate.ConstituentUpdateBatchRowEditFormData.CONSTITUENTTYPECODEVALUES)
		End If

		obj = Nothing
		dffv = Nothing
		' Text values are parsed with DataListStringValueToFuzzyDate; values already of a date
		' type are assigned through a run-time conversion.
		If dfi.TryGetValue("BIRTHDATE", dffv) Then
			If dffv IsNot Nothing Then
				obj = dffv.Value
				If obj IsNot Nothing AndAlso obj IsNot System.DBNull.Value Then
					If TypeOf obj Is String Then
						Me.BIRTHDATE = DataListUtility.DataListStringValueToFuzzyDate(obj)
					Else
						Me.BIRTHDATE = obj
					End If
				End If
			End If
		End If

		str = Nothing
		' String fields reset str to Nothing before each lookup, so a field that is not found
		' cannot carry over the previous field's text.
		If dfi.TryGetValueForPropertyAssignment("FIRSTNAME", str) Then
			Me.FIRSTNAME = str
		End If

		byteValue = 0
		If dfi.TryGetValueForPropertyAssignment("GENDERCODE", byteValue) Then
			Me.GENDERCODE = CType(byteValue, Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.BatchConstituentUpdate.ConstituentUpdateBatchRowEditFormData.GENDERCODEVALUES)
		End If

		' The value is read into a plain Boolean and then stored in a Nullable(Of Boolean). Once
		' the field is found, the property is True or False; an absent field leaves it as it was,
		' which is empty on a new object.
		Dim boolValue As Boolean = False
		If dfi.TryGetValueForPropertyAssignment("GIVESANONYMOUSLY", boolValue) Then
				Me.GIVESANONYMOUSLY = boolValue
		End If

		str = Nothing
		If dfi.TryGetValueForPropertyAssignment("KEYNAME", str) Then
			Me.KEYNAME = str
		End If

		str = Nothing
		If dfi.TryGetValueForPropertyAssignment("LOOKUP_ID", str) Then
			Me.LOOKUP_ID = str
		End If

		str = Nothing
		If dfi.TryGetValueForPropertyAssignment("MAIDENNAME", str) Then
			Me.MAIDENNAME = str
		End If

		str = Nothing
		If dfi.TryGetValueForPropertyAssignment("MIDDLENAME", str) Then
			Me.MIDDLENAME = str
		End If

		str = Nothing
		If dfi.TryGetValueForPropertyAssignment("NICKNAME", str) Then
			Me.NICKNAME = str
		End If

		guid = System.Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("SUFFIXCODEID", guid) Then
			Me.SUFFIXCODEID = guid
		End If

		guid = System.Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("TITLECODEID", guid) Then
			Me.TITLECODEID = guid
		End If

		str = Nothing
		If dfi.TryGetValueForPropertyAssignment("WEBADDRESS", str) Then
			Me.WEBADDRESS = str
		End If

		obj = Nothing
		dffv = Nothing
		' Collection fields arrive as one field value whose Items hold a DataFormItem for each
		' row. An absent field, a Nothing value or a DBNull value leaves ALTERNATELOOKUPIDS
		' untouched.
		If dfi.TryGetValue("ALTERNATELOOKUPIDS", dffv) Then
			If dffv IsNot Nothing Then
				obj = dffv.Value
				If obj IsNot Nothing AndAlso obj IsNot System.DBNull.Value Then
					' Items is reached by late binding on an Object, so the member is resolved at
					' run time. A value with no Items member throws a MissingMemberException here.
					obj = obj.[Items]
					If obj IsNot Nothing Then
                        ' Collects the rows in a list and then converts it with ToArray, which
                        ' keeps the order of the source Items. An empty Items collection produces
                        ' an empty array rather than Nothing.
                        Dim dataItems As New List(Of ConstituentUpdateBatchRowEditFormData.ALTERNATELOOKUPIDS_DATAITEM)
						' Each element is cast to DataFormItem by the typed loop variable. An
						' element of any other type fails with InvalidCastException.
						For Each dfiSub As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In obj
							Dim dataItem As New ConstituentUpdateBatchRowEditFormData.ALTERNATELOOKUPIDS_DATAITEM()
							' Each row is filled by the nested class's own SetValues, so the keys
							' inside a row are defined there and not here.
							dataItem.SetValues(dfiSub)
							dataItems.Add(dataItem)
						Next
						obj = dataItems.ToArray
						' Assigns the Object holding the built array to the typed field through a
						' run-time conversion. This is the point where the previous array, if any,
						' is replaced.
						Me.ALTERNATELOOKUPIDS = obj
					End If
				End If
			End If
		End If

		obj = Nothing
		dffv = Nothing
		' Same collection pattern, producing SECURITYATTRIBUTES_DATAITEM rows that each carry one
		' attribute ID.
		If dfi.TryGetValue("SECURITYATTRIBUTES", dffv) Then
			If dffv IsNot Nothing Then
				obj = dffv.Value
				If obj IsNot Nothing AndAlso obj IsNot System.DBNull.Value Then
					obj = obj.[Items]
					If obj IsNot Nothing Then
                        Dim dataItems As New List(Of ConstituentUpdateBatchRowEditFormData.SECURITYATTRIBUTES_DATAITEM)
						For Each dfiSub As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In obj
							Dim dataItem As New ConstituentUpdateBatchRowEditFormData.SECURITYATTRIBUTES_DATAITEM()
							dataItem.SetValues(dfiSub)
							dataItems.Add(dataItem)
						Next
						obj = dataItems.ToArray
						Me.SECURITYATTRIBUTES = obj
					End If
				End If
			End If
		End If

		boolValue = False
		' boolValue is reset to False before reuse, so the lookup starts from a known value.
		If dfi.TryGetValueForPropertyAssignment("DECEASED", boolValue) Then
				Me.DECEASED = boolValue
		End If

		obj = Nothing
		dffv = Nothing
		' Same dual path as BIRTHDATE: a string is parsed into a FuzzyDate; any other value is
		' converted at run time.
		If dfi.TryGetValue("DECEASEDDATE", dffv) Then
			If dffv IsNot Nothing Then
				obj = dffv.Value
				If obj IsNot Nothing AndAlso obj IsNot System.DBNull.Value Then
					If TypeOf obj Is String Then
						Me.DECEASEDDATE = DataListUtility.DataListStringValueToFuzzyDate(obj)
					Else
						Me.DECEASEDDATE = obj
					End If
				End If
			End If
		End If

		guid = System.Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("CONSTITUENT_SITEID", guid) Then
			Me.CONSTITUENT_SITEID = guid
		End If

		obj = Nothing
		dffv = Nothing
		' Same collection pattern, producing INTERESTS_DATAITEM rows that each hold an interest
		' code ID and a note.
		If dfi.TryGetValue("INTERESTS", dffv) Then
			If dffv IsNot Nothing Then
				obj = dffv.Value
				If obj IsNot Nothing AndAlso obj IsNot System.DBNull.Value Then
					obj = obj.[Items]
					If obj IsNot Nothing Then
                        Dim dataItems As New List(Of ConstituentUpdateBatchRowEditFormData.INTERESTS_DATAITEM)
						For Each dfiSub As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In obj
							Dim dataItem As New ConstituentUpdateBatchRowEditFormData.INTERESTS_DATAITEM()
							dataItem.SetValues(dfiSub)
							dataItems.Add(dataItem)
						Next
						obj = dataItems.ToArray
						Me.INTERESTS = obj
					End If
				End If
			End If
		End If

		guid = System.Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("PROSPECTMANAGERFUNDRAISERID", guid) Then
			Me.PROSPECTMANAGERFUNDRAISERID = guid
		End If

		obj = Nothing
		dffv = Nothing
		' Same collection pattern for addresses. ADDRESSES_DATAITEM.SetValues reads over thirty
		' keys per row.
		If dfi.TryGetValue("ADDRESSES", dffv) Then
			If dffv IsNot Nothing Then
				obj = dffv.Value
				If obj IsNot Nothing AndAlso obj IsNot System.DBNull.Value Then
					obj = obj.[Items]
					If obj IsNot Nothing Then
                        Dim dataItems As New List(Of ConstituentUpdateBatchRowEditFormData.ADDRESSES_DATAITEM)
						For Each dfiSub As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In obj
							Dim dataItem As New ConstituentUpdateBatchRowEditFormData.ADDRESSES_DATAITEM()
							dataItem.SetValues(dfiSub)
							dataItems.Add(dataItem)
						Next
						obj = dataItems.ToArray
						Me.ADDRESSES = obj
					End If
				End If
			End If
		End If

		obj = Nothing
		dffv = Nothing
		' Same collection pattern for phones. Each PHONES_DATAITEM row parses its own month-day
		' and hour-minute values.
		If dfi.TryGetValue("PHONES", dffv) Then
			If dffv IsNot Nothing Then
				obj = dffv.Value
				If obj IsNot Nothing AndAlso obj IsNot System.DBNull.Value Then
					obj = obj.[Items]
					If obj IsNot Nothing Then
                        Dim dataItems As New List(Of ConstituentUpdateBatchRowEditFormData.PHONES_DATAITEM)
						For Each dfiSub As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In obj
							Dim dataItem As New ConstituentUpdateBatchRowEditFormData.PHONES_DATAITEM()
							dataItem.SetValues(dfiSub)
							dataItems.Add(dataItem)
						Next
						obj = dataItems.ToArray
						Me.PHONES = obj
					End If
				End If
			End If
		End If

		obj = Nothing
		dffv = Nothing
		' Same collection pattern for email addresses.
		If dfi.TryGetValue("EMAILADDRESSES", dffv) Then
			If dffv IsNot Nothing Then
				obj = dffv.Value
				If obj IsNot Nothing AndAlso obj IsNot System.DBNull.Value Then
					obj = obj.[Items]
					If obj IsNot Nothing Then
                        Dim dataItems As New List(Of ConstituentUpdateBatchRowEditFormData.EMAILADDRESSES_DATAITEM)
						For Each dfiSub As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In obj
							Dim dataItem As New ConstituentUpdateBatchRowEditFormData.EMAILADDRESSES_DATAITEM()
							dataItem.SetValues(dfiSub)
							dataItems.Add(dataItem)
						Next
						obj = dataItems.ToArray
						Me.EMAILADDRESSES = obj
					End If
				End If
			End If
		End If

		obj = Nothing
		dffv = Nothing
		' Same collection pattern for constituencies, each row holding a code ID and a date range.
		If dfi.TryGetValue("CONSTITUENCIES", dffv) Then
			If dffv IsNot Nothing Then
				obj = dffv.Value
				If obj IsNot Nothing AndAlso obj IsNot System.DBNull.Value Then
					obj = obj.[Items]
					If obj IsNot Nothing Then
                        Dim dataItems As New List(Of ConstituentUpdateBatchRowEditFormData.CONSTITUENCIES_DATAITEM)
						For Each dfiSub As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In obj
							Dim dataItem As New ConstituentUpdateBatchRowEditFormData.CONSTITUENCIES_DATAITEM()
							dataItem.SetValues(dfiSub)
							dataItems.Add(dataItem)
						Next
						obj = dataItems.ToArray
						Me.CONSTITUENCIES = obj
					End If
				End If
			End If
		End If

		guid = System.Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("GROUPTYPEID", guid) Then
			Me.GROUPTYPEID = guid
		End If

		str = Nothing
		If dfi.TryGetValueForPropertyAssignment("GROUPDESCRIPTION", str) Then
			Me.GROUPDESCRIPTION = str
		End If

		' Declared without an initialiser, so the Nullable starts empty. The same local is reused
		' later for BUSINESS_EMAILADDRESSSTARTDATE without being reset.
		Dim dateTimeValue As System.Nullable(Of System.DateTime)
    	If dfi.TryGetValueForPropertyAssignment("GROUPSTARTDATE", dateTimeValue) then
			 Me.GROUPSTARTDATE = dateTimeValue
    	End If		

		guid = System.Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("ORG_INDUSTRYCODEID", guid) Then
			Me.ORG_INDUSTRYCODEID = guid
		End If

		obj = Nothing
		dffv = Nothing
		' Same dual path as SEQUENCE: a string goes through DataListStringValueToInt, and any
		' other value is converted at run time into the Nullable(Of Integer).
		If dfi.TryGetValue("ORG_NUMEMPLOYEES", dffv) Then
			If dffv IsNot Nothing Then
				obj = dffv.Value
				If obj IsNot Nothing AndAlso obj IsNot System.DBNull.Value Then
					If TypeOf obj Is String Then
						Me.ORG_NUMEMPLOYEES = DataListUtility.DataListStringValueToInt(obj)
					Else
						Me.ORG_NUMEMPLOYEES = obj
					End If
				End If
			End If
		End If

		obj = Nothing
		dffv = Nothing
		' Same integer pattern as ORG_NUMEMPLOYEES.
		If dfi.TryGetValue("ORG_NUMSUBSIDIARIES", dffv) Then
			If dffv IsNot Nothing Then
				obj = dffv.Value
				If obj IsNot Nothing AndAlso obj IsNot System.DBNull.Value Then
					If TypeOf obj Is String Then
						Me.ORG_NUMSUBSIDIARIES = DataListUtility.DataListStringValueToInt(obj)
					Else
						Me.ORG_NUMSUBSIDIARIES = obj
					End If
				End If
			End If
		End If

		guid = System.Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("ORG_PARENTCORPID", guid) Then
			Me.ORG_PARENTCORPID = guid
		End If

		guid = System.Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("MARITALSTATUSCODEID", guid) Then
			Me.MARITALSTATUSCODEID = guid
		End If

		guid = System.Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("SPOUSE_ID", guid) Then
			Me.SPOUSE_ID = guid
		End If

		guid = System.Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("SPOUSE_TITLECODEID", guid) Then
			Me.SPOUSE_TITLECODEID = guid
		End If

		str = Nothing
		If dfi.TryGetValueForPropertyAssignment("SPOUSE_FIRSTNAME", str) Then
			Me.SPOUSE_FIRSTNAME = str
		End If

		str = Nothing
		If dfi.TryGetValueForPropertyAssignment("SPOUSE_NICKNAME", str) Then
			Me.SPOUSE_NICKNAME = str
		End If

		str = Nothing
		If dfi.TryGetValueForPropertyAssignment("SPOUSE_MIDDLENAME", str) Then
			Me.SPOUSE_MIDDLENAME = str
		End If

		str = Nothing
		If dfi.TryGetValueForPropertyAssignment("SPOUSE_MAIDENNAME", str) Then
			Me.SPOUSE_MAIDENNAME = str
		End If

		str = Nothing
		If dfi.TryGetValueForPropertyAssignment("SPOUSE_LASTNAME", str) Then
			Me.SPOUSE_LASTNAME = str
		End If

		guid = System.Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("SPOUSE_SUFFIXCODEID", guid) Then
			Me.SPOUSE_SUFFIXCODEID = guid
		End If

		obj = Nothing
		dffv = Nothing
		' Same FuzzyDate pattern as BIRTHDATE, applied to the spouse.
		If dfi.TryGetValue("SPOUSE_BIRTHDATE", dffv) Then
			If dffv IsNot Nothing Then
				obj = dffv.Value
				If obj IsNot Nothing AndAlso obj IsNot System.DBNull.Value Then
					If TypeOf obj Is String Then
						Me.SPOUSE_BIRTHDATE = DataListUtility.DataListStringValueToFuzzyDate(obj)
					Else
						Me.SPOUSE_BIRTHDATE = obj
					End If
				End If
			End If
		End If

		byteValue = 0
		If dfi.TryGetValueForPropertyAssignment("SPOUSE_GENDERCODE", byteValue) Then
			' Cast to the spouse's own enum type. As with GENDERCODE, no range check is made on
			' the stored byte.
			Me.SPOUSE_GENDERCODE = CType(byteValue, Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.BatchConstituentUpdate.ConstituentUpdateBatchRowEditFormData.SPOUSE_GENDERCODEVALUES)
		End If

		str = Nothing
		If dfi.TryGetValueForPropertyAssignment("SPOUSE_LOOKUPID", str) Then
			Me.SPOUSE_LOOKUPID = str
		End If

		guid = System.Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("SPOUSE_RELATIONSHIPTYPECODEID", guid) Then
			Me.SPOUSE_RELATIONSHIPTYPECODEID = guid
		End If

		guid = System.Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("SPOUSE_RECIPROCALTYPECODEID", guid) Then
			Me.SPOUSE_RECIPROCALTYPECODEID = guid
		End If

		guid = System.Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("BUSINESS_ID", guid) Then
			Me.BUSINESS_ID = guid
		End If

		str = Nothing
		If dfi.TryGetValueForPropertyAssignment("BUSINESS_ADDRESSBLOCK", str) Then
			Me.BUSINESS_ADDRESSBLOCK = str
		End If

		guid = System.Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("BUSINESS_ADDRESSTYPECODEID", guid) Then
			Me.BUSINESS_ADDRESSTYPECODEID = guid
		End If

		str = Nothing
		If dfi.TryGetValueForPropertyAssignment("BUSINESS_CART", str) Then
			Me.BUSINESS_CART = str
		End If

		str = Nothing
		If dfi.TryGetValueForPropertyAssignment("BUSINESS_CITY", str) Then
			Me.BUSINESS_CITY = str
		End If

		guid = System.Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("BUSINESS_COUNTRYID", guid) Then
			Me.BUSINESS_COUNTRYID = guid
		End If

		boolValue = False
		If dfi.TryGetValueForPropertyAssignment("BUSINESS_DONOTMAIL", boolValue) Then
				Me.BUSINESS_DONOTMAIL = boolValue
		End If

		guid = System.Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("BUSINESS_DONOTMAILREASONCODEID", guid) Then
			Me.BUSINESS_DONOTMAILREASONCODEID = guid
		End If

		str = Nothing
		If dfi.TryGetValueForPropertyAssignment("BUSINESS_DPC", str) Then
			Me.BUSINESS_DPC = str
		End If

		str = Nothing
		If dfi.TryGetValueForPropertyAssignment("BUSINESS_EMAILADDRESS", str) Then
			Me.BUSINESS_EMAILADDRESS = str
		End If

		guid = System.Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("BUSINESS_EMAILADDRESSTYPECODEID", guid) Then
			Me.BUSINESS_EMAILADDRESSTYPECODEID = guid
		End If

		guid = System.Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("BUSINESS_INDUSTRYCODEID", guid) Then
			Me.BUSINESS_INDUSTRYCODEID = guid
		End If

		str = Nothing
		If dfi.TryGetValueForPropertyAssignment("BUSINESS_LOOKUPID", str) Then
			Me.BUSINESS_LOOKUPID = str
		End If

		str = Nothing
		If dfi.TryGetValueForPropertyAssignment("BUSINESS_LOT", str) Then
			Me.BUSINESS_LOT = str
		End If

		str = Nothing
		If dfi.TryGetValueForPropertyAssignment("BUSINESS_NAME", str) Then
			Me.BUSINESS_NAME = str
		End If

		obj = Nothing
		dffv = Nothing
		' Same integer pattern as ORG_NUMEMPLOYEES, for the business fields.
		If dfi.TryGetValue("BUSINESS_NUMEMPLOYEES", dffv) Then
			If dffv IsNot Nothing Then
				obj = dffv.Value
				If obj IsNot Nothing AndAlso obj IsNot System.DBNull.Value Then
					If TypeOf obj Is String Then
						Me.BUSINESS_NUMEMPLOYEES = DataListUtility.DataListStringValueToInt(obj)
					Else
						Me.BUSINESS_NUMEMPLOYEES = obj
					End If
				End If
			End If
		End If

		obj = Nothing
		dffv = Nothing
		If dfi.TryGetValue("BUSINESS_NUMSUBSIDIARIES", dffv) Then
			If dffv IsNot Nothing Then
				obj = dffv.Value
				If obj IsNot Nothing AndAlso obj IsNot System.DBNull.Value Then
					If TypeOf obj Is String Then
						Me.BUSINESS_NUMSUBSIDIARIES = DataListUtility.DataListStringValueToInt(obj)
					Else
						Me.BUSINESS_NUMSUBSIDIARIES = obj
					End If
				End If
			End If
		End If

		guid = System.Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("BUSINESS_PARENTCORPID", guid) Then
			Me.BUSINESS_PARENTCORPID = guid
		End If

		str = Nothing
		If dfi.TryGetValueForPropertyAssignment("BUSINESS_PHONENUMBER", str) Then
			Me.BUSINESS_PHONENUMBER = str
		End If

		guid = System.Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("BUSINESS_PHONE_COUNTRYID", guid) Then
			Me.BUSINESS_PHONE_COUNTRYID = guid
		End If

		guid = System.Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("BUSINESS_PHONETYPECODEID", guid) Then
			Me.BUSINESS_PHONETYPECODEID = guid
		End If

		guid = System.Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("BUSINESS_RELATIONSHIPTYPECODEID", guid) Then
			Me.BUSINESS_RELATIONSHIPTYPECODEID = guid
		End If

		guid = System.Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("BUSINESS_RECIPROCALTYPECODEID", guid) Then
			Me.BUSINESS_RECIPROCALTYPECODEID = guid
		End If

		guid = System.Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("BUSINESS_STATEID", guid) Then
			Me.BUSINESS_STATEID = guid
		End If

		str = Nothing
		If dfi.TryGetValueForPropertyAssignment("BUSINESS_WEBADDRESS", str) Then
			Me.BUSINESS_WEBADDRESS = str
		End If

		str = Nothing
		If dfi.TryGetValueForPropertyAssignment("BUSINESS_POSTCODE", str) Then
			Me.BUSINESS_POSTCODE = str
		End If

		guid = System.Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST", guid) Then
			Me.SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST = guid
		End If

		guid = System.Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST", guid) Then
			Me.SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST = guid
		End If

		guid = System.Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST", guid) Then
			Me.BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST = guid
		End If

		guid = System.Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST", guid) Then
			Me.BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST = guid
		End If

		boolValue = False
		If dfi.TryGetValueForPropertyAssignment("BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS", boolValue) Then
				Me.BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS = boolValue
		End If

		obj = Nothing
		dffv = Nothing
		' A string is parsed with DataListStringValueToDec; any other value is converted to
		' Decimal at run time. Because the property cannot be empty, a missing or DBNull value
		' leaves it at 0 on a new object.
		If dfi.TryGetValue("BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR", dffv) Then
			If dffv IsNot Nothing Then
				obj = dffv.Value
				If obj IsNot Nothing AndAlso obj IsNot System.DBNull.Value Then
					If TypeOf obj Is String Then
						Me.BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(obj)
					Else
						Me.BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR = obj
					End If
				End If
			End If
		End If

		boolValue = False
		If dfi.TryGetValueForPropertyAssignment("BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", boolValue) Then
				Me.BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = boolValue
		End If

		obj = Nothing
		dffv = Nothing
		If dfi.TryGetValue("BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR", dffv) Then
			If dffv IsNot Nothing Then
				obj = dffv.Value
				If obj IsNot Nothing AndAlso obj IsNot System.DBNull.Value Then
					If TypeOf obj Is String Then
						Me.BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(obj)
					Else
						Me.BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR = obj
					End If
				End If
			End If
		End If

		guid = System.Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("BUSINESS_PRIMARYRECOGNITIONTYPECODEID", guid) Then
			Me.BUSINESS_PRIMARYRECOGNITIONTYPECODEID = guid
		End If

		guid = System.Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("BUSINESS_RECIPROCALRECOGNITIONTYPECODEID", guid) Then
			Me.BUSINESS_RECIPROCALRECOGNITIONTYPECODEID = guid
		End If

		' Reuses the dateTimeValue local declared for GROUPSTARTDATE. The property is assigned
		' only when the lookup reports success.
		If dfi.TryGetValueForPropertyAssignment("BUSINESS_EMAILADDRESSSTARTDATE", dateTimeValue) then
			 Me.BUSINESS_EMAILADDRESSSTARTDATE = dateTimeValue
    	End If		

		boolValue = False
		If dfi.TryGetValueForPropertyAssignment("SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS", boolValue) Then
				Me.SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS = boolValue
		End If

		obj = Nothing
		dffv = Nothing
		' Same Decimal pattern as BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR, for the spouse match
		' factors.
		If dfi.TryGetValue("SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR", dffv) Then
			If dffv IsNot Nothing Then
				obj = dffv.Value
				If obj IsNot Nothing AndAlso obj IsNot System.DBNull.Value Then
					If TypeOf obj Is String Then
						Me.SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(obj)
					Else
						Me.SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR = obj
					End If
				End If
			End If
		End If

		boolValue = False
		If dfi.TryGetValueForPropertyAssignment("SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", boolValue) Then
				Me.SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = boolValue
		End If

		obj = Nothing
		dffv = Nothing
		If dfi.TryGetValue("SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR", dffv) Then
			If dffv IsNot Nothing Then
				obj = dffv.Value
				If obj IsNot Nothing AndAlso obj IsNot System.DBNull.Value Then
					If TypeOf obj Is String Then
						Me.SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(obj)
					Else
						Me.SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR = obj
					End If
				End If
			End If
		End If

		guid = System.Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("SPOUSE_PRIMARYRECOGNITIONTYPECODEID", guid) Then
			Me.SPOUSE_PRIMARYRECOGNITIONTYPECODEID = guid
		End If

		guid = System.Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("SPOUSE_RECIPROCALRECOGNITIONTYPECODEID", guid) Then
			Me.SPOUSE_RECIPROCALRECOGNITIONTYPECODEID = guid
		End If

		obj = Nothing
		dffv = Nothing
		' Same collection pattern, producing CONSTITUENT_SITES_DATAITEM rows that each hold a site
		' ID.
		If dfi.TryGetValue("CONSTITUENT_SITES", dffv) Then
			If dffv IsNot Nothing Then
				obj = dffv.Value
				If obj IsNot Nothing AndAlso obj IsNot System.DBNull.Value Then
					obj = obj.[Items]
					If obj IsNot Nothing Then
                        Dim dataItems As New List(Of ConstituentUpdateBatchRowEditFormData.CONSTITUENT_SITES_DATAITEM)
						For Each dfiSub As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In obj
							Dim dataItem As New ConstituentUpdateBatchRowEditFormData.CONSTITUENT_SITES_DATAITEM()
							dataItem.SetValues(dfiSub)
							dataItems.Add(dataItem)
						Next
						obj = dataItems.ToArray
						Me.CONSTITUENT_SITES = obj
					End If
				End If
			End If
		End If

		obj = Nothing
		dffv = Nothing
		' Uses the same keys per row as ALTERNATELOOKUPIDS but fills a separate nested class, so
		' spouse and constituent lookup IDs never share an array.
		If dfi.TryGetValue("SPOUSE_ALTERNATELOOKUPIDS", dffv) Then
			If dffv IsNot Nothing Then
				obj = dffv.Value
				If obj IsNot Nothing AndAlso obj IsNot System.DBNull.Value Then
					obj = obj.[Items]
					If obj IsNot Nothing Then
                        Dim dataItems As New List(Of ConstituentUpdateBatchRowEditFormData.SPOUSE_ALTERNATELOOKUPIDS_DATAITEM)
						For Each dfiSub As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In obj
							Dim dataItem As New ConstituentUpdateBatchRowEditFormData.SPOUSE_ALTERNATELOOKUPIDS_DATAITEM()
							dataItem.SetValues(dfiSub)
							dataItems.Add(dataItem)
						Next
						obj = dataItems.ToArray
						Me.SPOUSE_ALTERNATELOOKUPIDS = obj
					End If
				End If
			End If
		End If

		str = Nothing
		If dfi.TryGetValueForPropertyAssignment("SPOUSE_IMPORTLOOKUPID", str) Then
			Me.SPOUSE_IMPORTLOOKUPID = str
		End If

	End Sub

	''' <summary>
	''' Builds a new DataFormItem and sets one key per property, in the same order SetValues reads
	''' them. Every value goes through a single Object local, so each property is boxed before
	''' SetValueIfNotNull receives it.
	''' </summary>
	Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
		Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
		Dim obj As Object = Nothing

		' Boxing a Nullable with no value gives Nothing, while a set value boxes to the plain
		' Integer. An unset SEQUENCE therefore reaches SetValueIfNotNull as Nothing.
		obj = Me.SEQUENCE
		dfi.SetValueIfNotNull("SEQUENCE", obj)

		obj = Me.PRIMARYRECORDID
		dfi.SetValueIfNotNull("PRIMARYRECORDID", obj)

		' An enum boxes to a non-Nothing object, so CONSTITUENTTYPECODE always reaches
		' SetValueIfNotNull with a value, even if it was never loaded.
		obj = Me.CONSTITUENTTYPECODE
		dfi.SetValueIfNotNull("CONSTITUENTTYPECODE", obj)

		' Saved as its storage string, not as the FuzzyDate object. This matches the string branch
		' that SetValues parses on load, so a save followed by a load keeps the same value.
		obj = Me.BIRTHDATE.ToStorageString()
		dfi.SetValueIfNotNull("BIRTHDATE", obj)

		obj = Me.FIRSTNAME
		dfi.SetValueIfNotNull("FIRSTNAME", obj)

		obj = Me.GENDERCODE
		dfi.SetValueIfNotNull("GENDERCODE", obj)

		obj = Me.GIVESANONYMOUSLY
		dfi.SetValueIfNotNull("GIVESANONYMOUSLY", obj)

		obj = Me.KEYNAME
		dfi.SetValueIfNotNull("KEYNAME", obj)

		obj = Me.LOOKUP_ID
		dfi.SetValueIfNotNull("LOOKUP_ID", obj)

		obj = Me.MAIDENNAME
		dfi.SetValueIfNotNull("MAIDENNAME", obj)

		obj = Me.MIDDLENAME
		dfi.SetValueIfNotNull("MIDDLENAME", obj)

		obj = Me.NICKNAME
		dfi.SetValueIfNotNull("NICKNAME", obj)

		obj = Me.SUFFIXCODEID
		dfi.SetValueIfNotNull("SUFFIXCODEID", obj)

		obj = Me.TITLECODEID
		dfi.SetValueIfNotNull("TITLECODEID", obj)

		obj = Me.WEBADDRESS
		dfi.SetValueIfNotNull("WEBADDRESS", obj)

		' A Nothing array is passed on as Nothing. Otherwise each row is turned into its own
		' DataFormItem, and the resulting array replaces obj before it is stored under the
		' collection key.
		obj = Me.ALTERNATELOOKUPIDS
		If obj IsNot Nothing AndAlso obj IsNot System.DBNull.Value Then
			Dim dfis As New List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			' The typed loop variable casts each element. An element that is Nothing would throw
			' NullReferenceException when its BuildDataFormItemForSave is called, so the array
			' must hold only real rows.
			For Each dataItem As ALTERNATELOOKUPIDS_DATAITEM In obj
				Dim dfiSub As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
				dfiSub = dataItem.BuildDataFormItemForSave()
				dfis.Add(dfiSub)
			Next
			' Converts the list to an array in the original row order, so the saved sub-items line
			' up with the array indexes.
			obj = dfis.ToArray
		End If
		dfi.SetValueIfNotNull("ALTERNATELOOKUPIDS", obj)

		' Same conversion as ALTERNATELOOKUPIDS, applied to the security attribute rows.
		obj = Me.SECURITYATTRIBUTES
		If obj IsNot Nothing AndAlso obj IsNot System.DBNull.Value Then
			Dim dfis As New List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			For Each dataItem As SECURITYATTRIBUTES_DATAITEM In obj
				Dim dfiSub As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
				dfiSub = dataItem.BuildDataFormItemForSave()
				dfis.Add(dfiSub)
			Next
			obj = dfis.ToArray
		End If
		dfi.SetValueIfNotNull("SECURITYATTRIBUTES", obj)

		obj = Me.DECEASED
		dfi.SetValueIfNotNull("DECEASED", obj)

		' Saved as a storage string in the same way as BIRTHDATE.
		obj = Me.DECEASEDDATE.ToStorageString()
		dfi.SetValueIfNotNull("DECEASEDDATE", obj)

		obj = Me.CONSTITUENT_SITEID
		dfi.SetValueIfNotNull("CONSTITUENT_SITEID", obj)

		' Same row conversion, applied to the interest rows.
		obj = Me.INTERESTS
		If obj IsNot Nothing AndAlso obj IsNot System.DBNull.Value Then
			Dim dfis As New List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			For Each dataItem As INTERESTS_DATAITEM In obj
				Dim dfiSub As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
				dfiSub = dataItem.BuildDataFormItemForSave()
				dfis.Add(dfiSub)
			Next
			obj = dfis.ToArray
		End If
		dfi.SetValueIfNotNull("INTERESTS", obj)

		obj = Me.PROSPECTMANAGERFUNDRAISERID
		dfi.SetValueIfNotNull("PROSPECTMANAGERFUNDRAISERID", obj)

		' Each address row builds its own DataFormItem through
		' ADDRESSES_DATAITEM.BuildDataFormItemForSave.
		obj = Me.ADDRESSES
		If obj IsNot Nothing AndAlso obj IsNot System.DBNull.Value Then
			Dim dfis As New List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			For Each dataItem As ADDRESSES_DATAITEM In obj
				Dim dfiSub As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
				dfiSub = dataItem.BuildDataFormItemForSave()
				dfis.Add(dfiSub)
			Next
			obj = dfis.ToArray
		End If
		dfi.SetValueIfNotNull("ADDRESSES", obj)

		' Same row conversion, applied to phone rows, whose month-day and time values are written
		' as storage strings inside each row.
		obj = Me.PHONES
		If obj IsNot Nothing AndAlso obj IsNot System.DBNull.Value Then
			Dim dfis As New List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			For Each dataItem As PHONES_DATAITEM In obj
				Dim dfiSub As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
				dfiSub = dataItem.BuildDataFormItemForSave()
				dfis.Add(dfiSub)
			Next
			obj = dfis.ToArray
		End If
		dfi.SetValueIfNotNull("PHONES", obj)

		' Same row conversion, applied to email rows.
		obj = Me.EMAILADDRESSES
		If obj IsNot Nothing AndAlso obj IsNot System.DBNull.Value Then
			Dim dfis As New List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			For Each dataItem As EMAILADDRESSES_DATAITEM In obj
				Dim dfiSub As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
				dfiSub = dataItem.BuildDataFormItemForSave()
				dfis.Add(dfiSub)
			Next
			obj = dfis.ToArray
		End If
		dfi.SetValueIfNotNull("EMAILADDRESSES", obj)

		' Same row conversion, applied to constituency rows.
		obj = Me.CONSTITUENCIES
		If obj IsNot Nothing AndAlso obj IsNot System.DBNull.Value Then
			Dim dfis As New List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			For Each dataItem As CONSTITUENCIES_DATAITEM In obj
				Dim dfiSub As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
				dfiSub = dataItem.BuildDataFormItemForSave()
				dfis.Add(dfiSub)
			Next
			obj = dfis.ToArray
		End If
		dfi.SetValueIfNotNull("CONSTITUENCIES", obj)

		obj = Me.GROUPTYPEID
		dfi.SetValueIfNotNull("GROUPTYPEID", obj)

		obj = Me.GROUPDESCRIPTION
		dfi.SetValueIfNotNull("GROUPDESCRIPTION", obj)

		' A boxed Nullable(Of DateTime) is Nothing when empty and a plain DateTime otherwise, so
		' no string conversion is needed for this date, unlike the FuzzyDate fields.
		obj = Me.GROUPSTARTDATE
		dfi.SetValueIfNotNull("GROUPSTARTDATE", obj)

		obj = Me.ORG_INDUSTRYCODEID
		dfi.SetValueIfNotNull("ORG_INDUSTRYCODEID", obj)

		obj = Me.ORG_NUMEMPLOYEES
		dfi.SetValueIfNotNull("ORG_NUMEMPLOYEES", obj)

		obj = Me.ORG_NUMSUBSIDIARIES
		dfi.SetValueIfNotNull("ORG_NUMSUBSIDIARIES", obj)

		obj = Me.ORG_PARENTCORPID
		dfi.SetValueIfNotNull("ORG_PARENTCORPID", obj)

		obj = Me.MARITALSTATUSCODEID
		dfi.SetValueIfNotNull("MARITALSTATUSCODEID", obj)

		obj = Me.SPOUSE_ID
		dfi.SetValueIfNotNull("SPOUSE_ID", obj)

		obj = Me.SPOUSE_TITLECODEID
		dfi.SetValueIfNotNull("SPOUSE_TITLECODEID", obj)

		obj = Me.SPOUSE_FIRSTNAME
		dfi.SetValueIfNotNull("SPOUSE_FIRSTNAME", obj)

		obj = Me.SPOUSE_NICKNAME
		dfi.SetValueIfNotNull("SPOUSE_NICKNAME", obj)

		obj = Me.SPOUSE_MIDDLENAME
		dfi.SetValueIfNotNull("SPOUSE_MIDDLENAME", obj)

		obj = Me.SPOUSE_MAIDENNAME
		dfi.SetValueIfNotNull("SPOUSE_MAIDENNAME", obj)

		obj = Me.SPOUSE_LASTNAME
		dfi.SetValueIfNotNull("SPOUSE_LASTNAME", obj)

		obj = Me.SPOUSE_SUFFIXCODEID
		dfi.SetValueIfNotNull("SPOUSE_SUFFIXCODEID", obj)

		' The spouse birth date follows the same storage-string path as BIRTHDATE.
		obj = Me.SPOUSE_BIRTHDATE.ToStorageString()
		dfi.SetValueIfNotNull("SPOUSE_BIRTHDATE", obj)

		' An enum, so it is always handed over with a value, as CONSTITUENTTYPECODE is.
		obj = Me.SPOUSE_GENDERCODE
		dfi.SetValueIfNotNull("SPOUSE_GENDERCODE", obj)

		obj = Me.SPOUSE_LOOKUPID
		dfi.SetValueIfNotNull("SPOUSE_LOOKUPID", obj)

		obj = Me.SPOUSE_RELATIONSHIPTYPECODEID
		dfi.SetValueIfNotNull("SPOUSE_RELATIONSHIPTYPECODEID", obj)

		obj = Me.SPOUSE_RECIPROCALTYPECODEID
		dfi.SetValueIfNotNull("SPOUSE_RECIPROCALTYPECODEID", obj)

		obj = Me.BUSINESS_ID
		dfi.SetValueIfNotNull("BUSINESS_ID", obj)

		obj = Me.BUSINESS_ADDRESSBLOCK
		dfi.SetValueIfNotNull("BUSINESS_ADDRESSBLOCK", obj)

		obj = Me.BUSINESS_ADDRESSTYPECODEID
		dfi.SetValueIfNotNull("BUSINESS_ADDRESSTYPECODEID", obj)

		obj = Me.BUSINESS_CART
		dfi.SetValueIfNotNull("BUSINESS_CART", obj)

		obj = Me.BUSINESS_CITY
		dfi.SetValueIfNotNull("BUSINESS_CITY", obj)

		obj = Me.BUSINESS_COUNTRYID
		dfi.SetValueIfNotNull("BUSINESS_COUNTRYID", obj)

		obj = Me.BUSINESS_DONOTMAIL
		dfi.SetValueIfNotNull("BUSINESS_DONOTMAIL", obj)

		obj = Me.BUSINESS_DONOTMAILREASONCODEID
		dfi.SetValueIfNotNull("BUSINESS_DONOTMAILREASONCODEID", obj)

		obj = Me.BUSINESS_DPC
		dfi.SetValueIfNotNull("BUSINESS_DPC", obj)

		obj = Me.BUSINESS_EMAILADDRESS
		dfi.SetValueIfNotNull("BUSINESS_EMAILADDRESS", obj)

		obj = Me.BUSINESS_EMAILADDRESSTYPECODEID
		dfi.SetValueIfNotNull("BUSINESS_EMAILADDRESSTYPECODEID", obj)

		obj = Me.BUSINESS_INDUSTRYCODEID
		dfi.SetValueIfNotNull("BUSINESS_INDUSTRYCODEID", obj)

		obj = Me.BUSINESS_LOOKUPID
		dfi.SetValueIfNotNull("BUSINESS_LOOKUPID", obj)

		obj = Me.BUSINESS_LOT
		dfi.SetValueIfNotNull("BUSINESS_LOT", obj)

		obj = Me.BUSINESS_NAME
		dfi.SetValueIfNotNull("BUSINESS_NAME", obj)

		obj = Me.BUSINESS_NUMEMPLOYEES
		dfi.SetValueIfNotNull("BUSINESS_NUMEMPLOYEES", obj)

		obj = Me.BUSINESS_NUMSUBSIDIARIES
		dfi.SetValueIfNotNull("BUSINESS_NUMSUBSIDIARIES", obj)

		obj = Me.BUSINESS_PARENTCORPID
		dfi.SetValueIfNotNull("BUSINESS_PARENTCORPID", obj)

		obj = Me.BUSINESS_PHONENUMBER
		dfi.SetValueIfNotNull("BUSINESS_PHONENUMBER", obj)

		obj = Me.BUSINESS_PHONE_COUNTRYID
		dfi.SetValueIfNotNull("BUSINESS_PHONE_COUNTRYID", obj)

		obj = Me.BUSINESS_PHONETYPECODEID
		dfi.SetValueIfNotNull("BUSINESS_PHONETYPECODEID", obj)

		obj = Me.BUSINESS_RELATIONSHIPTYPECODEID
		dfi.SetValueIfNotNull("BUSINESS_RELATIONSHIPTYPECODEID", obj)

		obj = Me.BUSINESS_RECIPROCALTYPECODEID
		dfi.SetValueIfNotNull("BUSINESS_RECIPROCALTYPECODEID", obj)

		obj = Me.BUSINESS_STATEID
		dfi.SetValueIfNotNull("BUSINESS_STATEID", obj)

		obj = Me.BUSINESS_WEBADDRESS
		dfi.SetValueIfNotNull("BUSINESS_WEBADDRESS", obj)

		obj = Me.BUSINESS_POSTCODE
		dfi.SetValueIfNotNull("BUSINESS_POSTCODE", obj)

		obj = Me.SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST
		dfi.SetValueIfNotNull("SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST", obj)

		obj = Me.SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST
		dfi.SetValueIfNotNull("SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST", obj)

		obj = Me.BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST
		dfi.SetValueIfNotNull("BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST", obj)

		obj = Me.BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST
		dfi.SetValueIfNotNull("BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST", obj)

		obj = Me.BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS
		dfi.SetValueIfNotNull("BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS", obj)

		' A Decimal never boxes to Nothing, so the match factor is always handed over, including a
		' value of 0.
		obj = Me.BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR
		dfi.SetValueIfNotNull("BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR", obj)

		obj = Me.BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
		dfi.SetValueIfNotNull("BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", obj)

		obj = Me.BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR
		dfi.SetValueIfNotNull("BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR", obj)

		obj = Me.BUSINESS_PRIMARYRECOGNITIONTYPECODEID
		dfi.SetValueIfNotNull("BUSINESS_PRIMARYRECOGNITIONTYPECODEID", obj)

		obj = Me.BUSINESS_RECIPROCALRECOGNITIONTYPECODEID
		dfi.SetValueIfNotNull("BUSINESS_RECIPROCALRECOGNITIONTYPECODEID", obj)

		' Saved as a boxed Nullable(Of DateTime), matching how SetValues reads it back through
		' TryGetValueForPropertyAssignment.
		obj = Me.BUSINESS_EMAILADDRESSSTARTDATE
		dfi.SetValueIfNotNull("BUSINESS_EMAILADDRESSSTARTDATE", obj)

		obj = Me.SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS
		dfi.SetValueIfNotNull("SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS", obj)

		obj = Me.SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR
		dfi.SetValueIfNotNull("SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR", obj)

		obj = Me.SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
		dfi.SetValueIfNotNull("SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", obj)

		obj = Me.SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR
		dfi.SetValueIfNotNull("SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR", obj)

		obj = Me.SPOUSE_PRIMARYRECOGNITIONTYPECODEID
		dfi.SetValueIfNotNull("SPOUSE_PRIMARYRECOGNITIONTYPECODEID", obj)

		obj = Me.SPOUSE_RECIPROCALRECOGNITIONTYPECODEID
		dfi.SetValueIfNotNull("SPOUSE_RECIPROCALRECOGNITIONTYPECODEID", obj)

		' Same row conversion, applied to site rows.
		obj = Me.CONSTITUENT_SITES
		If obj IsNot Nothing AndAlso obj IsNot System.DBNull.Value Then
			Dim dfis As New List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			For Each dataItem As CONSTITUENT_SITES_DATAITEM In obj
				Dim dfiSub As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
				dfiSub = dataItem.BuildDataFormItemForSave()
				dfis.Add(dfiSub)
			Next
			obj = dfis.ToArray
		End If
		dfi.SetValueIfNotNull("CONSTITUENT_SITES", obj)

		' Same row conversion, applied to the spouse's alternate lookup ID rows, under their own
		' key.
		obj = Me.SPOUSE_ALTERNATELOOKUPIDS
		If obj IsNot Nothing AndAlso obj IsNot System.DBNull.Value Then
			Dim dfis As New List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			For Each dataItem As SPOUSE_ALTERNATELOOKUPIDS_DATAITEM In obj
				Dim dfiSub As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
				dfiSub = dataItem.BuildDataFormItemForSave()
				dfis.Add(dfiSub)
			Next
			obj = dfis.ToArray
		End If
		dfi.SetValueIfNotNull("SPOUSE_ALTERNATELOOKUPIDS", obj)

		obj = Me.SPOUSE_IMPORTLOOKUPID
		dfi.SetValueIfNotNull("SPOUSE_IMPORTLOOKUPID", obj)

		' The returned item holds only what was passed to SetValueIfNotNull. Changing this object
		' afterwards does not change the returned item.
		Return dfi
	End Function

	''' <summary>
	''' Forwards to SetValues with no reset beforehand, so properties whose keys are absent from
	''' dataFormItem keep their current values.
	''' </summary>
	Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
		Me.SetValues(dataFormItem)
	End Sub

	''' <summary>
	''' One address row. SetValues and BuildDataFormItemForSave use the same key set, so a row
	''' survives a load and save unchanged as long as each key appears in both methods.
	''' </summary>
	Public NotInheritable Class ADDRESSES_DATAITEM
		''' <summary>
		''' Uses the same lookup patterns as the outer SetValues: typed lookups for Guid, string,
		''' Boolean and DateTime fields, and the raw TryGetValue path for month-day and integer
		''' fields that may arrive as text.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
			Dim obj As Object = Nothing
			Dim str As String = Nothing
			Dim guid As System.Guid
			guid = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("ID", guid) Then
				Me.ID = guid
			End If

			guid = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("ADDRESSID", guid) Then
				Me.ADDRESSID = guid
			End If

			guid = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("ADDRESSTYPECODEID", guid) Then
				Me.ADDRESSTYPECODEID = guid
			End If

			guid = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("COUNTRYID", guid) Then
				Me.COUNTRYID = guid
			End If

			str = Nothing
			If dfi.TryGetValueForPropertyAssignment("ADDRESSBLOCK", str) Then
				Me.ADDRESSBLOCK = str
			End If

			str = Nothing
			If dfi.TryGetValueForPropertyAssignment("CITY", str) Then
				Me.CITY = str
			End If

			guid = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("STATEID", guid) Then
				Me.STATEID = guid
			End If

			str = Nothing
			If dfi.TryGetValueForPropertyAssignment("POSTCODE", str) Then
				Me.POSTCODE = str
			End If

			' One Nullable(Of DateTime) local serves HISTORICALSTARTDATE, HISTORICALENDDATE and
			' LASTVALIDATIONATTEMPTDATE. It is never reset between them, and each property is
			' assigned only when its own lookup succeeds.
			Dim dateTimeValue As System.Nullable(Of System.DateTime)
			If dfi.TryGetValueForPropertyAssignment("HISTORICALSTARTDATE", dateTimeValue) Then
				Me.HISTORICALSTARTDATE = dateTimeValue
			End If

			If dfi.TryGetValueForPropertyAssignment("HISTORICALENDDATE", dateTimeValue) Then
				Me.HISTORICALENDDATE = dateTimeValue
			End If

			Dim boolValue As Boolean = False
			If dfi.TryGetValueForPropertyAssignment("ISPRIMARY", boolValue) Then
				Me.ISPRIMARY = boolValue
			End If

			boolValue = False
			If dfi.TryGetValueForPropertyAssignment("DONOTMAIL", boolValue) Then
				Me.DONOTMAIL = boolValue
			End If

			guid = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("DONOTMAILREASONCODEID", guid) Then
				Me.DONOTMAILREASONCODEID = guid
			End If

			boolValue = False
			If dfi.TryGetValueForPropertyAssignment("UPDATEHOUSEHOLD", boolValue) Then
				Me.UPDATEHOUSEHOLD = boolValue
			End If

			obj = Nothing
			dffv = Nothing
			' A string is parsed by DataListStringValueToMonthDay; any other value is assigned to
			' the MonthDay property through a run-time conversion.
			If dfi.TryGetValue("STARTDATE", dffv) Then
				If dffv IsNot Nothing Then
					obj = dffv.Value
					If obj IsNot Nothing AndAlso obj IsNot System.DBNull.Value Then
						If TypeOf obj Is String Then
							Me.STARTDATE = DataListUtility.DataListStringValueToMonthDay(obj)
						Else
							Me.STARTDATE = obj
						End If
					End If
				End If
			End If

			obj = Nothing
			dffv = Nothing
			If dfi.TryGetValue("ENDDATE", dffv) Then
				If dffv IsNot Nothing Then
					obj = dffv.Value
					If obj IsNot Nothing AndAlso obj IsNot System.DBNull.Value Then
						If TypeOf obj Is String Then
							Me.ENDDATE = DataListUtility.DataListStringValueToMonthDay(obj)
						Else
							Me.ENDDATE = obj
						End If
					End If
				End If
			End If

			guid = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("INFOSOURCECODEID", guid) Then
				Me.INFOSOURCECODEID = guid
			End If

			guid = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("COUNTYCODEID", guid) Then
				Me.COUNTYCODEID = guid
			End If

			str = Nothing
			If dfi.TryGetValueForPropertyAssignment("DPC", str) Then
				Me.DPC = str
			End If

			str = Nothing
			If dfi.TryGetValueForPropertyAssignment("CART", str) Then
				Me.CART = str
			End If

			str = Nothing
			If dfi.TryGetValueForPropertyAssignment("LOT", str) Then
				Me.LOT = str
			End If

			guid = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("REGIONCODEID", guid) Then
				Me.REGIONCODEID = guid
			End If

			guid = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("CONGRESSIONALDISTRICTCODEID", guid) Then
				Me.CONGRESSIONALDISTRICTCODEID = guid
			End If

			guid = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("STATEHOUSEDISTRICTCODEID", guid) Then
				Me.STATEHOUSEDISTRICTCODEID = guid
			End If

			guid = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("STATESENATEDISTRICTCODEID", guid) Then
				Me.STATESENATEDISTRICTCODEID = guid
			End If

			guid = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("LOCALPRECINCTCODEID", guid) Then
				Me.LOCALPRECINCTCODEID = guid
			End If

			obj = Nothing
			dffv = Nothing
			' Read with the same dual path as SEQUENCE. If the field is absent, the property keeps
			' its initial value of 0 instead of being empty.
			If dfi.TryGetValue("CERTIFICATIONDATA", dffv) Then
				If dffv IsNot Nothing Then
					obj = dffv.Value
					If obj IsNot Nothing AndAlso obj IsNot System.DBNull.Value Then
						If TypeOf obj Is String Then
							Me.CERTIFICATIONDATA = DataListUtility.DataListStringValueToInt(obj)
						Else
							Me.CERTIFICATIONDATA = obj
						End If
					End If
				End If
			End If

			If dfi.TryGetValueForPropertyAssignment("LASTVALIDATIONATTEMPTDATE", dateTimeValue) Then
				Me.LASTVALIDATIONATTEMPTDATE = dateTimeValue
			End If

			boolValue = False
			If dfi.TryGetValueForPropertyAssignment("OMITFROMVALIDATION", boolValue) Then
				Me.OMITFROMVALIDATION = boolValue
			End If

			str = Nothing
			If dfi.TryGetValueForPropertyAssignment("VALIDATIONMESSAGE", str) Then
				Me.VALIDATIONMESSAGE = str
			End If

			obj = Nothing
			dffv = Nothing
			If dfi.TryGetValue("SEQUENCE", dffv) Then
				If dffv IsNot Nothing Then
					obj = dffv.Value
					If obj IsNot Nothing AndAlso obj IsNot System.DBNull.Value Then
						If TypeOf obj Is String Then
							Me.SEQUENCE = DataListUtility.DataListStringValueToInt(obj)
						Else
							Me.SEQUENCE = obj
						End If
					End If
				End If
			End If

			str = Nothing
			If dfi.TryGetValueForPropertyAssignment("INFOSOURCECOMMENTS", str) Then
				Me.INFOSOURCECOMMENTS = str
			End If

		End Sub

		''' <summary>
		''' Builds the sub-item for one address row, in the same key order its SetValues reads. The
		''' outer BuildDataFormItemForSave calls it once per element of ADDRESSES.
		''' </summary>
		Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim obj As Object = Nothing

			obj = Me.ID
			dfi.SetValueIfNotNull("ID", obj)

			obj = Me.ADDRESSID
			dfi.SetValueIfNotNull("ADDRESSID", obj)

			obj = Me.ADDRESSTYPECODEID
			dfi.SetValueIfNotNull("ADDRESSTYPECODEID", obj)

			obj = Me.COUNTRYID
			dfi.SetValueIfNotNull("COUNTRYID", obj)

			obj = Me.ADDRESSBLOCK
			dfi.SetValueIfNotNull("ADDRESSBLOCK", obj)

			obj = Me.CITY
			dfi.SetValueIfNotNull("CITY", obj)

			obj = Me.STATEID
			dfi.SetValueIfNotNull("STATEID", obj)

			obj = Me.POSTCODE
			dfi.SetValueIfNotNull("POSTCODE", obj)

			obj = Me.HISTORICALSTARTDATE
			dfi.SetValueIfNotNull("HISTORICALSTARTDATE", obj)

			obj = Me.HISTORICALENDDATE
			dfi.SetValueIfNotNull("HISTORICALENDDATE", obj)

			obj = Me.ISPRIMARY
			dfi.SetValueIfNotNull("ISPRIMARY", obj)

			obj = Me.DONOTMAIL
			dfi.SetValueIfNotNull("DONOTMAIL", obj)

			obj = Me.DONOTMAILREASONCODEID
			dfi.SetValueIfNotNull("DONOTMAILREASONCODEID", obj)

			obj = Me.UPDATEHOUSEHOLD
			dfi.SetValueIfNotNull("UPDATEHOUSEHOLD", obj)

			' STARTDATE and ENDDATE are written as MonthDay storage strings, the form
			' DataListStringValueToMonthDay parses on load.
			obj = Me.STARTDATE.ToStorageString()
			dfi.SetValueIfNotNull("STARTDATE", obj)

			obj = Me.ENDDATE.ToStorageString()
			dfi.SetValueIfNotNull("ENDDATE", obj)

			obj = Me.INFOSOURCECODEID
			dfi.SetValueIfNotNull("INFOSOURCECODEID", obj)

			obj = Me.COUNTYCODEID
			dfi.SetValueIfNotNull("COUNTYCODEID", obj)

			obj = Me.DPC
			dfi.SetValueIfNotNull("DPC", obj)

			obj = Me.CART
			dfi.SetValueIfNotNull("CART", obj)

			obj = Me.LOT
			dfi.SetValueIfNotNull("LOT", obj)

			obj = Me.REGIONCODEID
			dfi.SetValueIfNotNull("REGIONCODEID", obj)

			obj = Me.CONGRESSIONALDISTRICTCODEID
			dfi.SetValueIfNotNull("CONGRESSIONALDISTRICTCODEID", obj)

			obj = Me.STATEHOUSEDISTRICTCODEID
			dfi.SetValueIfNotNull("STATEHOUSEDISTRICTCODEID", obj)

			obj = Me.STATESENATEDISTRICTCODEID
			dfi.SetValueIfNotNull("STATESENATEDISTRICTCODEID", obj)

			obj = Me.LOCALPRECINCTCODEID
			dfi.SetValueIfNotNull("LOCALPRECINCTCODEID", obj)

			' Starts at 0 instead of empty, so a row created in code hands over a
			' CERTIFICATIONDATA value even when nothing set it.
			obj = Me.CERTIFICATIONDATA
			dfi.SetValueIfNotNull("CERTIFICATIONDATA", obj)

			obj = Me.LASTVALIDATIONATTEMPTDATE
			dfi.SetValueIfNotNull("LASTVALIDATIONATTEMPTDATE", obj)

			obj = Me.OMITFROMVALIDATION
			dfi.SetValueIfNotNull("OMITFROMVALIDATION", obj)

			obj = Me.VALIDATIONMESSAGE
			dfi.SetValueIfNotNull("VALIDATIONMESSAGE", obj)

			obj = Me.SEQUENCE
			dfi.SetValueIfNotNull("SEQUENCE", obj)

			obj = Me.INFOSOURCECOMMENTS
			dfi.SetValueIfNotNull("INFOSOURCECOMMENTS", obj)

			Return dfi
		End Function

		Public Property ID As System.Nullable(Of System.Guid)
		Public Property ADDRESSID As System.Nullable(Of System.Guid)
		Public Property ADDRESSTYPECODEID As System.Nullable(Of System.Guid)
		Public Property COUNTRYID As System.Nullable(Of System.Guid)
		Public Property ADDRESSBLOCK As String
		Public Property CITY As String
		Public Property STATEID As System.Nullable(Of System.Guid)
		Public Property POSTCODE As String
		Public Property HISTORICALSTARTDATE As System.Nullable(Of System.DateTime)
		Public Property HISTORICALENDDATE As System.Nullable(Of System.DateTime)
		Public Property ISPRIMARY As System.Nullable(Of Boolean)
		Public Property DONOTMAIL As System.Nullable(Of Boolean)
		Public Property DONOTMAILREASONCODEID As System.Nullable(Of System.Guid)
		Public Property UPDATEHOUSEHOLD As System.Nullable(Of Boolean)
		Public Property STARTDATE As MonthDay
		Public Property ENDDATE As MonthDay
		Public Property INFOSOURCECODEID As System.Nullable(Of System.Guid)
		Public Property COUNTYCODEID As System.Nullable(Of System.Guid)
		Public Property DPC As String
		Public Property CART As String
		Public Property LOT As String
		Public Property REGIONCODEID As System.Nullable(Of System.Guid)
		Public Property CONGRESSIONALDISTRICTCODEID As System.Nullable(Of System.Guid)
		Public Property STATEHOUSEDISTRICTCODEID As System.Nullable(Of System.Guid)
		Public Property STATESENATEDISTRICTCODEID As System.Nullable(Of System.Guid)
		Public Property LOCALPRECINCTCODEID As System.Nullable(Of System.Guid)
		''' <summary>
		''' Initialised to 0, so it is never empty on a new row, unlike the other Nullable
		''' properties of this class.
		''' </summary>
		Public Property CERTIFICATIONDATA As System.Nullable(Of Integer) = 0
		Public Property LASTVALIDATIONATTEMPTDATE As System.Nullable(Of System.DateTime)
		Public Property OMITFROMVALIDATION As System.Nullable(Of Boolean)
		Public Property VALIDATIONMESSAGE As String
		Public Property SEQUENCE As System.Nullable(Of Integer)
		Public Property INFOSOURCECOMMENTS As String
	End Class

	''' <summary>
	''' One alternate lookup ID row: a type code ID, the lookup text and an
	''' ORIGINALALTERNATELOOKUPID Guid. Its keys are the same as those of
	''' SPOUSE_ALTERNATELOOKUPIDS_DATAITEM.
	''' </summary>
	Public NotInheritable Class ALTERNATELOOKUPIDS_DATAITEM
		Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
			Dim obj As Object = Nothing
			Dim str As String = Nothing
			Dim guid As System.Guid
			guid = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("ALTERNATELOOKUPIDTYPECODEID", guid) Then
				Me.ALTERNATELOOKUPIDTYPECODEID = guid
			End If

			str = Nothing
			If dfi.TryGetValueForPropertyAssignment("ALTERNATELOOKUPID", str) Then
				Me.ALTERNATELOOKUPID = str
			End If

			guid = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("ORIGINALALTERNATELOOKUPID", guid) Then
				Me.ORIGINALALTERNATELOOKUPID = guid
			End If

		End Sub

		''' <summary>
		''' Hands over the three fields under the keys its SetValues reads. Unset Nullable Guids box
		''' to Nothing.
		''' </summary>
		Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim obj As Object = Nothing

			obj = Me.ALTERNATELOOKUPIDTYPECODEID
			dfi.SetValueIfNotNull("ALTERNATELOOKUPIDTYPECODEID", obj)

			obj = Me.ALTERNATELOOKUPID
			dfi.SetValueIfNotNull("ALTERNATELOOKUPID", obj)

			obj = Me.ORIGINALALTERNATELOOKUPID
			dfi.SetValueIfNotNull("ORIGINALALTERNATELOOKUPID", obj)

			Return dfi
		End Function

		Public Property ALTERNATELOOKUPIDTYPECODEID As System.Nullable(Of System.Guid)
		Public Property ALTERNATELOOKUPID As String
		Public Property ORIGINALALTERNATELOOKUPID As System.Nullable(Of System.Guid)
	End Class

	''' <summary>
	''' One security attribute row holding a single Guid, read and written under the same key.
	''' </summary>
	Public NotInheritable Class SECURITYATTRIBUTES_DATAITEM
		Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
			Dim obj As Object = Nothing
			Dim guid As System.Guid
			guid = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("CONSTIT_SECURITY_ATTRIBUTEID", guid) Then
				Me.CONSTIT_SECURITY_ATTRIBUTEID = guid
			End If

		End Sub

		Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim obj As Object = Nothing

			obj = Me.CONSTIT_SECURITY_ATTRIBUTEID
			dfi.SetValueIfNotNull("CONSTIT_SECURITY_ATTRIBUTEID", obj)

			Return dfi
		End Function

		Public Property CONSTIT_SECURITY_ATTRIBUTEID As System.Nullable(Of System.Guid)
	End Class

	''' <summary>
	''' One interest row: an interest code ID and a free-text note.
	''' </summary>
	Public NotInheritable Class INTERESTS_DATAITEM
		Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
			Dim obj As Object = Nothing
			Dim str As String = Nothing
			Dim guid As System.Guid
			guid = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("CONSTITUENTINTERESTCODEID", guid) Then
				Me.CONSTITUENTINTERESTCODEID = guid
			End If

			str = Nothing
			If dfi.TryGetValueForPropertyAssignment("NOTE", str) Then
				Me.NOTE = str
			End If

		End Sub

		Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim obj As Object = Nothing

			obj = Me.CONSTITUENTINTERESTCODEID
			dfi.SetValueIfNotNull("CONSTITUENTINTERESTCODEID", obj)

			obj = Me.NOTE
			dfi.SetValueIfNotNull("NOTE", obj)

			Return dfi
		End Function

		Public Property CONSTITUENTINTERESTCODEID As System.Nullable(Of System.Guid)
		Public Property NOTE As String
	End Class

	''' <summary>
	''' One phone row. Seasonal dates are MonthDay values, the call window uses HourMinute values,
	''' and STARTDATE and ENDDATE are full DateTime values, so each kind takes a different load and
	''' save path.
	''' </summary>
	Public NotInheritable Class PHONES_DATAITEM
		Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
			Dim obj As Object = Nothing
			Dim str As String = Nothing
			Dim guid As System.Guid
			guid = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("PHONETYPECODEID", guid) Then
				Me.PHONETYPECODEID = guid
			End If

			str = Nothing
			If dfi.TryGetValueForPropertyAssignment("NUMBER", str) Then
				Me.NUMBER = str
			End If

			guid = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("COUNTRYID", guid) Then
				Me.COUNTRYID = guid
			End If

			Dim boolValue As Boolean = False
			If dfi.TryGetValueForPropertyAssignment("ISPRIMARY", boolValue) Then
				Me.ISPRIMARY = boolValue
			End If

			obj = Nothing
			dffv = Nothing
			' A string is parsed by DataListStringValueToMonthDay; any other value is converted at
			' run time. A missing field leaves the initial value set on the property declaration.
			If dfi.TryGetValue("SEASONALSTARTDATE", dffv) Then
				If dffv IsNot Nothing Then
					obj = dffv.Value
					If obj IsNot Nothing AndAlso obj IsNot System.DBNull.Value Then
						If TypeOf obj Is String Then
							Me.SEASONALSTARTDATE = DataListUtility.DataListStringValueToMonthDay(obj)
						Else
							Me.SEASONALSTARTDATE = obj
						End If
					End If
				End If
			End If

			obj = Nothing
			dffv = Nothing
			If dfi.TryGetValue("SEASONALENDDATE", dffv) Then
				If dffv IsNot Nothing Then
					obj = dffv.Value
					If obj IsNot Nothing AndAlso obj IsNot System.DBNull.Value Then
						If TypeOf obj Is String Then
							Me.SEASONALENDDATE = DataListUtility.DataListStringValueToMonthDay(obj)
						Else
							Me.SEASONALENDDATE = obj
						End If
					End If
				End If
			End If

			boolValue = False
			If dfi.TryGetValueForPropertyAssignment("DONOTCALL", boolValue) Then
				Me.DONOTCALL = boolValue
			End If

			boolValue = False
			If dfi.TryGetValueForPropertyAssignment("UPDATEHOUSEHOLD", boolValue) Then
				Me.UPDATEHOUSEHOLD = boolValue
			End If

			obj = Nothing
			dffv = Nothing
			If dfi.TryGetValue("SEQUENCE", dffv) Then
				If dffv IsNot Nothing Then
					obj = dffv.Value
					If obj IsNot Nothing AndAlso obj IsNot System.DBNull.Value Then
						If TypeOf obj Is String Then
							Me.SEQUENCE = DataListUtility.DataListStringValueToInt(obj)
						Else
							Me.SEQUENCE = obj
						End If
					End If
				End If
			End If

			obj = Nothing
			dffv = Nothing
			' Time-of-day values may arrive as text parsed by DataListStringValueToHourMinute;
			' otherwise they are converted to HourMinute at run time.
			If dfi.TryGetValue("STARTTIME", dffv) Then
				If dffv IsNot Nothing Then
					obj = dffv.Value
					If obj IsNot Nothing AndAlso obj IsNot System.DBNull.Value Then
						If TypeOf obj Is String Then
							Me.STARTTIME = DataListUtility.DataListStringValueToHourMinute(obj)
						Else
							Me.STARTTIME = obj
						End If
					End If
				End If
			End If

			obj = Nothing
			dffv = Nothing
			If dfi.TryGetValue("ENDTIME", dffv) Then
				If dffv IsNot Nothing Then
					obj = dffv.Value
					If obj IsNot Nothing AndAlso obj IsNot System.DBNull.Value Then
						If TypeOf obj Is String Then
							Me.ENDTIME = DataListUtility.DataListStringValueToHourMinute(obj)
						Else
							Me.ENDTIME = obj
						End If
					End If
				End If
			End If

			' Unlike the MonthDay fields above, these are full DateTime values read through the
			' typed lookup. The local is shared by STARTDATE and ENDDATE.
			Dim dateTimeValue As System.Nullable(Of System.DateTime)
			If dfi.TryGetValueForPropertyAssignment("STARTDATE", dateTimeValue) Then
				Me.STARTDATE = dateTimeValue
			End If

			If dfi.TryGetValueForPropertyAssignment("ENDDATE", dateTimeValue) Then
				Me.ENDDATE = dateTimeValue
			End If

		End Sub

		''' <summary>
		''' Builds one phone row's sub-item. The MonthDay and HourMinute properties are converted
		''' with ToStorageString, and the DateTime properties are handed over as boxed Nullables.
		''' </summary>
		Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim obj As Object = Nothing

			obj = Me.PHONETYPECODEID
			dfi.SetValueIfNotNull("PHONETYPECODEID", obj)

			obj = Me.NUMBER
			dfi.SetValueIfNotNull("NUMBER", obj)

			obj = Me.COUNTRYID
			dfi.SetValueIfNotNull("COUNTRYID", obj)

			obj = Me.ISPRIMARY
			dfi.SetValueIfNotNull("ISPRIMARY", obj)

			obj = Me.SEASONALSTARTDATE.ToStorageString()
			dfi.SetValueIfNotNull("SEASONALSTARTDATE", obj)

			obj = Me.SEASONALENDDATE.ToStorageString()
			dfi.SetValueIfNotNull("SEASONALENDDATE", obj)

			obj = Me.DONOTCALL
			dfi.SetValueIfNotNull("DONOTCALL", obj)

			obj = Me.UPDATEHOUSEHOLD
			dfi.SetValueIfNotNull("UPDATEHOUSEHOLD", obj)

			obj = Me.SEQUENCE
			dfi.SetValueIfNotNull("SEQUENCE", obj)

			' STARTTIME and ENDTIME are written as HourMinute storage strings, the text form their
			' load path parses.
			obj = Me.STARTTIME.ToStorageString()
			dfi.SetValueIfNotNull("STARTTIME", obj)

			obj = Me.ENDTIME.ToStorageString()
			dfi.SetValueIfNotNull("ENDTIME", obj)

			obj = Me.STARTDATE
			dfi.SetValueIfNotNull("STARTDATE", obj)

			obj = Me.ENDDATE
			dfi.SetValueIfNotNull("ENDDATE", obj)

			Return dfi
		End Function

		Public Property PHONETYPECODEID As System.Nullable(Of System.Guid)
		Public Property NUMBER As String
		Public Property COUNTRYID As System.Nullable(Of System.Guid)
		Public Property ISPRIMARY As System.Nullable(Of Boolean)
		''' <summary>
		''' Both seasonal dates start from a MonthDay converted from a String literal instead of the
		''' type's default value. Rows that never load these fields are saved with that initial
		''' value.
		''' </summary>
		Public Property SEASONALSTARTDATE As MonthDay = CType("0000", MonthDay)
		Public Property SEASONALENDDATE As MonthDay = CType("0000", MonthDay)
		Public Property DONOTCALL As System.Nullable(Of Boolean)
		Public Property UPDATEHOUSEHOLD As System.Nullable(Of Boolean)
		Public Property SEQUENCE As System.Nullable(Of Integer)
		Public Property STARTTIME As HourMinute
		Public Property ENDTIME As HourMinute
		Public Property STARTDATE As System.Nullable(Of System.DateTime)
		Public Property ENDDATE As System.Nullable(Of System.DateTime)
	End Class

	''' <summary>
	''' One email row: type code ID, address, flags, sequence and a DateTime range.
	''' </summary>
	Public NotInheritable Class EMAILADDRESSES_DATAITEM
		Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
			Dim obj As Object = Nothing
			Dim str As String = Nothing
			Dim guid As System.Guid
			guid = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("EMAILADDRESSTYPECODEID", guid) Then
				Me.EMAILADDRESSTYPECODEID = guid
			End If

			str = Nothing
			If dfi.TryGetValueForPropertyAssignment("EMAILADDRESS", str) Then
				Me.EMAILADDRESS = str
			End If

			Dim boolValue As Boolean = False
			If dfi.TryGetValueForPropertyAssignment("ISPRIMARY", boolValue) Then
				Me.ISPRIMARY = boolValue
			End If

			boolValue = False
			If dfi.TryGetValueForPropertyAssignment("DONOTEMAIL", boolValue) Then
				Me.DONOTEMAIL = boolValue
			End If

			boolValue = False
			If dfi.TryGetValueForPropertyAssignment("UPDATEHOUSEHOLD", boolValue) Then
				Me.UPDATEHOUSEHOLD = boolValue
			End If

			obj = Nothing
			dffv = Nothing
			' Same dual integer path as the outer SEQUENCE.
			If dfi.TryGetValue("SEQUENCE", dffv) Then
				If dffv IsNot Nothing Then
					obj = dffv.Value
					If obj IsNot Nothing AndAlso obj IsNot System.DBNull.Value Then
						If TypeOf obj Is String Then
							Me.SEQUENCE = DataListUtility.DataListStringValueToInt(obj)
						Else
							Me.SEQUENCE = obj
						End If
					End If
				End If
			End If

			Dim dateTimeValue As System.Nullable(Of System.DateTime)
			If dfi.TryGetValueForPropertyAssignment("STARTDATE", dateTimeValue) Then
				Me.STARTDATE = dateTimeValue
			End If

			If dfi.TryGetValueForPropertyAssignment("ENDDATE", dateTimeValue) Then
				Me.ENDDATE = dateTimeValue
			End If

		End Sub

		''' <summary>
		''' Builds the sub-item for one email row, with keys matching its SetValues.
		''' </summary>
		Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim obj As Object = Nothing

			obj = Me.EMAILADDRESSTYPECODEID
			dfi.SetValueIfNotNull("EMAILADDRESSTYPECODEID", obj)

			obj = Me.EMAILADDRESS
			dfi.SetValueIfNotNull("EMAILADDRESS", obj)

			obj = Me.ISPRIMARY
			dfi.SetValueIfNotNull("ISPRIMARY", obj)

			obj = Me.DONOTEMAIL
			dfi.SetValueIfNotNull("DONOTEMAIL", obj)

			obj = Me.UPDATEHOUSEHOLD
			dfi.SetValueIfNotNull("UPDATEHOUSEHOLD", obj)

			obj = Me.SEQUENCE
			dfi.SetValueIfNotNull("SEQUENCE", obj)

			obj = Me.STARTDATE
			dfi.SetValueIfNotNull("STARTDATE", obj)

			obj = Me.ENDDATE
			dfi.SetValueIfNotNull("ENDDATE", obj)

			Return dfi
		End Function

		Public Property EMAILADDRESSTYPECODEID As System.Nullable(Of System.Guid)
		Public Property EMAILADDRESS As String
		Public Property ISPRIMARY As System.Nullable(Of Boolean)
		Public Property DONOTEMAIL As System.Nullable(Of Boolean)
		Public Property UPDATEHOUSEHOLD As System.Nullable(Of Boolean)
		Public Property SEQUENCE As System.Nullable(Of Integer)
		Public Property STARTDATE As System.Nullable(Of System.DateTime)
		Public Property ENDDATE As System.Nullable(Of System.DateTime)
	End Class

	''' <summary>
	''' One constituency row: a code ID plus DATEFROM and DATETO, with both dates read through one
	''' shared Nullable local.
	''' </summary>
	Public NotInheritable Class CONSTITUENCIES_DATAITEM
		Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
			Dim obj As Object = Nothing
			Dim guid As System.Guid
			guid = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("CONSTITUENCYCODEID", guid) Then
				Me.CONSTITUENCYCODEID = guid
			End If

			Dim dateTimeValue As System.Nullable(Of System.DateTime)
			If dfi.TryGetValueForPropertyAssignment("DATEFROM", dateTimeValue) Then
				Me.DATEFROM = dateTimeValue
			End If

			If dfi.TryGetValueForPropertyAssignment("DATETO", dateTimeValue) Then
				Me.DATETO = dateTimeValue
			End If

		End Sub

		''' <summary>
		''' Hands over the code ID and both dates as boxed Nullables, so an unset date reaches
		''' SetValueIfNotNull as Nothing.
		''' </summary>
		Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim obj As Object = Nothing

			obj = Me.CONSTITUENCYCODEID
			dfi.SetValueIfNotNull("CONSTITUENCYCODEID", obj)

			obj = Me.DATEFROM
			dfi.SetValueIfNotNull("DATEFROM", obj)

			obj = Me.DATETO
			dfi.SetValueIfNotNull("DATETO", obj)

			Return dfi
		End Function

		Public Property CONSTITUENCYCODEID As System.Nullable(Of System.Guid)
		Public Property DATEFROM As System.Nullable(Of System.DateTime)
		Public Property DATETO As System.Nullable(Of System.DateTime)
	End Class

	''' <summary>
	''' One site row holding a single site Guid.
	''' </summary>
	Public NotInheritable Class CONSTITUENT_SITES_DATAITEM
		Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
			Dim obj As Object = Nothing
			Dim guid As System.Guid
			guid = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("SITEID", guid) Then
				Me.SITEID = guid
			End If

		End Sub

		Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim obj As Object = Nothing

			obj = Me.SITEID
			dfi.SetValueIfNotNull("SITEID", obj)

			Return dfi
		End Function

		Public Property SITEID As System.Nullable(Of System.Guid)
	End Class

	''' <summary>
	''' Mirrors ALTERNATELOOKUPIDS_DATAITEM field for field but is a separate type, so the
	''' constituent and spouse arrays cannot hold each other's rows.
	''' </summary>
	Public NotInheritable Class SPOUSE_ALTERNATELOOKUPIDS_DATAITEM
		Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
			Dim obj As Object = Nothing
			Dim str As String = Nothing
			Dim guid As System.Guid
			guid = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("ALTERNATELOOKUPIDTYPECODEID", guid) Then
				Me.ALTERNATELOOKUPIDTYPECODEID = guid
			End If

			str = Nothing
			If dfi.TryGetValueForPropertyAssignment("ALTERNATELOOKUPID", str) Then
				Me.ALTERNATELOOKUPID = str
			End If

			guid = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("ORIGINALALTERNATELOOKUPID", guid) Then
				Me.ORIGINALALTERNATELOOKUPID = guid
			End If

		End Sub

		''' <summary>
		''' Hands over the same three keys as the constituent version; the outer class stores the
		''' result under SPOUSE_ALTERNATELOOKUPIDS.
		''' </summary>
		Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim obj As Object = Nothing

			obj = Me.ALTERNATELOOKUPIDTYPECODEID
			dfi.SetValueIfNotNull("ALTERNATELOOKUPIDTYPECODEID", obj)

			obj = Me.ALTERNATELOOKUPID
			dfi.SetValueIfNotNull("ALTERNATELOOKUPID", obj)

			obj = Me.ORIGINALALTERNATELOOKUPID
			dfi.SetValueIfNotNull("ORIGINALALTERNATELOOKUPID", obj)

			Return dfi
		End Function

		Public Property ALTERNATELOOKUPIDTYPECODEID As System.Nullable(Of System.Guid)
		Public Property ALTERNATELOOKUPID As String
		Public Property ORIGINALALTERNATELOOKUPID As System.Nullable(Of System.Guid)
	End Class
End Class
End Namespace

' Holds the values of the constituent data review address add form and converts them to and from
' the DataFormItem that the web API exchanges. Every constructor that takes input, and
' SetValuesFromDataFormItem, ends up in SetValues (the XML string constructor goes through the
' base class first). SetValues copies each recognised key onto its property. ToDataFormItem goes
' the other way through BuildDataFormItemForSave, which builds a fresh item from the current
' property values. Two nested classes map the rows of the two country collections, and an enum
' supplies the values of ORIGINCODE.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace AddForms.Address
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
Public NotInheritable Class ConstituentDataReviewAddressAddDataFormData
	Inherits Eltelix.DorveTec.WebAPI.AddFormData

#Region "CTor"

	''' <summary>
	''' Leaves every property at its declared default (DONOTMAIL False, STARTDATE "0000", ORIGINCODE
	''' User, the rest Nothing) so callers can fill it before calling ToDataFormItem.
	''' </summary>
	Public Sub New()

	End Sub

	''' <summary>
	''' The null-conditional check means a missing reply, or a reply without a DataFormItem, gives
	''' an instance holding only defaults instead of throwing. The request argument is not read.
	''' </summary>
	Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
		If reply?.DataFormItem IsNot Nothing Then
			SetValues(reply.DataFormItem)
		End If
	End Sub

	''' <summary>
	''' A Nothing argument is harmless because SetValues returns at once on Nothing, leaving the
	''' defaults in place.
	''' </summary>
	Public Sub New(ByVal dfi As DataFormItem)

		SetValues(dfi)

	End Sub

	''' <summary>
	''' Unlike the other constructors, the XML text goes to the base class overload of
	''' SetValuesFromDataFormItem that takes a string, not straight to SetValues.
	''' </summary>
	Public Sub New(ByVal dataFormItemXml As String)
		MyBase.New
		MyBase.SetValuesFromDataFormItem(dataFormItemXml)
	End Sub

#End Region

#Region "Top Level Properties"

	''' <summary>
	''' Nullable properties without an initialiser start as Nothing until SetValues or the caller
	''' assigns them.
	''' </summary>
	Public Property ADDRESSTYPECODEID As System.Nullable(Of System.Guid)
	Public Property ADDRESSBLOCK As System.String
	Public Property CITY As System.String
	Public Property STATEID As System.Nullable(Of System.Guid)
	Public Property POSTCODE As System.String
	Public Property COUNTRYID As System.Nullable(Of System.Guid)
	''' <summary>
	''' These flags start at False rather than Nothing, so a new form carries a concrete value for
	''' each of them even if it is never set.
	''' </summary>
	Public Property DONOTMAIL As System.Nullable(Of System.Boolean) = False
	Public Property CART As System.String
	Public Property LOT As System.String
	Public Property DPC As System.String
	''' <summary>
	''' Both dates are initialised from the string "0000" through a conversion from String defined
	''' on MonthDay. They are saved with ToStorageString.
	''' </summary>
	Public Property STARTDATE As MonthDay = "0000"
	Public Property ENDDATE As MonthDay = "0000"
	Public Property [PRIMARY] As System.Nullable(Of System.Boolean) = False
	Public Property HISTORICALSTARTDATE As System.Nullable(Of System.DateTime)
	Public Property RECENTMOVE As System.Nullable(Of System.Boolean) = False
	Public Property OLDADDRESSID As System.Nullable(Of System.Guid)
	Public Property SPOUSENAME As System.String
	Public Property UPDATEMATCHINGSPOUSEADDRESSES As System.Nullable(Of System.Boolean) = False
	Public Property OMITFROMVALIDATION As System.Nullable(Of System.Boolean) = False
	Public Property COUNTYCODEID As System.Nullable(Of System.Guid)
	Public Property CONGRESSIONALDISTRICTCODEID As System.Nullable(Of System.Guid)
	Public Property STATEHOUSEDISTRICTCODEID As System.Nullable(Of System.Guid)
	Public Property STATESENATEDISTRICTCODEID As System.Nullable(Of System.Guid)
	Public Property LOCALPRECINCTCODEID As System.Nullable(Of System.Guid)
	Public Property INFOSOURCECODEID As System.Nullable(Of System.Guid)
	Public Property REGIONCODEID As System.Nullable(Of System.Guid)
	Public Property LASTVALIDATIONATTEMPTDATE As System.Nullable(Of System.DateTime)
	Public Property VALIDATIONMESSAGE As System.String
	''' <summary>
	''' Defaults to 0. On load it accepts either a string or a boxed Int32.
	''' </summary>
	Public Property CERTIFICATIONDATA As System.Nullable(Of System.Int32) = 0
	''' <summary>
	''' A public field rather than a property. SetValues replaces it with one element per row of the
	''' loaded collection.
	''' </summary>
	Public ZIPLOOKUPCOUNTRIES As ZIPLOOKUPCOUNTRIES_DATAITEM()
	Public Property ISHOUSEHOLD As System.Nullable(Of System.Boolean)
	Public Property ISHOUSEHOLDMEMBER As System.Nullable(Of System.Boolean)
	Public Property UPDATEMATCHINGHOUSEHOLDADDRESSES As System.Nullable(Of System.Boolean)
	''' <summary>
	''' Filled the same way as ZIPLOOKUPCOUNTRIES, with one VALIDATIONCOUNTRIES_DATAITEM per row.
	''' </summary>
	Public VALIDATIONCOUNTRIES As VALIDATIONCOUNTRIES_DATAITEM()
	Public Property DONOTMAILREASONCODEID As System.Nullable(Of System.Guid)
	Public Property INFOSOURCECOMMENTS As System.String
	Public Property ISCONFIDENTIAL As System.Nullable(Of System.Boolean) = False
	Public Property CONSTITUENTDATAREVIEWROLLBACKREASONID As System.Nullable(Of System.Guid)
	Public Property FORCEDPRIMARY As System.Nullable(Of System.Boolean)
	Public Property CANEDITPRIMARY As System.Nullable(Of System.Boolean)
	Public Property INVALIDFIELDS As System.String
	''' <summary>
	''' Defaults to User, which is 0 in ORIGINCODEVALUES.
	''' </summary>
	Public Property ORIGINCODE As ORIGINCODEVALUES = ORIGINCODEVALUES.User

	''' <summary>
	''' Every instance reports the same spec id, taken from the companion form class, so the data is
	''' always tied to that one form specification.
	''' </summary>
	Public Overrides ReadOnly Property DataFormInstanceID As Guid
		Get
			Return ConstituentDataReviewAddressAddDataForm.SpecId
		End Get
	End Property

#End Region

#Region "ToDataFormItem"
	''' <summary>
	''' Each call builds a new item from the current property values. No item received earlier is
	''' reused.
	''' </summary>
	Public Overrides Function ToDataFormItem() As DataFormItem

		Return BuildDataFormItemForSave()

	End Function

#End Region

#Region "SetValues"

	''' <summary>
	''' Only keys whose lookup succeeds overwrite a property, and the others keep their current
	''' values. Calling this on an instance that is already filled therefore merges the new values
	''' into it rather than resetting it.
	''' </summary>
	Friend Sub SetValues(ByVal dfi As DataFormItem)

		' A Nothing item is ignored, which lets the constructors pass possibly missing items
		' straight through.
		If dfi Is Nothing Then Exit Sub

		'setup values
		Dim objValue As Object = Nothing
		' These locals are shared across all the lookups below, which is why each one is reset
		' before it is reused.
		Dim field As DataFormFieldValue = Nothing
		Dim sValue As String = Nothing
		Dim gValue As Guid = Nothing
		Dim bValue As Boolean = Nothing
		Dim dtValue As System.Nullable(Of DateTime) = Nothing

		'handle each top level property

		If dfi.TryGetValueForPropertyAssignment("ADDRESSTYPECODEID", gValue) Then
			Me.ADDRESSTYPECODEID = gValue
		End If

		' Cleared before each lookup so that a string left over from the previous key is never
		' assigned to the next property.
		sValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("ADDRESSBLOCK", sValue) Then
			Me.ADDRESSBLOCK = sValue
		End If

		sValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("CITY", sValue) Then
			Me.CITY = sValue
		End If

		gValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("STATEID", gValue) Then
			Me.STATEID = gValue
		End If

		' Read from the raw field value instead of TryGetValueForPropertyAssignment. A present
		' field whose value is Nothing or DBNull leaves POSTCODE unchanged, and any other value
		' goes through CStr, e.g. a numeric 12345 becomes "12345".
		objValue = Nothing
		field = Nothing
		If dfi.TryGetValue("POSTCODE", field) Then
			If field IsNot Nothing Then
				objValue = field.Value
				If objValue IsNot Nothing AndAlso objValue IsNot DBNull.Value Then
					If TypeOf objValue Is String Then
						Me.POSTCODE = CStr(objValue)
					Else
						Me.POSTCODE = CStr(objValue)
					End If
				End If
			End If
		End If

		gValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("COUNTRYID", gValue) Then
			Me.COUNTRYID = gValue
		End If

		bValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("DONOTMAIL", bValue) Then
			Me.DONOTMAIL = bValue
		End If

		sValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("CART", sValue) Then
			Me.CART = sValue
		End If

		sValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("LOT", sValue) Then
			Me.LOT = sValue
		End If

		sValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("DPC", sValue) Then
			Me.DPC = sValue
		End If

		' Accepts either a string, which DataListStringValueToMonthDay converts, or a value that
		' is already a MonthDay. Any other type makes DirectCast throw InvalidCastException.
		' Nothing or DBNull keeps the "0000" default.
		objValue = Nothing
		field = Nothing
		If dfi.TryGetValue("STARTDATE", field) Then
			If field IsNot Nothing Then
				objValue = field.Value
				If objValue IsNot Nothing AndAlso objValue IsNot DBNull.Value Then
					If TypeOf objValue Is String Then
						Me.STARTDATE = DataListUtility.DataListStringValueToMonthDay(CType(objValue, String))
					Else
						Me.STARTDATE = DirectCast(objValue, MonthDay)
					End If
				End If
			End If
		End If

		' Same handling as STARTDATE: string through DataListStringValueToMonthDay, otherwise
		' DirectCast to MonthDay.
		objValue = Nothing
		field = Nothing
		If dfi.TryGetValue("ENDDATE", field) Then
			If field IsNot Nothing Then
				objValue = field.Value
				If objValue IsNot Nothing AndAlso objValue IsNot DBNull.Value Then
					If TypeOf objValue Is String Then
						Me.ENDDATE = DataListUtility.DataListStringValueToMonthDay(CType(objValue, String))
					Else
						Me.ENDDATE = DirectCast(objValue, MonthDay)
					End If
				End If
			End If
		End If

		bValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("PRIMARY", bValue) Then
			Me.PRIMARY = bValue
		End If

		' Uses the nullable DateTime local, so the lookup can hand back a value with no date in
		' it.
		dtValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("HISTORICALSTARTDATE", dtValue) Then
			Me.HISTORICALSTARTDATE = dtValue
		End If

		bValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("RECENTMOVE", bValue) Then
			Me.RECENTMOVE = bValue
		End If

		gValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("OLDADDRESSID", gValue) Then
			Me.OLDADDRESSID = gValue
		End If

		sValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("SPOUSENAME", sValue) Then
			Me.SPOUSENAME = sValue
		End If

		bValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("UPDATEMATCHINGSPOUSEADDRESSES", bValue) Then
			Me.UPDATEMATCHINGSPOUSEADDRESSES = bValue
		End If

		bValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("OMITFROMVALIDATION", bValue) Then
			Me.OMITFROMVALIDATION = bValue
		End If

		gValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("COUNTYCODEID", gValue) Then
			Me.COUNTYCODEID = gValue
		End If

		gValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("CONGRESSIONALDISTRICTCODEID", gValue) Then
			Me.CONGRESSIONALDISTRICTCODEID = gValue
		End If

		gValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("STATEHOUSEDISTRICTCODEID", gValue) Then
			Me.STATEHOUSEDISTRICTCODEID = gValue
		End If

		gValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("STATESENATEDISTRICTCODEID", gValue) Then
			Me.STATESENATEDISTRICTCODEID = gValue
		End If

		gValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("LOCALPRECINCTCODEID", gValue) Then
			Me.LOCALPRECINCTCODEID = gValue
		End If

		gValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("INFOSOURCECODEID", gValue) Then
			Me.INFOSOURCECODEID = gValue
		End If

		gValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("REGIONCODEID", gValue) Then
			Me.REGIONCODEID = gValue
		End If

		dtValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("LASTVALIDATIONATTEMPTDATE", dtValue) Then
			Me.LASTVALIDATIONATTEMPTDATE = dtValue
		End If

		sValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("VALIDATIONMESSAGE", sValue) Then
			Me.VALIDATIONMESSAGE = sValue
		End If

		' A string is parsed by DataListStringValueToInt. Otherwise the value must be a boxed
		' Int32, because DirectCast does not widen, e.g. a boxed Int64 of 5 would throw rather
		' than give 5.
		objValue = Nothing
		field = Nothing
		If dfi.TryGetValue("CERTIFICATIONDATA", field) Then
			If field IsNot Nothing Then
				objValue = field.Value
				If objValue IsNot Nothing AndAlso objValue IsNot DBNull.Value Then
					If TypeOf objValue Is String Then
						Me.CERTIFICATIONDATA = DataListUtility.DataListStringValueToInt(CType(objValue, String))
					Else
						Me.CERTIFICATIONDATA = DirectCast(objValue, System.Int32)
					End If
				End If
			End If
		End If

		' The field value is a collection whose Items member is looked up at run time. Each
		' element is cast to DataFormItem and copied into a new child row, and the resulting array
		' replaces any earlier array rather than being appended to it.
		objValue = Nothing
		field = Nothing
		If dfi.TryGetValue("ZIPLOOKUPCOUNTRIES", field) Then
			If field IsNot Nothing Then
				objValue = field.Value
				If objValue IsNot Nothing AndAlso objValue IsNot DBNull.Value Then

					' Late-bound member access: a value with no Items member throws
					' MissingMemberException here.
					objValue = objValue.Items
					If objValue IsNot Nothing Then

						Dim itemList As New List(Of ZIPLOOKUPCOUNTRIES_DATAITEM)
						Dim childItem As ZIPLOOKUPCOUNTRIES_DATAITEM

						For Each oV As Object In objValue
							childItem = New ZIPLOOKUPCOUNTRIES_DATAITEM
							' Each element must be a DataFormItem, or the cast throws
							' InvalidCastException.
							childItem.SetValues(CType(oV, DataFormItem))
							itemList.Add(childItem)
						Next

						' The array is assigned through Object, and the run-time conversion to the
						' field succeeds because its element type matches the field's.
						objValue = itemList.ToArray
						Me.ZIPLOOKUPCOUNTRIES = objValue

					End If
				End If
			End If
		End If

		bValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("ISHOUSEHOLD", bValue) Then
			Me.ISHOUSEHOLD = bValue
		End If

		bValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("ISHOUSEHOLDMEMBER", bValue) Then
			Me.ISHOUSEHOLDMEMBER = bValue
		End If

		bValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("UPDATEMATCHINGHOUSEHOLDADDRESSES", bValue) Then
			Me.UPDATEMATCHINGHOUSEHOLDADDRESSES = bValue
		End If

		' Same pattern as ZIPLOOKUPCOUNTRIES. The Items collection is read at run time, each row
		' goes into a new VALIDATIONCOUNTRIES_DATAITEM, and the array replaces the previous one.
		objValue = Nothing
		field = Nothing
		If dfi.TryGetValue("VALIDATIONCOUNTRIES", field) Then
			If field IsNot Nothing Then
				objValue = field.Value
				If objValue IsNot Nothing AndAlso objValue IsNot DBNull.Value Then

					objValue = objValue.Items
					If objValue IsNot Nothing Then

						Dim itemList As New List(Of VALIDATIONCOUNTRIES_DATAITEM)
						Dim childItem As VALIDATIONCOUNTRIES_DATAITEM

						For Each oV As Object In objValue
							childItem = New VALIDATIONCOUNTRIES_DATAITEM
							childItem.SetValues(CType(oV, DataFormItem))
							itemList.Add(childItem)
						Next

						objValue = itemList.ToArray
						Me.VALIDATIONCOUNTRIES = objValue

					End If
				End If
			End If
		End If

		gValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("DONOTMAILREASONCODEID", gValue) Then
			Me.DONOTMAILREASONCODEID = gValue
		End If

		sValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("INFOSOURCECOMMENTS", sValue) Then
			Me.INFOSOURCECOMMENTS = sValue
		End If

		bValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("ISCONFIDENTIAL", bValue) Then
			Me.ISCONFIDENTIAL = bValue
		End If

		gValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("CONSTITUENTDATAREVIEWROLLBACKREASONID", gValue) Then
			Me.CONSTITUENTDATAREVIEWROLLBACKREASONID = gValue
		End If

		bValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("FORCEDPRIMARY", bValue) Then
			Me.FORCEDPRIMARY = bValue
		End If

		bValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("CANEDITPRIMARY", bValue) Then
			Me.CANEDITPRIMARY = bValue
		End If

		sValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("INVALIDFIELDS", sValue) Then
			Me.INVALIDFIELDS = sValue
		End If

		objValue = Nothing
		field = Nothing
		' A string goes through DataListStringValueToInt and any other value through CInt, and the
		' integer is then converted to ORIGINCODEVALUES, e.g. 1 gives Web_Forms. An integer
		' outside 0 and 1 is kept as an unnamed enum value, since the conversion does not check
		' the range.
		If dfi.TryGetValue("ORIGINCODE", field) Then
			If field IsNot Nothing Then
				objValue = field.Value
				If objValue IsNot Nothing AndAlso objValue IsNot DBNull.Value Then
					If TypeOf objValue Is String Then
						Me.ORIGINCODE = DataListUtility.DataListStringValueToInt(CType(objValue, String))
					Else
						Me.ORIGINCODE = CInt(objValue)
					End If
				End If
			End If
		End If

	End Sub

#End Region

#Region "BuildDataFormItemForSave"

	''' <summary>
	''' Writes the properties in declaration order through one reused Object, so each Nullable is
	''' boxed first, and a Nullable with no value boxes to Nothing. SPOUSENAME, the two country
	''' arrays, the household flags, FORCEDPRIMARY, CANEDITPRIMARY and INVALIDFIELDS are read by
	''' SetValues but are not written to this item.
	''' </summary>
	Private Function BuildDataFormItemForSave() As DataFormItem

		' setup the data form item
		Dim dfi As New DataFormItem
		Dim objValue As Object = Nothing

		' push each property into the data form item
		objValue = Me.ADDRESSTYPECODEID
		dfi.SetValueIfNotNull("ADDRESSTYPECODEID", objValue)

		objValue = Me.ADDRESSBLOCK
		dfi.SetValueIfNotNull("ADDRESSBLOCK", objValue)

		objValue = Me.CITY
		dfi.SetValueIfNotNull("CITY", objValue)

		objValue = Me.STATEID
		dfi.SetValueIfNotNull("STATEID", objValue)

		objValue = Me.POSTCODE
		dfi.SetValueIfNotNull("POSTCODE", objValue)

		objValue = Me.COUNTRYID
		dfi.SetValueIfNotNull("COUNTRYID", objValue)

		objValue = Me.DONOTMAIL
		dfi.SetValueIfNotNull("DONOTMAIL", objValue)

		objValue = Me.CART
		dfi.SetValueIfNotNull("CART", objValue)

		objValue = Me.LOT
		dfi.SetValueIfNotNull("LOT", objValue)

		objValue = Me.DPC
		dfi.SetValueIfNotNull("DPC", objValue)

		' Sent in storage string form, which is the same kind of string SetValues turns back into
		' a MonthDay through DataListStringValueToMonthDay.
		objValue = Me.STARTDATE.ToStorageString
		dfi.SetValueIfNotNull("STARTDATE", objValue)

		objValue = Me.ENDDATE.ToStorageString
		dfi.SetValueIfNotNull("ENDDATE", objValue)

		objValue = Me.PRIMARY
		dfi.SetValueIfNotNull("PRIMARY", objValue)

		objValue = Me.HISTORICALSTARTDATE
		dfi.SetValueIfNotNull("HISTORICALSTARTDATE", objValue)

		objValue = Me.RECENTMOVE
		dfi.SetValueIfNotNull("RECENTMOVE", objValue)

		objValue = Me.OLDADDRESSID
		dfi.SetValueIfNotNull("OLDADDRESSID", objValue)

		objValue = Me.UPDATEMATCHINGSPOUSEADDRESSES
		dfi.SetValueIfNotNull("UPDATEMATCHINGSPOUSEADDRESSES", objValue)

		objValue = Me.OMITFROMVALIDATION
		dfi.SetValueIfNotNull("OMITFROMVALIDATION", objValue)

		objValue = Me.COUNTYCODEID
		dfi.SetValueIfNotNull("COUNTYCODEID", objValue)

		objValue = Me.CONGRESSIONALDISTRICTCODEID
		dfi.SetValueIfNotNull("CONGRESSIONALDISTRICTCODEID", objValue)

		objValue = Me.STATEHOUSEDISTRICTCODEID
		dfi.SetValueIfNotNull("STATEHOUSEDISTRICTCODEID", objValue)

		objValue = Me.STATESENATEDISTRICTCODEID
		dfi.SetValueIfNotNull("STATESENATEDISTRICTCODEID", objValue)

		objValue = Me.LOCALPRECINCTCODEID
		dfi.SetValueIfNotNull("LOCALPRECINCTCODEID", objValue)

		objValue = Me.INFOSOURCECODEID
		dfi.SetValueIfNotNull("INFOSOURCECODEID", objValue)

		objValue = Me.REGIONCODEID
		dfi.SetValueIfNotNull("REGIONCODEID", objValue)

		objValue = Me.LASTVALIDATIONATTEMPTDATE
		dfi.SetValueIfNotNull("LASTVALIDATIONATTEMPTDATE", objValue)

		objValue = Me.VALIDATIONMESSAGE
		dfi.SetValueIfNotNull("VALIDATIONMESSAGE", objValue)

		objValue = Me.CERTIFICATIONDATA
		dfi.SetValueIfNotNull("CERTIFICATIONDATA", objValue)

		objValue = Me.UPDATEMATCHINGHOUSEHOLDADDRESSES
		dfi.SetValueIfNotNull("UPDATEMATCHINGHOUSEHOLDADDRESSES", objValue)

		objValue = Me.DONOTMAILREASONCODEID
		dfi.SetValueIfNotNull("DONOTMAILREASONCODEID", objValue)

		objValue = Me.INFOSOURCECOMMENTS
		dfi.SetValueIfNotNull("INFOSOURCECOMMENTS", objValue)

		objValue = Me.ISCONFIDENTIAL
		dfi.SetValueIfNotNull("ISCONFIDENTIAL", objValue)

		objValue = Me.CONSTITUENTDATAREVIEWROLLBACKREASONID
		dfi.SetValueIfNotNull("CONSTITUENTDATAREVIEWROLLBACKREASONID", objValue)

		' Boxed as the enum value. SetValues reads it back through CInt, so a round trip keeps the
		' same member.
		objValue = Me.ORIGINCODE
		dfi.SetValueIfNotNull("ORIGINCODE", objValue)

		' return the new data form item
		Return dfi

	End Function

#End Region

#Region "SetValuesFromDataFormItem"

	''' <summary>
	''' The public entry point for refilling an existing instance. It has the same merge behaviour
	''' as SetValues: keys that are not present leave their properties unchanged.
	''' </summary>
	Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As DataFormItem)

		SetValues(dataFormItem)

	End Sub

#End Region

#Region "Child Classes"

	''' <summary>
	''' One row of ZIPLOOKUPCOUNTRIES, pairing a country id with its name. SetValues fills it from a
	''' row item, and BuildDataFormItemForSave turns it back into one.
	''' </summary>
	Public NotInheritable Class ZIPLOOKUPCOUNTRIES_DATAITEM

		Public Property COUNTRYID As System.Nullable(Of System.Guid)
		Public Property COUNTRYNAME As System.String

		Public Sub New()
		End Sub

		''' <summary>
		''' Unlike the outer SetValues there is no Nothing check, so the caller must pass a real
		''' item. The outer loop supplies it by casting each collection element.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As DataFormItem)

			' set the object and properties we will use for reading data from the data form item
			Dim objValue As Object = Nothing
			Dim field As DataFormFieldValue = Nothing
			Dim stringValue As String = Nothing
			Dim gValue As Guid = Nothing
			Dim dtValue As System.Nullable(Of DateTime) = Nothing

			gValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("COUNTRYID", gValue) Then
				Me.COUNTRYID = gValue
			End If

			stringValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("COUNTRYNAME", stringValue) Then
				Me.COUNTRYNAME = stringValue
			End If

		End Sub

		''' <summary>
		''' Produces a new item holding the row's two values under the same keys that SetValues
		''' reads.
		''' </summary>
		Friend Function BuildDataFormItemForSave() As DataFormItem

			' create the data form item that we will return as the result of this function call
			Dim dfi As New DataFormItem
			Dim objValue As Object = Nothing

			objValue = Me.COUNTRYID
			dfi.SetValueIfNotNull("COUNTRYID", objValue)

			objValue = Me.COUNTRYNAME
			dfi.SetValueIfNotNull("COUNTRYNAME", objValue)

			' return the new data form item
			Return dfi
		End Function

	End Class

	''' <summary>
	''' One row of VALIDATIONCOUNTRIES, pairing a country id with a BROWSABLE flag.
	''' </summary>
	Public NotInheritable Class VALIDATIONCOUNTRIES_DATAITEM

		Public Property COUNTRYID As System.Nullable(Of System.Guid)
		Public Property BROWSABLE As System.Nullable(Of System.Boolean)

		Public Sub New()
		End Sub

		''' <summary>
		''' As with the other row class, the item must not be Nothing. Keys that are absent leave
		''' the row's properties as Nothing.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As DataFormItem)

			' set the object and properties we will use for reading data from the data form item
			Dim objValue As Object = Nothing
			Dim field As DataFormFieldValue = Nothing
			Dim gValue As Guid = Nothing
			Dim bValue As Boolean = Nothing

			gValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("COUNTRYID", gValue) Then
				Me.COUNTRYID = gValue
			End If

			bValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("BROWSABLE", bValue) Then
				Me.BROWSABLE = bValue
			End If

		End Sub

		''' <summary>
		''' Mirrors SetValues, writing COUNTRYID and BROWSABLE under the keys it reads.
		''' </summary>
		Friend Function BuildDataFormItemForSave() As DataFormItem

			' create the data form item that we will return as the result of this function call
			Dim dfi As New DataFormItem
			Dim objValue As Object = Nothing

			objValue = Me.COUNTRYID
			dfi.SetValueIfNotNull("COUNTRYID", objValue)

			objValue = Me.BROWSABLE
			dfi.SetValueIfNotNull("BROWSABLE", objValue)

			' return the new data form item
			Return dfi
		End Function

	End Class

#End Region

#Region "Enums"

#Region "ORIGINCODEVALUES"

	''' <summary>
	''' The integer values are what SetValues converts loaded data into, so renumbering a member
	''' would change which member a stored value maps to.
	''' </summary>
	Public Enum ORIGINCODEVALUES
		User = 0
		Web_Forms = 1
	End Enum

#End Region

#End Region

End Class
End Namespace

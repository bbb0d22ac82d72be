' Holds the field values of one address-attribute edit form and converts them to and from a
' DataFormItem. Every loading path, including the constructors and SetValuesFromDataFormItem, ends
' in SetValues, which copies each field the item supplies and then calls the OnSetValuesComplete
' hook. Saving goes the other way: ToDataFormItem calls BuildDataFormItemForSave, which writes a
' subset of the properties into a new item and then calls BeforeBuildDataFormItemForSave.
' DataFormInstanceID takes its value from AddressAttributeEditForm.SpecId, so both classes report
' the same spec.
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI
Namespace EditForms.AddressAttribute
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class AddressAttributeEditFormData
	Inherits EditFormData
	Public Sub New()
		' Passes no record ID to the base, so the properties keep their type defaults;
		' BOOLEANVALUE is a plain enum and starts at No.
		MyBase.New(CType(Nothing, String))
	End Sub
	Friend Sub New(ByVal reply As ServiceProxy.DataFormLoadReply, ByVal request As ServiceProxy.DataFormLoadRequest)
		' The record ID is read from request before anything is checked, so request must not be
		' Nothing; a Nothing reply still yields an object that names its record but has default
		' field values.
		MyBase.New(request.RecordID)
		' reply.DataFormItem can be Nothing if the current credential does
		' not have access to the underlying record
		If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
			SetValues(reply.DataFormItem)
		End If
	End Sub
	Public Sub New(ByVal dfi As DataFormItem)
		' A Nothing item leaves every property at its default instead of reaching SetValues, which
		' uses dfi without a check.
		If dfi IsNot Nothing Then
			SetValues(dfi)
		End If
	End Sub
	Public Sub New(ByVal dataFormItemXml as String)
		' Resolves to the String overload of SetValuesFromDataFormItem inherited from
		' EditFormData, because this class only overrides the DataFormItem overload.
		Me.SetValuesFromDataFormItem(dataFormItemXml)
	End Sub
	
	''' <summary>
	''' SetValues casts the stored byte straight to this enum, so 0 maps to No and 1 maps to Yes.
	''' </summary>
	Public Enum BOOLEANVALUEVALUES
		No = 0
		Yes = 1
	End Enum
	
	''' <summary>
	''' HEADERCAPTION, ATTRIBUTECATEGORYDESCRIPTION, ATTRIBUTECATEGORYID, DATATYPECODE,
	''' CONSTITUENTSEARCHLISTCATALOGID, CODETABLENAME, TRANSACTIONCURRENCYID and BASECURRENCYID are
	''' filled by SetValues but never written by BuildDataFormItemForSave, so they are load-only.
	''' </summary>
	Private _HEADERCAPTION as String 
	Public Property HEADERCAPTION as String 
		Get
			Return _HEADERCAPTION
		End Get
		Set
			_HEADERCAPTION = value
		End Set
	End Property
	
	Private _ATTRIBUTECATEGORYDESCRIPTION as String 
	Public Property ATTRIBUTECATEGORYDESCRIPTION as String 
		Get
			Return _ATTRIBUTECATEGORYDESCRIPTION
		End Get
		Set
			_ATTRIBUTECATEGORYDESCRIPTION = value
		End Set
	End Property
	
	Private _ATTRIBUTECATEGORYID as Nullable(Of Guid) 
	Public Property ATTRIBUTECATEGORYID as Nullable(Of Guid) 
		Get
			Return _ATTRIBUTECATEGORYID
		End Get
		Set
			_ATTRIBUTECATEGORYID = value
		End Set
	End Property
	
	''' <summary>
	''' Nothing in this class links DATATYPECODE to the typed value properties that follow;
	''' SetValues loads each of them independently, and BuildDataFormItemForSave passes each of them
	''' whatever this code holds.
	''' </summary>
	Private _DATATYPECODE as Nullable(Of Int32) 
	Public Property DATATYPECODE as Nullable(Of Int32) 
		Get
			Return _DATATYPECODE
		End Get
		Set
			_DATATYPECODE = value
		End Set
	End Property
	
	Private _STRINGVALUE as String 
	Public Property STRINGVALUE as String 
		Get
			Return _STRINGVALUE
		End Get
		Set
			_STRINGVALUE = value
		End Set
	End Property
	
	Private _NUMBERVALUE as Nullable(Of Int32) 
	Public Property NUMBERVALUE as Nullable(Of Int32) 
		Get
			Return _NUMBERVALUE
		End Get
		Set
			_NUMBERVALUE = value
		End Set
	End Property
	
	Private _MONEYVALUE as Nullable(Of Decimal) 
	Public Property MONEYVALUE as Nullable(Of Decimal) 
		Get
			Return _MONEYVALUE
		End Get
		Set
			_MONEYVALUE = value
		End Set
	End Property
	
	Private _DATEVALUE as Nullable(Of DateTime) 
	Public Property DATEVALUE as Nullable(Of DateTime) 
		Get
			Return _DATEVALUE
		End Get
		Set
			_DATEVALUE = value
		End Set
	End Property
	
	''' <summary>
	''' A non-nullable enum, so unlike the other values it can never be Nothing; when the item lacks
	''' BOOLEANVALUE it keeps its prior value, which is No on a new object.
	''' </summary>
	Private _BOOLEANVALUE as BOOLEANVALUEVALUES
	Public Property BOOLEANVALUE as BOOLEANVALUEVALUES
		Get
			Return _BOOLEANVALUE
		End Get
		Set
			_BOOLEANVALUE = value
		End Set
	End Property
	
	Private _CODETABLEVALUE as Nullable(Of Guid) 
	Public Property CODETABLEVALUE as Nullable(Of Guid) 
		Get
			Return _CODETABLEVALUE
		End Get
		Set
			_CODETABLEVALUE = value
		End Set
	End Property
	
	Private _FUZZYDATEVALUE as FuzzyDate 
	Public Property FUZZYDATEVALUE as FuzzyDate 
		Get
			Return _FUZZYDATEVALUE
		End Get
		Set
			_FUZZYDATEVALUE = value
		End Set
	End Property
	
	Private _CONSTITUENTIDVALUE as Nullable(Of Guid) 
	Public Property CONSTITUENTIDVALUE as Nullable(Of Guid) 
		Get
			Return _CONSTITUENTIDVALUE
		End Get
		Set
			_CONSTITUENTIDVALUE = value
		End Set
	End Property
	
	Private _HOURMINUTEVALUE as HourMinute 
	Public Property HOURMINUTEVALUE as HourMinute 
		Get
			Return _HOURMINUTEVALUE
		End Get
		Set
			_HOURMINUTEVALUE = value
		End Set
	End Property
	
	Private _MEMOVALUE as String 
	Public Property MEMOVALUE as String 
		Get
			Return _MEMOVALUE
		End Get
		Set
			_MEMOVALUE = value
		End Set
	End Property
	
	Private _COMMENT as String 
	Public Property COMMENT as String 
		Get
			Return _COMMENT
		End Get
		Set
			_COMMENT = value
		End Set
	End Property
	
	Private _CONSTITUENTSEARCHLISTCATALOGID as Nullable(Of Guid) 
	Public Property CONSTITUENTSEARCHLISTCATALOGID as Nullable(Of Guid) 
		Get
			Return _CONSTITUENTSEARCHLISTCATALOGID
		End Get
		Set
			_CONSTITUENTSEARCHLISTCATALOGID = value
		End Set
	End Property
	
	Private _CODETABLENAME as String 
	Public Property CODETABLENAME as String 
		Get
			Return _CODETABLENAME
		End Get
		Set
			_CODETABLENAME = value
		End Set
	End Property
	
	Private _STARTDATE as Nullable(Of DateTime) 
	Public Property STARTDATE as Nullable(Of DateTime) 
		Get
			Return _STARTDATE
		End Get
		Set
			_STARTDATE = value
		End Set
	End Property
	
	Private _ENDDATE as Nullable(Of DateTime) 
	Public Property ENDDATE as Nullable(Of DateTime) 
		Get
			Return _ENDDATE
		End Get
		Set
			_ENDDATE = value
		End Set
	End Property
	
	Private _CURRENCYID as Nullable(Of Guid) 
	Public Property CURRENCYID as Nullable(Of Guid) 
		Get
			Return _CURRENCYID
		End Get
		Set
			_CURRENCYID = value
		End Set
	End Property
	
	Private _TRANSACTIONCURRENCYID as Nullable(Of Guid) 
	Public Property TRANSACTIONCURRENCYID as Nullable(Of Guid) 
		Get
			Return _TRANSACTIONCURRENCYID
		End Get
		Set
			_TRANSACTIONCURRENCYID = value
		End Set
	End Property
	
	Private _BASECURRENCYID as Nullable(Of Guid) 
	Public Property BASECURRENCYID as Nullable(Of Guid) 
		Get
			Return _BASECURRENCYID
		End Get
		Set
			_BASECURRENCYID = value
		End Set
	End Property
	
	Public Overrides ReadOnly Property DataFormInstanceID As System.Guid
		Get
			' The identity comes from AddressAttributeEditForm.SpecId rather than from a value
			' held here.
			Return AddressAttributeEditForm.SpecId
		End Get
	End Property
	
	Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
		Return Me.BuildDataFormItemForSave()
	End Function
	
	' Customizations should subscribe to this partial method
	' to populate custom fields into the application entities.
	Partial Private Sub OnSetValuesComplete(ByVal dfi As DataFormItem)
	End Sub
	
	
	Friend Sub SetValues(ByVal dfi as DataFormItem) 
		' currentTime is shared by DATEVALUE, STARTDATE and ENDDATE, but each of those properties
		' is assigned only when its own lookup returns True.
		Dim currentTime As DateTime?
		Dim dfViewData As DataFormFieldValue = Nothing
		Dim value As Object = Nothing
		Dim temp_HEADERCAPTION as String = Nothing
		' A property changes only when TryGetValueForPropertyAssignment returns True, so fields
		' absent from the item keep what they held before, which matters when SetValues runs on an
		' object that already has values.
		If dfi.TryGetValueForPropertyAssignment("HEADERCAPTION", temp_HEADERCAPTION) Then
			Me.HEADERCAPTION = temp_HEADERCAPTION
		End If
		Dim temp_ATTRIBUTECATEGORYDESCRIPTION as String = Nothing
		If dfi.TryGetValueForPropertyAssignment("ATTRIBUTECATEGORYDESCRIPTION", temp_ATTRIBUTECATEGORYDESCRIPTION) Then
			Me.ATTRIBUTECATEGORYDESCRIPTION = temp_ATTRIBUTECATEGORYDESCRIPTION
		End If
		Dim temp_ATTRIBUTECATEGORYID as Guid = Nothing
		If dfi.TryGetValueForPropertyAssignment("ATTRIBUTECATEGORYID", temp_ATTRIBUTECATEGORYID) Then
			Me.ATTRIBUTECATEGORYID = temp_ATTRIBUTECATEGORYID
		End If
		' DATATYPECODE, NUMBERVALUE, MONEYVALUE, FUZZYDATEVALUE and HOURMINUTEVALUE are read by
		' hand: the raw DataFormFieldValue is fetched, and a String goes through the
		' DataListUtility parser for that type while any other object is cast with CType. For
		' example, a String for NUMBERVALUE goes through DataListStringValueToInt, while an Int32
		' is cast straight to Integer?.
		value = Nothing
		dfViewData = Nothing
		If dfi.TryGetValue("DATATYPECODE", dfViewData) Then
			If dfViewData IsNot Nothing Then
				value = dfViewData.Value
				' A Nothing or DBNull value leaves the property unchanged rather than clearing it
				' to Nothing.
				If value IsNot Nothing AndAlso Not value Is DBNull.Value Then
					If TypeOf value Is String Then
						Me.DATATYPECODE = DataListUtility.DataListStringValueToInt(CType(value, String))
					Else
						Me.DATATYPECODE = If(value Is Nothing, CType(Nothing, Integer?), CType(value, Integer?))
					End If
				End If
			End If
		End If
		Dim temp_STRINGVALUE as String = Nothing
		If dfi.TryGetValueForPropertyAssignment("STRINGVALUE", temp_STRINGVALUE) Then
			Me.STRINGVALUE = temp_STRINGVALUE
		End If
		value = Nothing
		dfViewData = Nothing
		If dfi.TryGetValue("NUMBERVALUE", dfViewData) Then
			If dfViewData IsNot Nothing Then
				value = dfViewData.Value
				If value IsNot Nothing AndAlso Not value Is DBNull.Value Then
					If TypeOf value Is String Then
						Me.NUMBERVALUE = DataListUtility.DataListStringValueToInt(CType(value, String))
					Else
						Me.NUMBERVALUE = If(value Is Nothing, CType(Nothing, Integer?), CType(value, Integer?))
					End If
				End If
			End If
		End If
		value = Nothing
		dfViewData = Nothing
		If dfi.TryGetValue("MONEYVALUE", dfViewData) Then
			If dfViewData IsNot Nothing Then
				value = dfViewData.Value
				If value IsNot Nothing AndAlso Not value Is DBNull.Value Then
					If TypeOf value Is String Then
						Me.MONEYVALUE = DataListUtility.DataListStringValueToDec(CType(value, String))
					Else
						Me.MONEYVALUE = If(value Is Nothing, CType(Nothing, Decimal?), CType(value, Decimal?))
					End If
				End If
			End If
		End If
		If dfi.TryGetValueForPropertyAssignment("DATEVALUE", currentTime) Then
			Me.DATEVALUE = currentTime
		End If
		Dim temp_BOOLEANVALUE as Byte = 0
		If dfi.TryGetValueForPropertyAssignment("BOOLEANVALUE", temp_BOOLEANVALUE) Then
			' The byte is cast to the enum with no range check, so a stored 2 would become an
			' unnamed BOOLEANVALUEVALUES value of 2 rather than raise an error.
			Me.BOOLEANVALUE = CType(temp_BOOLEANVALUE, BOOLEANVALUEVALUES)
		End If
		Dim temp_CODETABLEVALUE as Guid = Nothing
		If dfi.TryGetValueForPropertyAssignment("CODETABLEVALUE", temp_CODETABLEVALUE) Then
			Me.CODETABLEVALUE = temp_CODETABLEVALUE
		End If
		value = Nothing
		dfViewData = Nothing
		If dfi.TryGetValue("FUZZYDATEVALUE", dfViewData) Then
			If dfViewData IsNot Nothing Then
				value = dfViewData.Value
				If value IsNot Nothing AndAlso Not value Is DBNull.Value Then
					If TypeOf value Is String Then
						Me.FUZZYDATEVALUE = DataListUtility.DataListStringValueToFuzzyDate(CType(value, String))
					Else
						Me.FUZZYDATEVALUE = If(value Is Nothing, CType(Nothing, FuzzyDate), CType(value, FuzzyDate))
					End If
				End If
			End If
		End If
		Dim temp_CONSTITUENTIDVALUE as Guid = Nothing
		If dfi.TryGetValueForPropertyAssignment("CONSTITUENTIDVALUE", temp_CONSTITUENTIDVALUE) Then
			Me.CONSTITUENTIDVALUE = temp_CONSTITUENTIDVALUE
		End If
		value = Nothing
		dfViewData = Nothing
		If dfi.TryGetValue("HOURMINUTEVALUE", dfViewData) Then
			If dfViewData IsNot Nothing Then
				value = dfViewData.Value
				If value IsNot Nothing AndAlso Not value Is DBNull.Value Then
					If TypeOf value Is String Then
						Me.HOURMINUTEVALUE = DataListUtility.DataListStringValueToHourMinute(CType(value, String))
					Else
						Me.HOURMINUTEVALUE = If(value Is Nothing, CType(Nothing, HourMinute), CType(value, HourMinute))
					End If
				End If
			End If
		End If
		Dim temp_MEMOVALUE as String = Nothing
		If dfi.TryGetValueForPropertyAssignment("MEMOVALUE", temp_MEMOVALUE) Then
			Me.MEMOVALUE = temp_MEMOVALUE
		End If
		Dim temp_COMMENT as String = Nothing
		If dfi.TryGetValueForPropertyAssignment("COMMENT", temp_COMMENT) Then
			Me.COMMENT = temp_COMMENT
		End If
		Dim temp_CONSTITUENTSEARCHLISTCATALOGID as Guid = Nothing
		If dfi.TryGetValueForPropertyAssignment("CONSTITUENTSEARCHLISTCATALOGID", temp_CONSTITUENTSEARCHLISTCATALOGID) Then
			Me.CONSTITUENTSEARCHLISTCATALOGID = temp_CONSTITUENTSEARCHLISTCATALOGID
		End If
		Dim temp_CODETABLENAME as String = Nothing
		If dfi.TryGetValueForPropertyAssignment("CODETABLENAME", temp_CODETABLENAME) Then
			Me.CODETABLENAME = temp_CODETABLENAME
		End If
		If dfi.TryGetValueForPropertyAssignment("STARTDATE", currentTime) Then
			Me.STARTDATE = currentTime
		End If
		If dfi.TryGetValueForPropertyAssignment("ENDDATE", currentTime) Then
			Me.ENDDATE = currentTime
		End If
		Dim temp_CURRENCYID as Guid = Nothing
		If dfi.TryGetValueForPropertyAssignment("CURRENCYID", temp_CURRENCYID) Then
			Me.CURRENCYID = temp_CURRENCYID
		End If
		Dim temp_TRANSACTIONCURRENCYID as Guid = Nothing
		If dfi.TryGetValueForPropertyAssignment("TRANSACTIONCURRENCYID", temp_TRANSACTIONCURRENCYID) Then
			Me.TRANSACTIONCURRENCYID = temp_TRANSACTIONCURRENCYID
		End If
		Dim temp_BASECURRENCYID as Guid = Nothing
		If dfi.TryGetValueForPropertyAssignment("BASECURRENCYID", temp_BASECURRENCYID) Then
			Me.BASECURRENCYID = temp_BASECURRENCYID
		End If
		' Runs after every standard field is copied, so an implementation sees the complete loaded
		' state and can read extra fields from dfi; with no implementing declaration the call does
		' nothing.
		OnSetValuesComplete(dfi)
	End Sub
	
	' Customizations should subscribe to this partial method
	' to add custom values to the DataFormItem for saving.
	Partial Private Sub BeforeBuildDataFormItemForSave(ByVal dfi as DataFormItem)
	End Sub
	
	''' <summary>
	''' Writes fourteen fields in a fixed order into a new item: the ten typed values, then COMMENT,
	''' STARTDATE, ENDDATE and CURRENCYID. Empty nullable properties box to Nothing and reach
	''' SetValueIfNotNull as Nothing, whereas BOOLEANVALUE always boxes to an enum value.
	''' </summary>
	Private Function BuildDataFormItemForSave() As DataFormItem
		Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
		Dim valueToSet As Object = Nothing
		valueToSet = Me.STRINGVALUE
		dfi.SetValueIfNotNull("STRINGVALUE", valueToSet)
		valueToSet = Me.NUMBERVALUE
		dfi.SetValueIfNotNull("NUMBERVALUE", valueToSet)
		valueToSet = Me.MONEYVALUE
		dfi.SetValueIfNotNull("MONEYVALUE", valueToSet)
		valueToSet = Me.DATEVALUE
		dfi.SetValueIfNotNull("DATEVALUE", valueToSet)
		valueToSet = Me.BOOLEANVALUE
		dfi.SetValueIfNotNull("BOOLEANVALUE", valueToSet)
		valueToSet = Me.CODETABLEVALUE
		dfi.SetValueIfNotNull("CODETABLEVALUE", valueToSet)
		' The string from ToStorageString, not the FuzzyDate itself, goes into the item; the load
		' branch parses such a string with DataListStringValueToFuzzyDate, and HOURMINUTEVALUE
		' below follows the same pattern.
		valueToSet = Me.FUZZYDATEVALUE.ToStorageString()
		dfi.SetValueIfNotNull("FUZZYDATEVALUE", valueToSet)
		valueToSet = Me.CONSTITUENTIDVALUE
		dfi.SetValueIfNotNull("CONSTITUENTIDVALUE", valueToSet)
		valueToSet = Me.HOURMINUTEVALUE.ToStorageString()
		dfi.SetValueIfNotNull("HOURMINUTEVALUE", valueToSet)
		valueToSet = Me.MEMOVALUE
		dfi.SetValueIfNotNull("MEMOVALUE", valueToSet)
		valueToSet = Me.COMMENT
		dfi.SetValueIfNotNull("COMMENT", valueToSet)
		valueToSet = Me.STARTDATE
		dfi.SetValueIfNotNull("STARTDATE", valueToSet)
		valueToSet = Me.ENDDATE
		dfi.SetValueIfNotNull("ENDDATE", valueToSet)
		valueToSet = Me.CURRENCYID
		dfi.SetValueIfNotNull("CURRENCYID", valueToSet)
		' Called last, after every standard field is in dfi, so an implementation can add custom
		' values to the finished item.
		BeforeBuildDataFormItemForSave(dfi)
		Return dfi
	End Function

	Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
		' Shares SetValues with the constructors, so reloading into an existing object only
		' overwrites the fields that dataFormItem contains.
		Me.SetValues(dataFormItem)
	End Sub
End Class
End Namespace

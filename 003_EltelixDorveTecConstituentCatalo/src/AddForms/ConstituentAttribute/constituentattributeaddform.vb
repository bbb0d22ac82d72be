' Defines the constituent attribute add form: a static entry point that asks the web service for
' the form's load data, and a data class that carries the form's fields between the service's
' DataFormItem and typed properties. LoadData builds a request with CreateLoadRequest, can set its
' context record, and lets DataFormServices.GetFormData produce the data object. On the data
' object, SetValues fills the properties from a loaded item, including the ATTRIBUTECATEGORIES
' child rows, and ToDataFormItem builds the item to save. HEADERCAPTION, ATTRIBUTECATEGORIES,
' RECORDTYPESTRING, TRANSACTIONCURRENCYID and BASECURRENCYID are read on load but are not written
' on save.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms


Namespace AddForms.ConstituentAttribute

	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentAttributeAddForm
		Private Sub New()
			'   this class only provides static methods, do not allow instance constructor
		End Sub

		''' <summary>
		''' This same spec id is used by every load request this class builds and by the data
		''' object's DataFormInstanceID.
		''' </summary>
		Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return _specId
			End Get
		End Property
		
		Private Shared ReadOnly _specId As Guid
		
		''' <summary>
		''' Each call returns a new request tied to _specId. A caller that needs a context record
		''' sets ContextRecordID on it, as the string overload of LoadData does.
		''' </summary>
		Public Shared Function CreateLoadRequest(provider As DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)

		End Function
		
		''' <summary>
		''' The context record id is put on the request before the request-based overload sends it.
		''' </summary>
		Public Shared Function LoadData(provider As DorveTecWebServiceProvider, contextRecordId As String) As ConstituentAttributeAddFormData
			Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
			request.ContextRecordID = contextRecordId
			Return LoadData(provider, request)
		End Function
		
		''' <summary>
		''' GetFormData is generic over the data class, and CType narrows its result to
		''' ConstituentAttributeAddFormData.
		''' </summary>
		Public Shared Function LoadData(provider As DorveTecWebServiceProvider, request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As ConstituentAttributeAddFormData
			Return CType(DataFormServices.GetFormData(Of ConstituentAttributeAddFormData)(provider, request), ConstituentAttributeAddFormData)
		End Function
		
	End Class

	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentAttributeAddFormData
		Inherits Eltelix.DorveTec.WebAPI.AddFormData


#Region " Code Smith Generated - 4/16/2010 2:38:38 PM Pacific Daylight Time "
		''' <summary>
		''' Header caption, filled by SetValues only and never written by BuildDataFormItemForSave.
		''' </summary>
		Private _HEADERCAPTION As String
		Private _ATTRIBUTECATEGORYID As Global.System.Nullable(Of Guid)
		Private _STRINGVALUE As String
		Private _NUMBERVALUE As Global.System.Nullable(Of Int32)
		Private _MONEYVALUE As Global.System.Nullable(Of Decimal)
		Private _DATEVALUE As Global.System.Nullable(Of Date)
		''' <summary>
		''' This field is not nullable, so an unset value is No (0), and it is sent on every save.
		''' </summary>
		Private _BOOLEANVALUE As ConstituentAttributeAddFormData.BOOLEANVALUEVALUES
		Private _CODETABLEVALUE As Global.System.Nullable(Of Guid)
		''' <summary>
		''' Saved as ToStorageString text. When loaded as a string it is parsed back by
		''' DataListStringValueToFuzzyDate. HOURMINUTEVALUE takes the same round trip.
		''' </summary>
		Private _FUZZYDATEVALUE As FuzzyDate
		Private _CONSTITUENTIDVALUE As Global.System.Nullable(Of Guid)
		Private _HOURMINUTEVALUE As HourMinute
		Private _MEMOVALUE As String
		''' <summary>
		''' A public field, not a property, that holds the ATTRIBUTECATEGORIES child rows. SetValues
		''' replaces the whole array, and the field stays Nothing until a load supplies it. It is
		''' never sent on save.
		''' </summary>
		Public ATTRIBUTECATEGORIES As ATTRIBUTECATEGORIES_DATAITEM()
		Private _COMMENT As String
		Private _STARTDATE As Global.System.Nullable(Of Date)
		Private _ENDDATE As Global.System.Nullable(Of Date)
		Private _RECORDTYPESTRING As String
		''' <summary>
		''' Of the three currency ids, only CURRENCYID is written back on save;
		''' TRANSACTIONCURRENCYID and BASECURRENCYID are filled by SetValues alone.
		''' </summary>
		Private _CURRENCYID As Global.System.Nullable(Of Guid)
		Private _TRANSACTIONCURRENCYID As Global.System.Nullable(Of Guid)
		Private _BASECURRENCYID As Global.System.Nullable(Of Guid)

		Public Property [HEADERCAPTION]() As String
			Get
				Return Me._HEADERCAPTION
			End Get
			Set(value As String)
				Me._HEADERCAPTION = value
			End Set
		End Property

		Public Property [ATTRIBUTECATEGORYID]() As Global.System.Nullable(Of Guid)
			Get
				Return Me._ATTRIBUTECATEGORYID
			End Get
			Set(value As Global.System.Nullable(Of Guid))
				Me._ATTRIBUTECATEGORYID = value
			End Set
		End Property

		Public Property [STRINGVALUE]() As String
			Get
				Return Me._STRINGVALUE
			End Get
			Set(value As String)
				Me._STRINGVALUE = value
			End Set
		End Property

		Public Property [NUMBERVALUE]() As Global.System.Nullable(Of Int32)
			Get
				Return Me._NUMBERVALUE
			End Get
			Set(value As Global.System.Nullable(Of Int32))
				Me._NUMBERVALUE = value
			End Set
		End Property

		Public Property [MONEYVALUE]() As Global.System.Nullable(Of Decimal)
			Get
				Return Me._MONEYVALUE
			End Get
			Set(value As Global.System.Nullable(Of Decimal))
				Me._MONEYVALUE = value
			End Set
		End Property

		Public Property [DATEVALUE]() As Global.System.Nullable(Of Date)
			Get
				Return Me._DATEVALUE
			End Get
			Set(value As Global.System.Nullable(Of Date))
				Me._DATEVALUE = value
			End Set
		End Property

		Public Property [BOOLEANVALUE]() As ConstituentAttributeAddFormData.BOOLEANVALUEVALUES
			Get
				Return Me._BOOLEANVALUE
			End Get
			Set(value As ConstituentAttributeAddFormData.BOOLEANVALUEVALUES)
				Me._BOOLEANVALUE = value
			End Set
		End Property

		Public Property [CODETABLEVALUE]() As Global.System.Nullable(Of Guid)
			Get
				Return Me._CODETABLEVALUE
			End Get
			Set(value As Global.System.Nullable(Of Guid))
				Me._CODETABLEVALUE = value
			End Set
		End Property

		Public Property [FUZZYDATEVALUE]() As FuzzyDate
			Get
				Return Me._FUZZYDATEVALUE
			End Get
			Set(value As FuzzyDate)
				Me._FUZZYDATEVALUE = value
			End Set
		End Property

		Public Property [CONSTITUENTIDVALUE]() As Global.System.Nullable(Of Guid)
			Get
				Return Me._CONSTITUENTIDVALUE
			End Get
			Set(value As Global.System.Nullable(Of Guid))
				Me._CONSTITUENTIDVALUE = value
			End Set
		End Property

		Public Property [HOURMINUTEVALUE]() As HourMinute
			Get
				Return Me._HOURMINUTEVALUE
			End Get
			Set(value As HourMinute)
				Me._HOURMINUTEVALUE = value
			End Set
		End Property

		Public Property [MEMOVALUE]() As String
			Get
				Return Me._MEMOVALUE
			End Get
			Set(value As String)
				Me._MEMOVALUE = value
			End Set
		End Property

		Public Property [COMMENT]() As String
			Get
				Return Me._COMMENT
			End Get
			Set(value As String)
				Me._COMMENT = value
			End Set
		End Property

		Public Property [STARTDATE]() As Global.System.Nullable(Of Date)
			Get
				Return Me._STARTDATE
			End Get
			Set(value As Global.System.Nullable(Of Date))
				Me._STARTDATE = value
			End Set
		End Property

		Public Property [ENDDATE]() As Global.System.Nullable(Of Date)
			Get
				Return Me._ENDDATE
			End Get
			Set(value As Global.System.Nullable(Of Date))
				Me._ENDDATE = value
			End Set
		End Property

		Public Property [RECORDTYPESTRING]() As String
			Get
				Return Me._RECORDTYPESTRING
			End Get
			Set(value As String)
				Me._RECORDTYPESTRING = value
			End Set
		End Property

		Public Property [CURRENCYID]() As Global.System.Nullable(Of Guid)
			Get
				Return Me._CURRENCYID
			End Get
			Set(value As Global.System.Nullable(Of Guid))
				Me._CURRENCYID = value
			End Set
		End Property

		Public Property [TRANSACTIONCURRENCYID]() As Global.System.Nullable(Of Guid)
			Get
				Return Me._TRANSACTIONCURRENCYID
			End Get
			Set(value As Global.System.Nullable(Of Guid))
				Me._TRANSACTIONCURRENCYID = value
			End Set
		End Property

		Public Property [BASECURRENCYID]() As Global.System.Nullable(Of Guid)
			Get
				Return Me._BASECURRENCYID
			End Get
			Set(value As Global.System.Nullable(Of Guid))
				Me._BASECURRENCYID = value
			End Set
		End Property

#End Region

		Public Sub New()
			MyBase.New()
		End Sub
	
		''' <summary>
		''' Builds the object from a service load reply. Without a reply or its DataFormItem, every
		''' property keeps its default.
		''' </summary>
		Friend Sub New(reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
			If Not reply Is Nothing AndAlso Not reply.DataFormItem Is Nothing Then
				SetValues(reply.DataFormItem)
			End If
		End Sub
	
		Public Sub New(dfi As DataFormItem)
			SetValues(dfi)
		End Sub
	
		''' <summary>
		''' Parsing of the XML is left to the base class's string overload of
		''' SetValuesFromDataFormItem.
		''' </summary>
		Public Sub New(dataFormItemXml As String)
			MyBase.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub

		''' <summary>
		''' Returns the same spec id that ConstituentAttributeAddForm uses for its load requests.
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID() As Guid
			Get
				Return ConstituentAttributeAddForm.SpecId
			End Get
		End Property

		Public Overrides Function ToDataFormItem() As DataFormItem
			Return BuildDataFormItemForSave()
		End Function
	
		''' <summary>
		''' Copies every field found in dfi onto its property and leaves fields that are not found
		''' untouched, so it merges into existing values. Scalar string, guid and date fields go
		''' through TryGetValueForPropertyAssignment. The number, money, fuzzy date, hour-minute and
		''' collection fields are read raw so that their string forms can be converted.
		''' </summary>
		Friend Sub SetValues(dfi As DataFormItem)
			If dfi Is Nothing Then Return
			
			Dim valueObject As Object
			Dim fieldValue As DataFormFieldValue
			Dim strValue As String
			Dim guidValue As Guid
			Dim dateValue As DateTime?
			
			valueObject = Nothing
			fieldValue = Nothing
			strValue = Nothing
			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("HEADERCAPTION", strValue) Then
				Me.HEADERCAPTION = strValue
			End If

			guidValue = Nothing
			' guidValue is a plain Guid, so a successful lookup always gives the nullable property
			' a value; the same holds for every guid field below.
			If dfi.TryGetValueForPropertyAssignment("ATTRIBUTECATEGORYID", guidValue) Then
				Me.ATTRIBUTECATEGORYID = guidValue
			End If

			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("STRINGVALUE", strValue) Then
				Me.STRINGVALUE = strValue
			End If

			valueObject = Nothing
			fieldValue = Nothing
			' A string is parsed by DataListStringValueToInt and other values are cast, so a boxed
			' Int32 of 42 sets NUMBERVALUE to 42. Nothing and DBNull leave NUMBERVALUE unchanged.
			If dfi.TryGetValue("NUMBERVALUE", fieldValue) Then
				If Not fieldValue Is Nothing Then
					valueObject = fieldValue.Value
					
					If Not valueObject Is Nothing AndAlso Not TypeOf valueObject Is DBNull Then
						If TypeOf valueObject Is String Then
							Me.NUMBERVALUE = DataListUtility.DataListStringValueToInt(CType(valueObject, String))
						Else
							Me.NUMBERVALUE = CType(valueObject, Global.System.Nullable(Of Int32))
						End If
					End If
				End If
			End If

			valueObject = Nothing
			fieldValue = Nothing
			If dfi.TryGetValue("MONEYVALUE", fieldValue) Then
				If Not fieldValue Is Nothing Then
					valueObject = fieldValue.Value
					
					If Not valueObject Is Nothing AndAlso Not TypeOf valueObject Is DBNull Then
						If TypeOf valueObject Is String Then
							' The same split for money: text goes through
							' DataListStringValueToDec, and a typed value is cast to Decimal.
							Me.MONEYVALUE = DataListUtility.DataListStringValueToDec(CType(valueObject, String))
						Else
							Me.MONEYVALUE = CType(valueObject, Global.System.Nullable(Of Decimal))
						End If
					End If
				End If
			End If

			dateValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("DATEVALUE", dateValue) Then
				Me.DATEVALUE = dateValue
			End If

			' The stored value arrives as a Byte and is cast straight to the enum: 0 gives No and
			' 1 gives Yes. A 2 gives an undefined member, whose description from
			' ConstituentAttributeAddFormCodes is an empty string.
			Dim byteValue As Byte = 0
			If dfi.TryGetValueForPropertyAssignment("BOOLEANVALUE", byteValue) Then
				Me.BOOLEANVALUE = CType(byteValue, ConstituentAttributeAddFormData.BOOLEANVALUEVALUES)
			End If

			guidValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("CODETABLEVALUE", guidValue) Then
				Me.CODETABLEVALUE = guidValue
			End If

			valueObject = Nothing
			fieldValue = Nothing
			If dfi.TryGetValue("FUZZYDATEVALUE", fieldValue) Then
				If Not fieldValue Is Nothing Then
					valueObject = fieldValue.Value
					
					If Not valueObject Is Nothing AndAlso Not TypeOf valueObject Is DBNull Then
						If TypeOf valueObject Is String Then
							' A string is parsed with DataListStringValueToFuzzyDate; any other
							' value is cast to FuzzyDate.
							Me.FUZZYDATEVALUE = DataListUtility.DataListStringValueToFuzzyDate(CType(valueObject, String))
						Else
							Me.FUZZYDATEVALUE = CType(valueObject, FuzzyDate)
						End If
					End If
				End If
			End If

			guidValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("CONSTITUENTIDVALUE", guidValue) Then
				Me.CONSTITUENTIDVALUE = guidValue
			End If

			valueObject = Nothing
			fieldValue = Nothing
			If dfi.TryGetValue("HOURMINUTEVALUE", fieldValue) Then
				If Not fieldValue Is Nothing Then
					valueObject = fieldValue.Value
					
					If Not valueObject Is Nothing AndAlso Not TypeOf valueObject Is DBNull Then
						If TypeOf valueObject Is String Then
							' Matches the text that ToStorageString writes on save, so the
							' hour-minute value survives a save and reload.
							Me.HOURMINUTEVALUE = DataListUtility.DataListStringValueToHourMinute(CType(valueObject, String))
						Else
							Me.HOURMINUTEVALUE = CType(valueObject, HourMinute)
						End If
					End If
				End If
			End If

			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("MEMOVALUE", strValue) Then
				Me.MEMOVALUE = strValue
			End If

			valueObject = Nothing
			fieldValue = Nothing
			If dfi.TryGetValue("ATTRIBUTECATEGORIES", fieldValue) Then
				If Not fieldValue Is Nothing Then
					valueObject = fieldValue.Value
					
					If Not valueObject Is Nothing AndAlso Not TypeOf valueObject Is DBNull Then
						' valueObject is typed Object, so Items is found by late binding at run
						' time. Its result is walked as an IEnumerable of DataFormItem rows.
						valueObject = valueObject.Items
						
						If Not valueObject Is Nothing Then 
							Dim resultList As List(Of ConstituentAttributeAddFormData.ATTRIBUTECATEGORIES_DATAITEM) = New List(Of ConstituentAttributeAddFormData.ATTRIBUTECATEGORIES_DATAITEM)
							' Each row becomes a new ATTRIBUTECATEGORIES_DATAITEM filled by its
							' own SetValues. An empty row list gives an empty array rather than
							' Nothing, and an element that is not a DataFormItem fails the For
							' Each cast.
							For Each tempDfi As DataFormItem In CType(valueObject, IEnumerable)
								Dim childItem As ConstituentAttributeAddFormData.ATTRIBUTECATEGORIES_DATAITEM = New ConstituentAttributeAddFormData.ATTRIBUTECATEGORIES_DATAITEM()
								childItem.SetValues(tempDfi)
								resultList.Add(childItem)
							Next
							valueObject = resultList.ToArray()
								
							' The previous array is replaced, not appended to.
							Me.ATTRIBUTECATEGORIES = CType(valueObject, ConstituentAttributeAddFormData.ATTRIBUTECATEGORIES_DATAITEM())
						End If
					End If
				End If
			End If

			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("COMMENT", strValue) Then
				Me.COMMENT = strValue
			End If

			dateValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("STARTDATE", dateValue) Then
				Me.STARTDATE = dateValue
			End If

			dateValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("ENDDATE", dateValue) Then
				Me.ENDDATE = dateValue
			End If

			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("RECORDTYPESTRING", strValue) Then
				Me.RECORDTYPESTRING = strValue
			End If

			guidValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("CURRENCYID", guidValue) Then
				Me.CURRENCYID = guidValue
			End If

			guidValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("TRANSACTIONCURRENCYID", guidValue) Then
				Me.TRANSACTIONCURRENCYID = guidValue
			End If

			guidValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("BASECURRENCYID", guidValue) Then
				Me.BASECURRENCYID = guidValue
			End If

		End Sub


		'   this binds from the Public Properties to the DataFormItem
		Private Function BuildDataFormItemForSave() As DataFormItem
			' Starts from an empty item, so only the properties listed below ever reach the saved
			' item. Sending another field needs a new pair of lines here.
			Dim dfi As DataFormItem = New DataFormItem()
			Dim valueObject As Object
			valueObject = Nothing
			
			' Each property is boxed into valueObject, so a nullable with no value reaches
			' SetValueIfNotNull as Nothing.
			valueObject = Me.ATTRIBUTECATEGORYID
			dfi.SetValueIfNotNull("ATTRIBUTECATEGORYID", valueObject)

			valueObject = Me.STRINGVALUE
			dfi.SetValueIfNotNull("STRINGVALUE", valueObject)

			valueObject = Me.NUMBERVALUE
			dfi.SetValueIfNotNull("NUMBERVALUE", valueObject)

			valueObject = Me.MONEYVALUE
			dfi.SetValueIfNotNull("MONEYVALUE", valueObject)

			valueObject = Me.DATEVALUE
			dfi.SetValueIfNotNull("DATEVALUE", valueObject)

			' BOOLEANVALUE boxes a plain enum, which is never Nothing, so it is passed on every
			' save even if it was never set.
			valueObject = Me.BOOLEANVALUE
			dfi.SetValueIfNotNull("BOOLEANVALUE", valueObject)

			valueObject = Me.CODETABLEVALUE
			dfi.SetValueIfNotNull("CODETABLEVALUE", valueObject)

			' Stored as text from ToStorageString rather than as the object. SetValues takes that
			' text back through DataListStringValueToFuzzyDate.
			valueObject = Me.FUZZYDATEVALUE.ToStorageString()
			dfi.SetValueIfNotNull("FUZZYDATEVALUE", valueObject)

			valueObject = Me.CONSTITUENTIDVALUE
			dfi.SetValueIfNotNull("CONSTITUENTIDVALUE", valueObject)

			' The hour-minute value gets the same text conversion and is read back on load by
			' DataListStringValueToHourMinute.
			valueObject = Me.HOURMINUTEVALUE.ToStorageString()
			dfi.SetValueIfNotNull("HOURMINUTEVALUE", valueObject)

			valueObject = Me.MEMOVALUE
			dfi.SetValueIfNotNull("MEMOVALUE", valueObject)

			valueObject = Me.COMMENT
			dfi.SetValueIfNotNull("COMMENT", valueObject)

			valueObject = Me.STARTDATE
			dfi.SetValueIfNotNull("STARTDATE", valueObject)

			valueObject = Me.ENDDATE
			dfi.SetValueIfNotNull("ENDDATE", valueObject)

			valueObject = Me.CURRENCYID
			dfi.SetValueIfNotNull("CURRENCYID", valueObject)
			

			Return dfi
		End Function

		Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As DataFormItem)
			SetValues(dataFormItem)
		End Sub

#Region " CodeSmith Generated - 5/7/2010 4:08:57 PM Pacific Daylight Time "
		''' <summary>
		''' The values 0 and 1 match the byte stored for BOOLEANVALUE.
		''' ConstituentAttributeAddFormCodes maps them to the texts No and Yes.
		''' </summary>
		Public Enum BOOLEANVALUEVALUES
			No = 0
			Yes = 1
		End Enum
#End Region

#Region " Code Smith Generated - 7/21/2010 3:02:16 PM Pacific Daylight Time "
		''' <summary>
		''' One row of the ATTRIBUTECATEGORIES collection. The parent's SetValues creates one
		''' instance for each child DataFormItem.
		''' </summary>
		Public NotInheritable Class ATTRIBUTECATEGORIES_DATAITEM

			Private _ID As Global.System.Nullable(Of Guid)
			Private _DATATYPECODE As Global.System.Nullable(Of Int32)
			Private _CONSTITUENTSEARCHLISTCATALOGID As Global.System.Nullable(Of Guid)
			Private _CODETABLENAME As String

			Public Property [ID]() As Global.System.Nullable(Of Guid)
				Get
					Return Me._ID
				End Get
				Set(value As Global.System.Nullable(Of Guid))
					Me._ID = value
				End Set
			End Property

			Public Property [DATATYPECODE]() As Global.System.Nullable(Of Int32)
				Get
					Return Me._DATATYPECODE
				End Get
				Set(value As Global.System.Nullable(Of Int32))
					Me._DATATYPECODE = value
				End Set
			End Property

			Public Property [CONSTITUENTSEARCHLISTCATALOGID]() As Global.System.Nullable(Of Guid)
				Get
					Return Me._CONSTITUENTSEARCHLISTCATALOGID
				End Get
				Set(value As Global.System.Nullable(Of Guid))
					Me._CONSTITUENTSEARCHLISTCATALOGID = value
				End Set
			End Property

			Public Property [CODETABLENAME]() As String
				Get
					Return Me._CODETABLENAME
				End Get
				Set(value As String)
					Me._CODETABLENAME = value
				End Set
			End Property

			Public Sub New()
				MyBase.New()
			
			End Sub
		
			''' <summary>
			''' The same merge rule as the parent applies: a field absent from dfi leaves its
			''' property unchanged. DATATYPECODE is read raw so that a string form can be parsed
			''' with DataListStringValueToInt.
			''' </summary>
			Friend Sub SetValues(dfi As DataFormItem)
				If dfi Is Nothing Then Return
				
				Dim valueObject As Object
				Dim fieldValue As DataFormFieldValue
				Dim strValue As String
				Dim guidValue As Guid
				
				valueObject = Nothing
				fieldValue = Nothing
				strValue = Nothing
				guidValue = Nothing
				If dfi.TryGetValueForPropertyAssignment("ID", guidValue) Then
					Me.ID = guidValue
				End If

				valueObject = Nothing
				fieldValue = Nothing
				If dfi.TryGetValue("DATATYPECODE", fieldValue) Then
					If Not fieldValue Is Nothing Then
						valueObject = fieldValue.Value
						
						If Not valueObject Is Nothing AndAlso Not TypeOf valueObject Is DBNull Then
							If TypeOf valueObject Is String Then
								Me.DATATYPECODE = DataListUtility.DataListStringValueToInt(CType(valueObject, String))
							Else
								Me.DATATYPECODE = CType(valueObject, Global.System.Nullable(Of Int32))
							End If
						End If
					End If
				End If

				guidValue = Nothing
				If dfi.TryGetValueForPropertyAssignment("CONSTITUENTSEARCHLISTCATALOGID", guidValue) Then
					Me.CONSTITUENTSEARCHLISTCATALOGID = guidValue
				End If

				strValue = Nothing
				If dfi.TryGetValueForPropertyAssignment("CODETABLENAME", strValue) Then
					Me.CODETABLENAME = strValue
				End If

			End Sub


			'   this binds from the Public Properties to the DataFormItem
			Friend Function BuildDataFormItemForSave() As DataFormItem
				' Unlike the parent, this writes back all of its fields. Each is boxed, so an
				' unset nullable is passed as Nothing.
				Dim dfi As DataFormItem = New DataFormItem()
				Dim valueObject As Object
				valueObject = Nothing
				
				valueObject = Me.ID
				dfi.SetValueIfNotNull("ID", valueObject)

				valueObject = Me.DATATYPECODE
				dfi.SetValueIfNotNull("DATATYPECODE", valueObject)

				valueObject = Me.CONSTITUENTSEARCHLISTCATALOGID
				dfi.SetValueIfNotNull("CONSTITUENTSEARCHLISTCATALOGID", valueObject)

				valueObject = Me.CODETABLENAME
				dfi.SetValueIfNotNull("CODETABLENAME", valueObject)

				Return dfi
			End Function

		End Class
#End Region

	End Class

End Namespace

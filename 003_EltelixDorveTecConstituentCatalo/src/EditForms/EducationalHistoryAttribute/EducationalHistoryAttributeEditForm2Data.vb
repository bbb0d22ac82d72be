' Holds the values of one educational history attribute edit form and converts them to and from
' the DataFormItem shape that the web service exchanges. Loading goes through SetValues, which is
' called by every constructor that takes a reply or an item and by the SetValuesFromDataFormItem
' override. SetValues overwrites a property only when the item carries that field, so missing
' fields keep whatever the object already held. Saving goes through ToDataFormItem, which builds a
' fresh item from a subset of the properties. DataFormInstanceID returns
' EducationalHistoryAttributeEditForm2.SpecId, which ties this class to its loader.
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.EducationalHistoryAttribute
	
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class EducationalHistoryAttributeEditForm2Data
		Inherits Eltelix.DorveTec.WebAPI.EditFormData
		
		''' <summary>
		''' The header, category, code table name, search list and the transaction and base currency
		''' fields are filled by SetValues but not written by BuildDataFormItemForSave, so changing
		''' them on the object does not change what is saved.
		''' </summary>
		Private _HEADERCAPTION As String
		
		Private _ATTRIBUTECATEGORYDESCRIPTION As String
		
		''' <summary>
		''' Nullable fields stay empty until SetValues finds their field. An empty Nullable boxes to
		''' Nothing, and that Nothing is what BuildDataFormItemForSave passes to SetValueIfNotNull
		''' for a value that was never set.
		''' </summary>
		Private _ATTRIBUTECATEGORYID As Global.System.Nullable(Of Global.System.Guid)
		
		Private _DATATYPECODE As Global.System.Nullable(Of Integer)
		
		Private _STRINGVALUE As String
		
		Private _NUMBERVALUE As Global.System.Nullable(Of Integer)
		
		Private _MONEYVALUE As Global.System.Nullable(Of Decimal)
		
		Private _DATEVALUE As Global.System.Nullable(Of Date)
		
		''' <summary>
		''' Unlike the nullable fields, this enum always has a value and starts as No (0), so a form
		''' that never loaded BOOLEANVALUE still has No to save.
		''' </summary>
		Private _BOOLEANVALUE As BOOLEANVALUEVALUES
		
		Private _CODETABLEVALUE As Global.System.Nullable(Of Global.System.Guid)
		
		''' <summary>
		''' FuzzyDate and HourMinute values are saved as their storage strings, and a string that
		''' arrives on load is parsed again through DataListUtility.
		''' </summary>
		Private _FUZZYDATEVALUE As FuzzyDate
		
		Private _CONSTITUENTIDVALUE As Global.System.Nullable(Of Global.System.Guid)
		
		Private _HOURMINUTEVALUE As HourMinute
		
		Private _MEMOVALUE As String
		
		Private _COMMENT As String
		
		Private _CONSTITUENTSEARCHLISTCATALOGID As Global.System.Nullable(Of Global.System.Guid)
		
		Private _CODETABLENAME As String
		
		Private _STARTDATE As Global.System.Nullable(Of Date)
		
		Private _ENDDATE As Global.System.Nullable(Of Date)
		
		Private _CURRENCYID As Global.System.Nullable(Of Global.System.Guid)
		
		Private _TRANSACTIONCURRENCYID As Global.System.Nullable(Of Global.System.Guid)
		
		Private _BASECURRENCYID As Global.System.Nullable(Of Global.System.Guid)
		
		''' <summary>
		''' Passes Nothing to the base as the record ID, and every field keeps its default.
		''' </summary>
		Public Sub New()
			MyBase.New((Nothing))
		End Sub
		
		''' <summary>
		''' request must not be Nothing, because its RecordID is read first. A missing reply, or a
		''' reply without a DataFormItem, still records the record ID but leaves every field at its
		''' default.
		''' </summary>
		Friend Sub New(ByVal reply As ServiceProxy.DataFormLoadReply, ByVal request As ServiceProxy.DataFormLoadRequest)
			MyBase.New(request.RecordID)
			If ((reply IsNot Nothing)  _
						AndAlso (reply.DataFormItem IsNot Nothing)) Then
				Me.SetValues(reply.DataFormItem)
			End If
		End Sub
		
		''' <summary>
		''' A Nothing item is accepted here and leaves all fields at their defaults, whereas
		''' SetValues itself would fail on Nothing.
		''' </summary>
		Public Sub New(ByVal dfi As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			If (dfi IsNot Nothing) Then
				Me.SetValues(dfi)
			End If
		End Sub
		
		''' <summary>
		''' Hands the XML text to the base class's string overload of SetValuesFromDataFormItem.
		''' This class overrides only the DataFormItem overload, which routes to SetValues.
		''' </summary>
		Public Sub New(ByVal dataFormItemXml As String)
			MyBase.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub
		
		Public Property HEADERCAPTION() As String
			Get
				Return Me._HEADERCAPTION
			End Get
			Set
				Me._HEADERCAPTION = value
			End Set
		End Property
		
		Public Property ATTRIBUTECATEGORYDESCRIPTION() As String
			Get
				Return Me._ATTRIBUTECATEGORYDESCRIPTION
			End Get
			Set
				Me._ATTRIBUTECATEGORYDESCRIPTION = value
			End Set
		End Property
		
		Public Property ATTRIBUTECATEGORYID() As Global.System.Nullable(Of Global.System.Guid)
			Get
				Return Me._ATTRIBUTECATEGORYID
			End Get
			Set
				Me._ATTRIBUTECATEGORYID = value
			End Set
		End Property
		
		Public Property DATATYPECODE() As Global.System.Nullable(Of Integer)
			Get
				Return Me._DATATYPECODE
			End Get
			Set
				Me._DATATYPECODE = value
			End Set
		End Property
		
		Public Property STRINGVALUE() As String
			Get
				Return Me._STRINGVALUE
			End Get
			Set
				Me._STRINGVALUE = value
			End Set
		End Property
		
		Public Property NUMBERVALUE() As Global.System.Nullable(Of Integer)
			Get
				Return Me._NUMBERVALUE
			End Get
			Set
				Me._NUMBERVALUE = value
			End Set
		End Property
		
		Public Property MONEYVALUE() As Global.System.Nullable(Of Decimal)
			Get
				Return Me._MONEYVALUE
			End Get
			Set
				Me._MONEYVALUE = value
			End Set
		End Property
		
		Public Property DATEVALUE() As Global.System.Nullable(Of Date)
			Get
				Return Me._DATEVALUE
			End Get
			Set
				Me._DATEVALUE = value
			End Set
		End Property
		
		Public Property BOOLEANVALUE() As BOOLEANVALUEVALUES
			Get
				Return Me._BOOLEANVALUE
			End Get
			Set
				Me._BOOLEANVALUE = value
			End Set
		End Property
		
		Public Property CODETABLEVALUE() As Global.System.Nullable(Of Global.System.Guid)
			Get
				Return Me._CODETABLEVALUE
			End Get
			Set
				Me._CODETABLEVALUE = value
			End Set
		End Property
		
		Public Property FUZZYDATEVALUE() As FuzzyDate
			Get
				Return Me._FUZZYDATEVALUE
			End Get
			Set
				Me._FUZZYDATEVALUE = value
			End Set
		End Property
		
		Public Property CONSTITUENTIDVALUE() As Global.System.Nullable(Of Global.System.Guid)
			Get
				Return Me._CONSTITUENTIDVALUE
			End Get
			Set
				Me._CONSTITUENTIDVALUE = value
			End Set
		End Property
		
		Public Property HOURMINUTEVALUE() As HourMinute
			Get
				Return Me._HOURMINUTEVALUE
			End Get
			Set
				Me._HOURMINUTEVALUE = value
			End Set
		End Property
		
		Public Property MEMOVALUE() As String
			Get
				Return Me._MEMOVALUE
			End Get
			Set
				Me._MEMOVALUE = value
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
		
		Public Property CONSTITUENTSEARCHLISTCATALOGID() As Global.System.Nullable(Of Global.System.Guid)
			Get
				Return Me._CONSTITUENTSEARCHLISTCATALOGID
			End Get
			Set
				Me._CONSTITUENTSEARCHLISTCATALOGID = value
			End Set
		End Property
		
		Public Property CODETABLENAME() As String
			Get
				Return Me._CODETABLENAME
			End Get
			Set
				Me._CODETABLENAME = value
			End Set
		End Property
		
		Public Property STARTDATE() As Global.System.Nullable(Of Date)
			Get
				Return Me._STARTDATE
			End Get
			Set
				Me._STARTDATE = value
			End Set
		End Property
		
		Public Property ENDDATE() As Global.System.Nullable(Of Date)
			Get
				Return Me._ENDDATE
			End Get
			Set
				Me._ENDDATE = value
			End Set
		End Property
		
		Public Property CURRENCYID() As Global.System.Nullable(Of Global.System.Guid)
			Get
				Return Me._CURRENCYID
			End Get
			Set
				Me._CURRENCYID = value
			End Set
		End Property
		
		Public Property TRANSACTIONCURRENCYID() As Global.System.Nullable(Of Global.System.Guid)
			Get
				Return Me._TRANSACTIONCURRENCYID
			End Get
			Set
				Me._TRANSACTIONCURRENCYID = value
			End Set
		End Property
		
		Public Property BASECURRENCYID() As Global.System.Nullable(Of Global.System.Guid)
			Get
				Return Me._BASECURRENCYID
			End Get
			Set
				Me._BASECURRENCYID = value
			End Set
		End Property
		
		''' <summary>
		''' Reports the same spec key that the loader class puts in its load requests.
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID() As Global.System.Guid
			Get
				Return EducationalHistoryAttributeEditForm2.SpecId
			End Get
		End Property
		
		''' <summary>
		''' Builds the save shape fresh on each call from the current property values.
		''' </summary>
		Public Overrides Function ToDataFormItem() As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Return Me.BuildDataFormItemForSave
		End Function
		
		''' <summary>
		''' dfi must not be Nothing, because it is used without a check. Each field is read under
		''' its own guard, so a missing field leaves its property unchanged instead of clearing it.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			Dim p_Value As Object = Nothing
			Dim dffv As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
			Dim cv_STRING As String = Nothing
			Dim cv_Guid As Guid = Nothing
			Dim cv_BBDateTime As Global.System.Nullable(Of Date) = Nothing
			Dim cv_Byte As Byte = 0
			
			' String, Guid, Byte and date fields use TryGetValueForPropertyAssignment, which fills
			' a typed local; the property is assigned only when that call returns True.
			cv_STRING = Nothing
			If dfi.TryGetValueForPropertyAssignment("HEADERCAPTION", cv_STRING) Then
				Me.HEADERCAPTION = cv_STRING
			End If
			
			cv_STRING = Nothing
			If dfi.TryGetValueForPropertyAssignment("ATTRIBUTECATEGORYDESCRIPTION", cv_STRING) Then
				Me.ATTRIBUTECATEGORYDESCRIPTION = cv_STRING
			End If
			
			' The Guid local is not Nullable, so a found ATTRIBUTECATEGORYID always gives the
			' property a value, while a missing one leaves it as before (Nothing on a new object).
			cv_Guid = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("ATTRIBUTECATEGORYID", cv_Guid) Then
				Me.ATTRIBUTECATEGORYID = cv_Guid
			End If
			
			p_Value = Nothing
			dffv = Nothing
			' The integer, decimal, fuzzy date and hour-minute fields read the raw field value
			' instead, because it may arrive as a string or as an already typed object.
			If dfi.TryGetValue("DATATYPECODE", dffv) Then
				If (dffv IsNot Nothing) Then
					p_Value = dffv.Value
					' Nothing and DBNull both count as no value, so the property keeps its current
					' value rather than being reset.
					If ((p_Value IsNot Nothing)  _
								AndAlso (p_Value IsNot Global.System.DBNull.Value)) Then
						' A string goes through the matching DataListUtility parser, and anything
						' else is cast directly; for example, a boxed Integer 3 sets DATATYPECODE
						' to 3.
						If TypeOf p_Value Is String Then
							Me.DATATYPECODE = DataListUtility.DataListStringValueToInt(CType(p_Value,String))
						Else
							Me.DATATYPECODE = CType(p_Value,Global.System.Nullable(Of Integer))
						End If
					End If
				End If
			End If
			
			cv_STRING = Nothing
			If dfi.TryGetValueForPropertyAssignment("STRINGVALUE", cv_STRING) Then
				Me.STRINGVALUE = cv_STRING
			End If
			
			p_Value = Nothing
			dffv = Nothing
			If dfi.TryGetValue("NUMBERVALUE", dffv) Then
				If (dffv IsNot Nothing) Then
					p_Value = dffv.Value
					If ((p_Value IsNot Nothing)  _
								AndAlso (p_Value IsNot Global.System.DBNull.Value)) Then
						If TypeOf p_Value Is String Then
							Me.NUMBERVALUE = DataListUtility.DataListStringValueToInt(CType(p_Value,String))
						Else
							Me.NUMBERVALUE = CType(p_Value,Global.System.Nullable(Of Integer))
						End If
					End If
				End If
			End If
			
			p_Value = Nothing
			dffv = Nothing
			' Same pattern as NUMBERVALUE, but the value is parsed or cast as Decimal.
			If dfi.TryGetValue("MONEYVALUE", dffv) Then
				If (dffv IsNot Nothing) Then
					p_Value = dffv.Value
					If ((p_Value IsNot Nothing)  _
								AndAlso (p_Value IsNot Global.System.DBNull.Value)) Then
						If TypeOf p_Value Is String Then
							Me.MONEYVALUE = DataListUtility.DataListStringValueToDec(CType(p_Value,String))
						Else
							Me.MONEYVALUE = CType(p_Value,Global.System.Nullable(Of Decimal))
						End If
					End If
				End If
			End If
			
			' Dates are read into a Nullable(Of Date) local, so the property's type allows an
			' empty value as well as a date.
			If dfi.TryGetValueForPropertyAssignment("DATEVALUE", cv_BBDateTime) Then
				Me.DATEVALUE = cv_BBDateTime
			End If
			
			cv_Byte = 0
			' BOOLEANVALUE arrives as a Byte and is cast to the enum: 0 gives No and 1 gives Yes.
			' CType does not check the range, so any other byte becomes an unnamed enum value.
			If dfi.TryGetValueForPropertyAssignment("BOOLEANVALUE", cv_Byte) Then
				Me.BOOLEANVALUE = CType(cv_Byte,BOOLEANVALUEVALUES)
			End If
			
			cv_Guid = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("CODETABLEVALUE", cv_Guid) Then
				Me.CODETABLEVALUE = cv_Guid
			End If
			
			p_Value = Nothing
			dffv = Nothing
			' The string branch here and for HOURMINUTEVALUE handles the storage-string form that
			' BuildDataFormItemForSave writes for these two types.
			If dfi.TryGetValue("FUZZYDATEVALUE", dffv) Then
				If (dffv IsNot Nothing) Then
					p_Value = dffv.Value
					If ((p_Value IsNot Nothing)  _
								AndAlso (p_Value IsNot Global.System.DBNull.Value)) Then
						If TypeOf p_Value Is String Then
							Me.FUZZYDATEVALUE = DataListUtility.DataListStringValueToFuzzyDate(CType(p_Value,String))
						Else
							Me.FUZZYDATEVALUE = CType(p_Value,FuzzyDate)
						End If
					End If
				End If
			End If
			
			cv_Guid = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("CONSTITUENTIDVALUE", cv_Guid) Then
				Me.CONSTITUENTIDVALUE = cv_Guid
			End If
			
			p_Value = Nothing
			dffv = Nothing
			If dfi.TryGetValue("HOURMINUTEVALUE", dffv) Then
				If (dffv IsNot Nothing) Then
					p_Value = dffv.Value
					If ((p_Value IsNot Nothing)  _
								AndAlso (p_Value IsNot Global.System.DBNull.Value)) Then
						If TypeOf p_Value Is String Then
							Me.HOURMINUTEVALUE = DataListUtility.DataListStringValueToHourMinute(CType(p_Value,String))
						Else
							Me.HOURMINUTEVALUE = CType(p_Value,HourMinute)
						End If
					End If
				End If
			End If
			
			cv_STRING = Nothing
			If dfi.TryGetValueForPropertyAssignment("MEMOVALUE", cv_STRING) Then
				Me.MEMOVALUE = cv_STRING
			End If
			
			cv_STRING = Nothing
			If dfi.TryGetValueForPropertyAssignment("COMMENT", cv_STRING) Then
				Me.COMMENT = cv_STRING
			End If
			
			cv_Guid = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("CONSTITUENTSEARCHLISTCATALOGID", cv_Guid) Then
				Me.CONSTITUENTSEARCHLISTCATALOGID = cv_Guid
			End If
			
			cv_STRING = Nothing
			If dfi.TryGetValueForPropertyAssignment("CODETABLENAME", cv_STRING) Then
				Me.CODETABLENAME = cv_STRING
			End If
			
			If dfi.TryGetValueForPropertyAssignment("STARTDATE", cv_BBDateTime) Then
				Me.STARTDATE = cv_BBDateTime
			End If
			
			If dfi.TryGetValueForPropertyAssignment("ENDDATE", cv_BBDateTime) Then
				Me.ENDDATE = cv_BBDateTime
			End If
			
			cv_Guid = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("CURRENCYID", cv_Guid) Then
				Me.CURRENCYID = cv_Guid
			End If
			
			cv_Guid = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("TRANSACTIONCURRENCYID", cv_Guid) Then
				Me.TRANSACTIONCURRENCYID = cv_Guid
			End If
			
			cv_Guid = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("BASECURRENCYID", cv_Guid) Then
				Me.BASECURRENCYID = cv_Guid
			End If
		End Sub
		
		''' <summary>
		''' Writes only the properties that a save sends back. The eight header, category, search
		''' list, code table name and extra currency properties read by SetValues are left out.
		''' </summary>
		Private Function BuildDataFormItemForSave() As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim dfi As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
			' p_Value is an Object, so an empty Nullable property reaches SetValueIfNotNull as
			' Nothing. A property that holds a value, such as NUMBERVALUE 7, arrives as a boxed
			' Integer 7.
			Dim p_Value As Object = Nothing
			
			p_Value = Me.STRINGVALUE
			dfi.SetValueIfNotNull("STRINGVALUE", p_Value)
			
			p_Value = Me.NUMBERVALUE
			dfi.SetValueIfNotNull("NUMBERVALUE", p_Value)
			
			p_Value = Me.MONEYVALUE
			dfi.SetValueIfNotNull("MONEYVALUE", p_Value)
			
			p_Value = Me.DATEVALUE
			dfi.SetValueIfNotNull("DATEVALUE", p_Value)
			
			' The enum is a value type, so p_Value is never Nothing here, even when BOOLEANVALUE
			' was never loaded.
			p_Value = Me.BOOLEANVALUE
			dfi.SetValueIfNotNull("BOOLEANVALUE", p_Value)
			
			p_Value = Me.CODETABLEVALUE
			dfi.SetValueIfNotNull("CODETABLEVALUE", p_Value)
			
			' Stored as a storage string rather than as the FuzzyDate object, which matches the
			' string branch SetValues uses on load.
			p_Value = Me.FUZZYDATEVALUE.ToStorageString
			dfi.SetValueIfNotNull("FUZZYDATEVALUE", p_Value)
			
			p_Value = Me.CONSTITUENTIDVALUE
			dfi.SetValueIfNotNull("CONSTITUENTIDVALUE", p_Value)
			
			p_Value = Me.HOURMINUTEVALUE.ToStorageString
			dfi.SetValueIfNotNull("HOURMINUTEVALUE", p_Value)
			
			p_Value = Me.MEMOVALUE
			dfi.SetValueIfNotNull("MEMOVALUE", p_Value)
			
			p_Value = Me.COMMENT
			dfi.SetValueIfNotNull("COMMENT", p_Value)
			
			p_Value = Me.STARTDATE
			dfi.SetValueIfNotNull("STARTDATE", p_Value)
			
			p_Value = Me.ENDDATE
			dfi.SetValueIfNotNull("ENDDATE", p_Value)
			
			p_Value = Me.CURRENCYID
			dfi.SetValueIfNotNull("CURRENCYID", p_Value)
			
			Return dfi
		End Function
		
		''' <summary>
		''' Sends item-based loads requested through the base class into the same SetValues that the
		''' constructors use.
		''' </summary>
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			Me.SetValues(dataFormItem)
		End Sub
		
		''' <summary>
		''' Maps the byte stored for BOOLEANVALUE; only 0 and 1 have names.
		''' </summary>
		Public Enum BOOLEANVALUEVALUES
			
			No = 0
			
			Yes = 1
		End Enum
	End Class
End Namespace

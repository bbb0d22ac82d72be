Option Explicit On

Imports Eltelix.DorveTec.WebApi
Imports Eltelix.DorveTec.WebApi.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace AddForms.Phone
	'Generated ConstituentDataReviewPhoneAddDataFormData form data class (ConstituentDataReviewPhoneAddForm).
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentDataReviewPhoneAddDataFormData
		Inherits AddFormData

		#Region " Form Data Class Constructors "
		''' <summary>
		''' Construct a new ConstituentDataReviewPhoneAddDataFormData form and initialize its values.
		''' </summary>
		''' <remarks>Generated.</remarks>
		Public Sub New()
		End Sub
		''' <summary>
		''' Construct a new ConstituentDataReviewPhoneAddDataFormData form from a load reply, accepting the values
		''' of the reply's DataFormItem when there is one.
		''' </summary>
		''' <remarks>Generated.</remarks>
		Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
			' A missing reply, or a reply without a DataFormItem, is not an error. The form keeps
			' its defaults: every nullable field unset and ORIGINCODE at User.
			MyBase.New()

			If (Not reply Is Nothing) AndAlso (Not reply.DataFormItem Is Nothing) Then
				Me.SetValues(reply.DataFormItem)
			End If
		End Sub
		''' <summary>
		''' Construct a new ConstituentDataReviewPhoneAddDataFormData form, accepting values from the DataFormItem given.
		''' </summary>
		''' <param name="dfi">Data Form Item to accept values from.</param>
		''' <remarks>Generated.</remarks>
		Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			' Passing Nothing leaves every field at its default, since SetValues returns at once
			' on a null item.
			Me.SetValues(dfi)
		End Sub
		''' <summary>
		''' Construct a new ConstituentDataReviewPhoneAddDataFormData form from its Data Form Item XML.
		''' </summary>
		''' <param name="dataFormItemXml">The Data Form Item XML to be converted to ConstituentDataReviewPhoneAddDataFormData form properties.</param>
		''' <remarks>Generated.</remarks>
		Public Sub New(ByVal dataFormItemXml As String)
			MyBase.New()

			Me.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub
		#End Region

		#Region " Generated Local Properties "

		''' <summary>
		''' Nothing here means the field was never loaded or set. A Nullable with no value boxes to
		''' Nothing, so it reaches SetValueIfNotNull as Nothing on save.
		''' </summary>
		Private _PHONETYPECODEID As Global.System.Nullable(Of System.Guid) = Nothing
		''' <summary>
		''' [type:PHONETYPECODELOOKUPID]
		''' </summary>
		''' <remarks>Generated.</remarks>
		Public Property PHONETYPECODEID As Global.System.Nullable(Of System.Guid)
			Get
				Return Me._PHONETYPECODEID
			End Get
			Set
				Me._PHONETYPECODEID = Value
			End Set
		End Property
		
		Private _NUMBER As String = Nothing
		''' <summary>
		''' [type:STRING] [length:100]
		''' </summary>
		''' <remarks>Generated.</remarks>
		Public Property NUMBER As String
			Get
				Return Me._NUMBER
			End Get
			Set
				Me._NUMBER = Value
			End Set
		End Property
		
		Private _PRIMARY As Global.System.Nullable(Of Boolean) = Nothing
		''' <summary>
		''' [type:BOOLEAN]
		''' </summary>
		''' <remarks>Generated.</remarks>
		Public Property PRIMARY As Global.System.Nullable(Of Boolean)
			Get
				Return Me._PRIMARY
			End Get
			Set
				Me._PRIMARY = Value
			End Set
		End Property
		
		Private _DONOTCALL As Global.System.Nullable(Of Boolean) = Nothing
		''' <summary>
		''' [type:BOOLEAN]
		''' </summary>
		''' <remarks>Generated.</remarks>
		Public Property DONOTCALL As Global.System.Nullable(Of Boolean)
			Get
				Return Me._DONOTCALL
			End Get
			Set
				Me._DONOTCALL = Value
			End Set
		End Property
		
		Private _SPOUSENAME As String = Nothing
		''' <summary>
		''' [type:STRING] [length:100]
		''' </summary>
		''' <remarks>Generated.</remarks>
		Public Property SPOUSENAME As String
			Get
				Return Me._SPOUSENAME
			End Get
			Set
				Me._SPOUSENAME = Value
			End Set
		End Property
		
		Private _UPDATEMATCHINGSPOUSEPHONE As Global.System.Nullable(Of Boolean) = Nothing
		''' <summary>
		''' [type:BOOLEAN]
		''' </summary>
		''' <remarks>Generated.</remarks>
		Public Property UPDATEMATCHINGSPOUSEPHONE As Global.System.Nullable(Of Boolean)
			Get
				Return Me._UPDATEMATCHINGSPOUSEPHONE
			End Get
			Set
				Me._UPDATEMATCHINGSPOUSEPHONE = Value
			End Set
		End Property
		
		Private _ISHOUSEHOLD As Global.System.Nullable(Of Boolean) = Nothing
		''' <summary>
		''' [type:BOOLEAN]
		''' </summary>
		''' <remarks>Generated.</remarks>
		Public Property ISHOUSEHOLD As Global.System.Nullable(Of Boolean)
			Get
				Return Me._ISHOUSEHOLD
			End Get
			Set
				Me._ISHOUSEHOLD = Value
			End Set
		End Property
		
		Private _ISHOUSEHOLDMEMBER As Global.System.Nullable(Of Boolean) = Nothing
		''' <summary>
		''' [type:BOOLEAN]
		''' </summary>
		''' <remarks>Generated.</remarks>
		Public Property ISHOUSEHOLDMEMBER As Global.System.Nullable(Of Boolean)
			Get
				Return Me._ISHOUSEHOLDMEMBER
			End Get
			Set
				Me._ISHOUSEHOLDMEMBER = Value
			End Set
		End Property
		
		Private _UPDATEMATCHINGHOUSEHOLDPHONE As Global.System.Nullable(Of Boolean) = Nothing
		''' <summary>
		''' [type:BOOLEAN]
		''' </summary>
		''' <remarks>Generated.</remarks>
		Public Property UPDATEMATCHINGHOUSEHOLDPHONE As Global.System.Nullable(Of Boolean)
			Get
				Return Me._UPDATEMATCHINGHOUSEHOLDPHONE
			End Get
			Set
				Me._UPDATEMATCHINGHOUSEHOLDPHONE = Value
			End Set
		End Property
		
		Private _STARTTIME As HourMinute = Nothing
		''' <summary>
		''' [type:TIME]
		''' </summary>
		''' <remarks>Generated.</remarks>
		Public Property STARTTIME As HourMinute
			Get
				Return Me._STARTTIME
			End Get
			Set
				Me._STARTTIME = Value
			End Set
		End Property
		
		Private _ENDTIME As HourMinute = Nothing
		''' <summary>
		''' [type:TIME]
		''' </summary>
		''' <remarks>Generated.</remarks>
		Public Property ENDTIME As HourMinute
			Get
				Return Me._ENDTIME
			End Get
			Set
				Me._ENDTIME = Value
			End Set
		End Property
		
		Private _INFOSOURCECODEID As Global.System.Nullable(Of System.Guid) = Nothing
		''' <summary>
		''' [type:INFOSOURCECODELOOKUPID]
		''' </summary>
		''' <remarks>Generated.</remarks>
		Public Property INFOSOURCECODEID As Global.System.Nullable(Of System.Guid)
			Get
				Return Me._INFOSOURCECODEID
			End Get
			Set
				Me._INFOSOURCECODEID = Value
			End Set
		End Property
		
		Private _INFOSOURCECOMMENTS As String = Nothing
		''' <summary>
		''' [type:STRING] [length:500]
		''' </summary>
		''' <remarks>Generated.</remarks>
		Public Property INFOSOURCECOMMENTS As String
			Get
				Return Me._INFOSOURCECOMMENTS
			End Get
			Set
				Me._INFOSOURCECOMMENTS = Value
			End Set
		End Property
		
		Private _COUNTRYID As Global.System.Nullable(Of System.Guid) = Nothing
		''' <summary>
		''' [type:GUID]
		''' </summary>
		''' <remarks>Generated.</remarks>
		Public Property COUNTRYID As Global.System.Nullable(Of System.Guid)
			Get
				Return Me._COUNTRYID
			End Get
			Set
				Me._COUNTRYID = Value
			End Set
		End Property
		
		Private _STARTDATE As Global.System.Nullable(Of Global.System.DateTime) = Nothing
		''' <summary>
		''' [type:VAGUEDATE]
		''' </summary>
		''' <remarks>Generated.</remarks>
		Public Property STARTDATE As Global.System.Nullable(Of Global.System.DateTime)
			Get
				Return Me._STARTDATE
			End Get
			Set
				Me._STARTDATE = Value
			End Set
		End Property
		
		Private _DONOTCALLREASONCODEID As Global.System.Nullable(Of System.Guid) = Nothing
		''' <summary>
		''' [type:DONOTCALLREASONCODELOOKUPID]
		''' </summary>
		''' <remarks>Generated.</remarks>
		Public Property DONOTCALLREASONCODEID As Global.System.Nullable(Of System.Guid)
			Get
				Return Me._DONOTCALLREASONCODEID
			End Get
			Set
				Me._DONOTCALLREASONCODEID = Value
			End Set
		End Property
		
		Private _ISCONFIDENTIAL As Global.System.Nullable(Of Boolean) = Nothing
		''' <summary>
		''' [type:BOOLEAN]
		''' </summary>
		''' <remarks>Generated.</remarks>
		Public Property ISCONFIDENTIAL As Global.System.Nullable(Of Boolean)
			Get
				Return Me._ISCONFIDENTIAL
			End Get
			Set
				Me._ISCONFIDENTIAL = Value
			End Set
		End Property
		
		''' <summary>
		''' [type:STRUCTURELIST] ref:COUNTRYCODES
		''' </summary>
		''' <remarks>Generated.</remarks>
		Public COUNTRYCODES() As ConstituentDataReviewPhoneAddDataFormData.COUNTRYCODES_DATAITEM
			
		Private _CONSTITUENTDATAREVIEWROLLBACKREASONID As Global.System.Nullable(Of System.Guid) = Nothing
		''' <summary>
		''' [type:ROLLBACKREASONID]
		''' </summary>
		''' <remarks>Generated.</remarks>
		Public Property CONSTITUENTDATAREVIEWROLLBACKREASONID As Global.System.Nullable(Of System.Guid)
			Get
				Return Me._CONSTITUENTDATAREVIEWROLLBACKREASONID
			End Get
			Set
				Me._CONSTITUENTDATAREVIEWROLLBACKREASONID = Value
			End Set
		End Property
		
		Private _FORCEDPRIMARY As Global.System.Nullable(Of Boolean) = Nothing
		''' <summary>
		''' [type:BOOLEAN]
		''' </summary>
		''' <remarks>Generated.</remarks>
		Public Property FORCEDPRIMARY As Global.System.Nullable(Of Boolean)
			Get
				Return Me._FORCEDPRIMARY
			End Get
			Set
				Me._FORCEDPRIMARY = Value
			End Set
		End Property
		
		Private _CANEDITPRIMARY As Global.System.Nullable(Of Boolean) = Nothing
		''' <summary>
		''' [type:BOOLEAN]
		''' </summary>
		''' <remarks>Generated.</remarks>
		Public Property CANEDITPRIMARY As Global.System.Nullable(Of Boolean)
			Get
				Return Me._CANEDITPRIMARY
			End Get
			Set
				Me._CANEDITPRIMARY = Value
			End Set
		End Property
		
		Private _INVALIDFIELDS As String = Nothing
		''' <summary>
		''' [type:STRING] [length:2000]
		''' </summary>
		''' <remarks>Generated.</remarks>
		Public Property INVALIDFIELDS As String
			Get
				Return Me._INVALIDFIELDS
			End Get
			Set
				Me._INVALIDFIELDS = Value
			End Set
		End Property
		
		''' <summary>
		''' The integer values are what travel in the item. PhoneAddFormCodes lists descriptions in
		''' the same order, so index 0 is User and index 1 is Web Forms; keep both in step when
		''' adding a value.
		''' </summary>
		Public Enum ORIGINCODEVALUES as Integer
			User=0
			Web_Forms=1
			
		End Enum
		''' <summary>
		''' Unlike the nullable fields, this has no unset state. A form that never loads or sets
		''' ORIGINCODE still carries User (0) on save.
		''' </summary>
		Private _ORIGINCODE As ConstituentDataReviewPhoneAddDataFormData.ORIGINCODEVALUES = ORIGINCODEVALUES.User
		''' <summary>
		''' [type:ORIGINCODE]
		''' </summary>
		''' <remarks>Generated.</remarks>
		Public Property ORIGINCODE As ConstituentDataReviewPhoneAddDataFormData.ORIGINCODEVALUES
			Get
				Return Me._ORIGINCODE
			End Get
			Set
				Me._ORIGINCODE = Value
			End Set
		End Property
		
		Private _SEASONALSTARTDATE As MonthDay = Nothing
		''' <summary>
		''' [type:SEASONALDATE]
		''' </summary>
		''' <remarks>Generated.</remarks>
		Public Property SEASONALSTARTDATE As MonthDay
			Get
				Return Me._SEASONALSTARTDATE
			End Get
			Set
				Me._SEASONALSTARTDATE = Value
			End Set
		End Property
		
		Private _SEASONALENDDATE As MonthDay = Nothing
		''' <summary>
		''' [type:SEASONALDATE]
		''' </summary>
		''' <remarks>Generated.</remarks>
		Public Property SEASONALENDDATE As MonthDay
			Get
				Return Me._SEASONALENDDATE
			End Get
			Set
				Me._SEASONALENDDATE = Value
			End Set
		End Property
		
		#End Region

		#Region " Generated Local Property Enumerations "
		''' <summary>
		''' COUNTRYCODES data item.
		''' </summary>
		''' <remarks>Generated.</remarks>
		Public NotInheritable Class COUNTRYCODES_DATAITEM

			Private _COUNTRYID As Global.System.Nullable(Of System.Guid) = Nothing
			Public Property COUNTRYID As Global.System.Nullable(Of System.Guid)
				Get
					Return Me._COUNTRYID
				End Get
				Set
					Me._COUNTRYID = Value
				End Set
			End Property

			Private _COUNTRYCODE As String = Nothing
			Public Property COUNTRYCODE As String
				Get
					Return Me._COUNTRYCODE
				End Get
				Set
					Me._COUNTRYCODE = Value
				End Set
			End Property

			#Region " Generated data item Dynamic Methods "
			Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
				' A null item leaves both fields as they are; otherwise only the fields found in
				' the item are overwritten.
				If dfi Is Nothing Then Return

				#Region " Declare local work variables "
				Dim workObject As Object = Nothing
				Dim workValue As DataFormFieldValue = Nothing
				Dim workString As String = Nothing
				Dim workGuid As System.Guid = Guid.Empty
				Dim workBoolean As Boolean = Nothing
				Dim workDate As Global.System.Nullable(Of Global.System.DateTime) = Nothing
				#End Region

				'Variable 'COUNTRYID (GUID)'.
				workGuid = System.Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("COUNTRYID", workGuid) Then
					Me.COUNTRYID = workGuid
				End If
				'Variable 'COUNTRYCODE (STRING)'.
				workString = Nothing
				If dfi.TryGetValueForPropertyAssignment("COUNTRYCODE", workString) Then
					Me.COUNTRYCODE = workString
				End If
				
			End Sub

			Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
				Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
				Dim baseValue As Object = Nothing

				'Generated 'COUNTRYID' value.
				baseValue = Me.COUNTRYID
				dfi.SetValueIfNotNull("COUNTRYID", baseValue)

				'Generated 'COUNTRYCODE' value.
				baseValue = Me.COUNTRYCODE
				dfi.SetValueIfNotNull("COUNTRYCODE", baseValue)


				Return dfi
			End Function

			#End Region


		End Class
		#End Region

		#Region " Generated FormData Overrides "
		
		''' <summary>
		''' The ID comes from ConstituentDataReviewPhoneAddDataForm.SpecId, not from the loaded
		''' item, so loading never changes it.
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID() As Global.System.Guid
			Get
				Return ConstituentDataReviewPhoneAddDataForm.SpecId
			End Get
		End Property

		Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Return Me.BuildDataFormItemForSave()
		End Function
		
		Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			' Only fields found in the item are overwritten; anything the item lacks keeps its
			' current value. Calling this on a filled instance therefore merges rather than
			' resets, and a null item changes nothing.
			If dfi Is Nothing Then Return

			#Region " Declare local work variables "
			Dim workObject As Object = Nothing
			Dim workValue As DataFormFieldValue = Nothing
			Dim workString As String = Nothing
			Dim workGuid As System.Guid = Guid.Empty
			Dim workBoolean As Boolean = Nothing
			Dim workDate As Global.System.Nullable(Of Global.System.DateTime) = Nothing
			#End Region

			'Variable 'PHONETYPECODEID (PHONETYPECODELOOKUPID)'.
			workGuid = System.Guid.Empty
			' Each work variable is reset before its lookup so a value read for an earlier field
			' cannot be assigned to this one.
			If dfi.TryGetValueForPropertyAssignment("PHONETYPECODEID", workGuid) Then
				Me.PHONETYPECODEID = workGuid
			End If
			'Variable 'NUMBER (STRING)'.
			workString = Nothing
			If dfi.TryGetValueForPropertyAssignment("NUMBER", workString) Then
				Me.NUMBER = workString
			End If
			'Variable 'PRIMARY (BOOLEAN)'.
			workBoolean = Nothing
			If dfi.TryGetValueForPropertyAssignment("PRIMARY", workBoolean) Then
				Me.PRIMARY = workBoolean
			End If
			'Variable 'DONOTCALL (BOOLEAN)'.
			workBoolean = Nothing
			If dfi.TryGetValueForPropertyAssignment("DONOTCALL", workBoolean) Then
				Me.DONOTCALL = workBoolean
			End If
			'Variable 'SPOUSENAME (STRING)'.
			workString = Nothing
			If dfi.TryGetValueForPropertyAssignment("SPOUSENAME", workString) Then
				Me.SPOUSENAME = workString
			End If
			'Variable 'UPDATEMATCHINGSPOUSEPHONE (BOOLEAN)'.
			workBoolean = Nothing
			If dfi.TryGetValueForPropertyAssignment("UPDATEMATCHINGSPOUSEPHONE", workBoolean) Then
				Me.UPDATEMATCHINGSPOUSEPHONE = workBoolean
			End If
			'Variable 'ISHOUSEHOLD (BOOLEAN)'.
			workBoolean = Nothing
			If dfi.TryGetValueForPropertyAssignment("ISHOUSEHOLD", workBoolean) Then
				Me.ISHOUSEHOLD = workBoolean
			End If
			'Variable 'ISHOUSEHOLDMEMBER (BOOLEAN)'.
			workBoolean = Nothing
			If dfi.TryGetValueForPropertyAssignment("ISHOUSEHOLDMEMBER", workBoolean) Then
				Me.ISHOUSEHOLDMEMBER = workBoolean
			End If
			'Variable 'UPDATEMATCHINGHOUSEHOLDPHONE (BOOLEAN)'.
			workBoolean = Nothing
			If dfi.TryGetValueForPropertyAssignment("UPDATEMATCHINGHOUSEHOLDPHONE", workBoolean) Then
				Me.UPDATEMATCHINGHOUSEHOLDPHONE = workBoolean
			End If
			'Variable 'STARTTIME (TIME)'.
			workObject = Nothing
			workValue = Nothing
			' TIME values arrive either as a storage string, which DataListUtility parses, or as
			' an HourMinute already. Nothing and DBNull both leave STARTTIME unchanged.
			If dfi.TryGetValue("STARTTIME", workValue) Then
				If workValue IsNot Nothing Then
					workObject = workValue.Value
					If (workObject IsNot Nothing) AndAlso (workObject IsNot Global.System.DBNull.Value) Then
						If TypeOf workObject Is String Then
							'[STARTTIME] FIELD VALUE IS A STRING:
							Me.STARTTIME = DataListUtility.DataListStringValueToHourMinute(CType(workObject, String))
						Else
							Me.STARTTIME = CType(workObject, HourMinute)
						End If
					End If
				End If
			End If
			'Variable 'ENDTIME (TIME)'.
			workObject = Nothing
			workValue = Nothing
			' Same string-or-HourMinute handling as STARTTIME; Nothing and DBNull leave ENDTIME
			' unchanged.
			If dfi.TryGetValue("ENDTIME", workValue) Then
				If workValue IsNot Nothing Then
					workObject = workValue.Value
					If (workObject IsNot Nothing) AndAlso (workObject IsNot Global.System.DBNull.Value) Then
						If TypeOf workObject Is String Then
							'[ENDTIME] FIELD VALUE IS A STRING:
							Me.ENDTIME = DataListUtility.DataListStringValueToHourMinute(CType(workObject, String))
						Else
							Me.ENDTIME = CType(workObject, HourMinute)
						End If
					End If
				End If
			End If
			'Variable 'INFOSOURCECODEID (INFOSOURCECODELOOKUPID)'.
			workGuid = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("INFOSOURCECODEID", workGuid) Then
				Me.INFOSOURCECODEID = workGuid
			End If
			'Variable 'INFOSOURCECOMMENTS (STRING)'.
			workString = Nothing
			If dfi.TryGetValueForPropertyAssignment("INFOSOURCECOMMENTS", workString) Then
				Me.INFOSOURCECOMMENTS = workString
			End If
			'Variable 'COUNTRYID (GUID)'.
			workGuid = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("COUNTRYID", workGuid) Then
				Me.COUNTRYID = workGuid
			End If
			'Variable 'STARTDATE (VAGUEDATE)'.
			If dfi.TryGetValueForPropertyAssignment("STARTDATE", workDate) Then
				' workDate is not reset before this lookup and is still Nothing only because no
				' other field uses it. Reset it first if another date field is read through it.
				Me.STARTDATE = workDate
			End If
			'Variable 'DONOTCALLREASONCODEID (DONOTCALLREASONCODELOOKUPID)'.
			workGuid = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("DONOTCALLREASONCODEID", workGuid) Then
				Me.DONOTCALLREASONCODEID = workGuid
			End If
			'Variable 'ISCONFIDENTIAL (BOOLEAN)'.
			workBoolean = Nothing
			If dfi.TryGetValueForPropertyAssignment("ISCONFIDENTIAL", workBoolean) Then
				Me.ISCONFIDENTIAL = workBoolean
			End If
			'Variable 'COUNTRYCODES (STRUCTURELIST)'.
			workObject = Nothing
			workValue = Nothing
			If dfi.TryGetValue("COUNTRYCODES", workValue) Then
				If workValue IsNot Nothing Then
					workObject = workValue.Value
					If (workObject IsNot nothing) AndAlso (Not workObject Is Global.System.DBNull.Value) Then
						' Items is resolved at run time, which compiles only because Option Strict
						' is not On. A value with no Items member throws MissingMemberException
						' here.
						workObject = workObject.Items
						If Not workObject Is Nothing Then
							' An empty Items list still yields a zero-length array, not Nothing.
							Dim workList As New Global.System.Collections.Generic.List(Of ConstituentDataReviewPhoneAddDataFormData.COUNTRYCODES_DATAITEM)()
							' Every element must be a DataFormItem or the For Each cast throws
							' InvalidCastException. Each element becomes a new data item, and the
							' whole array replaces COUNTRYCODES; earlier entries are not merged.
							For Each wdfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In CType(workObject, Global.System.Collections.IEnumerable)
								Dim wdi As New ConstituentDataReviewPhoneAddDataFormData.COUNTRYCODES_DATAITEM()
								wdi.SetValues(wdfi)
								workList.Add(wdi)
							Next
							workObject = workList.ToArray()
							Me.COUNTRYCODES = DirectCast(workObject, ConstituentDataReviewPhoneAddDataFormData.COUNTRYCODES_DATAITEM())
						End If
					End If
				End If
			End If
			'Variable 'CONSTITUENTDATAREVIEWROLLBACKREASONID (ROLLBACKREASONID)'.
			workGuid = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("CONSTITUENTDATAREVIEWROLLBACKREASONID", workGuid) Then
				Me.CONSTITUENTDATAREVIEWROLLBACKREASONID = workGuid
			End If
			'Variable 'FORCEDPRIMARY (BOOLEAN)'.
			workBoolean = Nothing
			If dfi.TryGetValueForPropertyAssignment("FORCEDPRIMARY", workBoolean) Then
				Me.FORCEDPRIMARY = workBoolean
			End If
			'Variable 'CANEDITPRIMARY (BOOLEAN)'.
			workBoolean = Nothing
			If dfi.TryGetValueForPropertyAssignment("CANEDITPRIMARY", workBoolean) Then
				Me.CANEDITPRIMARY = workBoolean
			End If
			'Variable 'INVALIDFIELDS (STRING)'.
			workString = Nothing
			If dfi.TryGetValueForPropertyAssignment("INVALIDFIELDS", workString) Then
				Me.INVALIDFIELDS = workString
			End If
			'Variable 'ORIGINCODE (ORIGINCODE)'.
			workObject = Nothing
			workValue = Nothing
			' A string value is parsed to an integer and then cast. The cast does not check range,
			' so a stored 5 becomes ORIGINCODEVALUES 5, which ORIGINCODEVALUES_GetDescription
			' turns into an empty string.
			If dfi.TryGetValue("ORIGINCODE", workValue) Then
				If workValue IsNot Nothing Then
					workObject = workValue.Value
					If (workObject IsNot Nothing) AndAlso (workObject IsNot Global.System.DBNull.Value) Then
						If TypeOf workObject Is String Then
							'[ORIGINCODE] FIELD VALUE IS A STRING:
							Me.ORIGINCODE = CType(DataListUtility.DataListStringValueToInt(CType(workObject, String)), ConstituentDataReviewPhoneAddDataFormData.ORIGINCODEVALUES)
						Else
							Me.ORIGINCODE = CType(workObject, ConstituentDataReviewPhoneAddDataFormData.ORIGINCODEVALUES)
						End If
					End If
				End If
			End If
			'Variable 'SEASONALSTARTDATE (SEASONALDATE)'.
			workObject = Nothing
			workValue = Nothing
			' Same string-or-object handling as the times above, parsed to a MonthDay; Nothing and
			' DBNull leave the field unchanged.
			If dfi.TryGetValue("SEASONALSTARTDATE", workValue) Then
				If workValue IsNot Nothing Then
					workObject = workValue.Value
					If (workObject IsNot Nothing) AndAlso (workObject IsNot Global.System.DBNull.Value) Then
						If TypeOf workObject Is String Then
							'[SEASONALSTARTDATE] FIELD VALUE IS A STRING:
							Me.SEASONALSTARTDATE = DataListUtility.DataListStringValueToMonthDay(CType(workObject, String))
						Else
							Me.SEASONALSTARTDATE = CType(workObject, MonthDay)
						End If
					End If
				End If
			End If
			'Variable 'SEASONALENDDATE (SEASONALDATE)'.
			workObject = Nothing
			workValue = Nothing
			If dfi.TryGetValue("SEASONALENDDATE", workValue) Then
				If workValue IsNot Nothing Then
					workObject = workValue.Value
					If (workObject IsNot Nothing) AndAlso (workObject IsNot Global.System.DBNull.Value) Then
						If TypeOf workObject Is String Then
							'[SEASONALENDDATE] FIELD VALUE IS A STRING:
							Me.SEASONALENDDATE = DataListUtility.DataListStringValueToMonthDay(CType(workObject, String))
						Else
							Me.SEASONALENDDATE = CType(workObject, MonthDay)
						End If
					End If
				End If
			End If
		End Sub

		Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			' The save item does not mirror SetValues. SPOUSENAME, ISHOUSEHOLD, ISHOUSEHOLDMEMBER,
			' COUNTRYCODES, FORCEDPRIMARY, CANEDITPRIMARY and INVALIDFIELDS are read on load but
			' never written here. A field added to the form is sent only if it is also added to
			' this method.
			Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
			Dim baseValue As Object = Nothing

			'Generated 'PHONETYPECODEID' value.
			'[type:PHONETYPECODELOOKUPID]
			baseValue = Me.PHONETYPECODEID
			dfi.SetValueIfNotNull("PHONETYPECODEID", baseValue)

			'Generated 'NUMBER' value.
			'[type:STRING] [length:100]
			baseValue = Me.NUMBER
			dfi.SetValueIfNotNull("NUMBER", baseValue)

			'Generated 'PRIMARY' value.
			'[type:BOOLEAN]
			baseValue = Me.PRIMARY
			dfi.SetValueIfNotNull("PRIMARY", baseValue)

			'Generated 'DONOTCALL' value.
			'[type:BOOLEAN]
			baseValue = Me.DONOTCALL
			dfi.SetValueIfNotNull("DONOTCALL", baseValue)

			'Generated 'UPDATEMATCHINGSPOUSEPHONE' value.
			'[type:BOOLEAN]
			baseValue = Me.UPDATEMATCHINGSPOUSEPHONE
			dfi.SetValueIfNotNull("UPDATEMATCHINGSPOUSEPHONE", baseValue)

			'Generated 'UPDATEMATCHINGHOUSEHOLDPHONE' value.
			'[type:BOOLEAN]
			baseValue = Me.UPDATEMATCHINGHOUSEHOLDPHONE
			dfi.SetValueIfNotNull("UPDATEMATCHINGHOUSEHOLDPHONE", baseValue)

			'Generated 'STARTTIME' value.
			'[type:TIME]
			baseValue = Me.STARTTIME.ToStorageString()
			' TIME fields go out as their storage string, the same form the string branch in
			' SetValues parses back.
			dfi.SetValueIfNotNull("STARTTIME", baseValue)

			'Generated 'ENDTIME' value.
			'[type:TIME]
			baseValue = Me.ENDTIME.ToStorageString()
			dfi.SetValueIfNotNull("ENDTIME", baseValue)

			'Generated 'INFOSOURCECODEID' value.
			'[type:INFOSOURCECODELOOKUPID]
			baseValue = Me.INFOSOURCECODEID
			dfi.SetValueIfNotNull("INFOSOURCECODEID", baseValue)

			'Generated 'INFOSOURCECOMMENTS' value.
			'[type:STRING] [length:500]
			baseValue = Me.INFOSOURCECOMMENTS
			dfi.SetValueIfNotNull("INFOSOURCECOMMENTS", baseValue)

			'Generated 'COUNTRYID' value.
			'[type:GUID]
			baseValue = Me.COUNTRYID
			dfi.SetValueIfNotNull("COUNTRYID", baseValue)

			'Generated 'STARTDATE' value.
			'[type:VAGUEDATE]
			baseValue = Me.STARTDATE
			dfi.SetValueIfNotNull("STARTDATE", baseValue)

			'Generated 'DONOTCALLREASONCODEID' value.
			'[type:DONOTCALLREASONCODELOOKUPID]
			baseValue = Me.DONOTCALLREASONCODEID
			dfi.SetValueIfNotNull("DONOTCALLREASONCODEID", baseValue)

			'Generated 'ISCONFIDENTIAL' value.
			'[type:BOOLEAN]
			baseValue = Me.ISCONFIDENTIAL
			dfi.SetValueIfNotNull("ISCONFIDENTIAL", baseValue)

			'Generated 'CONSTITUENTDATAREVIEWROLLBACKREASONID' value.
			'[type:ROLLBACKREASONID]
			baseValue = Me.CONSTITUENTDATAREVIEWROLLBACKREASONID
			dfi.SetValueIfNotNull("CONSTITUENTDATAREVIEWROLLBACKREASONID", baseValue)

			'Generated 'ORIGINCODE' value.
			'[type:ORIGINCODE]
			baseValue = Me.ORIGINCODE
			' ORIGINCODE is always handed over as an enum value, because an enum is never Nothing.
			dfi.SetValueIfNotNull("ORIGINCODE", baseValue)

			'Generated 'SEASONALSTARTDATE' value.
			'[type:SEASONALDATE]
			baseValue = Me.SEASONALSTARTDATE.ToStorageString()
			' Seasonal dates also go out as storage strings, matching the string branch that reads
			' them back.
			dfi.SetValueIfNotNull("SEASONALSTARTDATE", baseValue)

			'Generated 'SEASONALENDDATE' value.
			'[type:SEASONALDATE]
			baseValue = Me.SEASONALENDDATE.ToStorageString()
			dfi.SetValueIfNotNull("SEASONALENDDATE", baseValue)

			Return dfi
		End Function

		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			' Routes the base-class entry point to the same SetValues, so every load path fills
			' fields the same way.
			Me.SetValues(dataFormItem)
		End Sub
		#End Region

	End Class

End Namespace

Namespace AddForms.Phone

	#Region " AddForm Codes and Data Classes "
	Public NotInheritable Class PhoneAddFormCodes

		''' <summary>
		''' Private so the class is used only through its Shared members.
		''' </summary>
		Private Sub New()
			MyBase.New

		End Sub
	
		#Region " Generated AddForm Code Methods "
		Public Shared Function ORIGINCODEVALUES_GetList() As String()
			' An upper bound of 1 gives two slots. The index equals the ORIGINCODEVALUES value, so
			' a new code needs a bigger bound and a matching slot.
			Dim list(1) As String
			list(0)="User"
			list(1)="Web Forms"
			Return list
		End Function

		Public Shared Function ORIGINCODEVALUES_GetId(ByVal description As String) As PhoneAddFormData.ORIGINCODEVALUES
			' The match is exact and case-sensitive under the default Option Compare Binary, so
			' "web forms" or "Web_Forms" throws ArgumentOutOfRangeException.
			Select Case description
				Case "User"
					Return PhoneAddFormData.ORIGINCODEVALUES.User
				Case "Web Forms"
					Return PhoneAddFormData.ORIGINCODEVALUES.Web_Forms
				Case Else
					Throw New ArgumentOutOfRangeException("description")
			End Select
		End Function

		Public Shared Function ORIGINCODEVALUES_GetDescription(ByVal id As PhoneAddFormData.ORIGINCODEVALUES) As String
			' Unlike GetId, an unknown value does not throw. It yields String.Empty, so a caller
			' cannot tell a bad value from a blank description.
			Select Case id
				Case PhoneAddFormData.ORIGINCODEVALUES.User
					Return "User"
				Case PhoneAddFormData.ORIGINCODEVALUES.Web_Forms
					Return "Web Forms"
				Case Else
					Return String.Empty
			End Select
		End Function

		#End Region

	End Class
	
	#End Region
	
	#Region " AddForm Class "
	''' <summary>
	''' Root class object for a ConstituentDataReviewPhoneAddForm DataForm AddForm.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class PhoneAddForm
	
		''' <summary>
		''' Shared and ReadOnly, so it can be set only in a Shared constructor or initializer; every
		''' load request made by this class carries it.
		''' </summary>
		Private Shared ReadOnly _specId As Global.System.Guid
	
		''' <summary>
		''' Private so the class is used only through its Shared members.
		''' </summary>
		Private Sub New()
			MyBase.New
		End Sub
	
		Public Shared ReadOnly Property SpecId() As Global.System.Guid
			Get
				Return _specId
			End Get
		End Property
	
		''' <summary>
		''' Create a load request given a reference to the DorveTecWebServiceProvider to use. 
		''' Returns an uninitialized load request.
		''' </summary>
		''' <param name="provider">The DorveTecWebServiceProvider to create the request with.</param>
		''' <remarks>Generated.</remarks>
		Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
			' Create an uninitialized load request.
			Dim loadRequest As DataFormLoadRequest = DataFormServices.CreateDataFormLoadRequest(provider, _specId)
			Return loadRequest
		End Function
		
		''' <summary>
		''' Create and initialize a ConstituentDataReviewPhoneAddForm DataForm and return a PhoneAddFormData object
		''' ready for data binding.
		''' </summary>
		''' <param name="provider">The DorveTecWebServiceProvider to load this data form with.</param>
		''' <param name="contextRecordId">The Context Record Id.</param>
		''' <returns>An instance of the data form, loaded with data.</returns>
		''' <remarks>Generated.</remarks>
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As PhoneAddFormData
			'Create the empty load request.
			Dim loadRequest As DataFormLoadRequest = CreateLoadRequest(provider)
			'Set the ContextRecordId with the load parameter.
			loadRequest.ContextRecordID = contextRecordId
			'Now call the load method.
			Return LoadData(provider, loadRequest)
		End Function

		''' <summary>
		''' Create and initialize a ConstituentDataReviewPhoneAddForm DataForm and return a PhoneAddFormData object
		''' ready for data binding that is customized by the load request given.
		''' </summary>
		''' <param name="provider">The DorveTecWebServiceProvider to load this dataform with.</param>
		''' <param name="request">The load request to initialize and load the Data Form.</param>
		''' <returns>An instance of the dataform, loaded with data.</returns>
		''' <remarks>Generated.</remarks>
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As PhoneAddFormData
			' Both LoadData overloads end here. The other overload only fills ContextRecordID on a
			' fresh request before delegating.
			Return DataFormServices.GetFormData(Of PhoneAddFormData)(provider, request)
		End Function
		
	End Class
	#End Region

End Namespace

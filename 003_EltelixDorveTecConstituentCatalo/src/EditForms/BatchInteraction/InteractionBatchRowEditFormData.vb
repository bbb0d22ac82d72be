' Holds the editable values of one interaction batch row and converts them to and from the
' DataFormItem field bag used by the form service. Loading goes through SetValues, which is
' reached from the constructors or from the SetValuesFromDataFormItem override. SetValues reads
' each field by its upper-case key and builds PARTICIPANTS_DATAITEM and SITES_DATAITEM arrays from
' nested items. Saving goes through ToDataFormItem and BuildDataFormItemForSave, which write the
' same keys back, turning nested rows into DataFormItem arrays and times into storage strings.
' DataFormInstanceID links the data to the identifier held by InteractionBatchRowEditForm.
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.BatchInteraction
	
	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class InteractionBatchRowEditFormData
		Inherits EditFormData
		
		#Region " Constructors "
		
		''' <summary>
		''' Creates an empty instance with no record ID. Its fields stay unset until they are
		''' assigned or loaded.
		''' </summary>
		Public Sub New()
			MyBase.New(Nothing)
		End Sub
		
		''' <summary>
		''' Used after a service load. The record ID comes from the request, so request must not be
		''' Nothing. A missing reply, or a reply without an item, leaves every field at its default.
		''' </summary>
		Friend Sub New(ByVal reply As ServiceProxy.DataFormLoadReply, ByVal request As ServiceProxy.DataFormLoadRequest)
			MyBase.New(request.RecordID)
			If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
				SetValues(reply.DataFormItem)
			End If
		End Sub
		
		''' <summary>
		''' Fills from an item that is already parsed. A Nothing item gives an empty instance
		''' instead of an error.
		''' </summary>
		Public Sub New(ByVal dfi As DataFormItem)
			If dfi IsNot Nothing Then SetValues(dfi)
		End Sub
		
		''' <summary>
		''' Passes the raw XML text to the base class's string overload; no parsing happens in this
		''' class.
		''' </summary>
		Public Sub New(ByVal dataFormItemXml As String)
			MyBase.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub
		
		#End Region
	
		#Region " Properties "
		''' <summary>
		''' Nullable types let "not loaded" be told apart from zero or Guid.Empty. An unset value
		''' boxes to Nothing when BuildDataFormItemForSave copies it into objValue.
		''' </summary>
		Private _SEQUENCE As System.Nullable(Of Integer)
		
		Public Property SEQUENCE As System.Nullable(Of Integer)
			Get
				Return _SEQUENCE
			End Get
			Set(value As System.Nullable(Of Integer))
				_SEQUENCE = value
			End Set
		End Property
		Private _INTERACTIONID As System.Nullable(Of System.Guid)
		
		Public Property INTERACTIONID As System.Nullable(Of System.Guid)
			Get
				Return _INTERACTIONID
			End Get
			Set(value As System.Nullable(Of System.Guid))
				_INTERACTIONID = value
			End Set
		End Property
		Private _CONSTITUENTID As System.Nullable(Of System.Guid)
		
		Public Property CONSTITUENTID As System.Nullable(Of System.Guid)
			Get
				Return _CONSTITUENTID
			End Get
			Set(value As System.Nullable(Of System.Guid))
				_CONSTITUENTID = value
			End Set
		End Property
		Private _CUSTOMIDENTIFIER As String
		
		Public Property CUSTOMIDENTIFIER As String
			Get
				Return _CUSTOMIDENTIFIER
			End Get
			Set(value As String)
				_CUSTOMIDENTIFIER = value
			End Set
		End Property
		Private _CONSTITUENTNAME As String
		
		Public Property CONSTITUENTNAME As String
			Get
				Return _CONSTITUENTNAME
			End Get
			Set(value As String)
				_CONSTITUENTNAME = value
			End Set
		End Property
		Private _INTERACTIONTYPECODEID As System.Nullable(Of System.Guid)
		
		Public Property INTERACTIONTYPECODEID As System.Nullable(Of System.Guid)
			Get
				Return _INTERACTIONTYPECODEID
			End Get
			Set(value As System.Nullable(Of System.Guid))
				_INTERACTIONTYPECODEID = value
			End Set
		End Property
		Private _OBJECTIVE As String
		
		Public Property OBJECTIVE As String
			Get
				Return _OBJECTIVE
			End Get
			Set(value As String)
				_OBJECTIVE = value
			End Set
		End Property
		Private _FUNDRAISERID As System.Nullable(Of System.Guid)
		
		Public Property FUNDRAISERID As System.Nullable(Of System.Guid)
			Get
				Return _FUNDRAISERID
			End Get
			Set(value As System.Nullable(Of System.Guid))
				_FUNDRAISERID = value
			End Set
		End Property
		Private _EXPECTEDDATE As System.Nullable(Of Date)
		
		Public Property EXPECTEDDATE As System.Nullable(Of Date)
			Get
				Return _EXPECTEDDATE
			End Get
			Set(value As System.Nullable(Of Date))
				_EXPECTEDDATE = value
			End Set
		End Property
		Private _ACTUALDATE As System.Nullable(Of Date)
		
		Public Property ACTUALDATE As System.Nullable(Of Date)
			Get
				Return _ACTUALDATE
			End Get
			Set(value As System.Nullable(Of Date))
				_ACTUALDATE = value
			End Set
		End Property
		
		''' <summary>
		''' The numbers are the stored status codes. There is no member for 3, so the valid values
		''' do not form a contiguous range.
		''' </summary>
		Public Enum STATUSCODEVALUES As Integer
			''' <summary>Pending interaction</summary>
			Pending = 1
			''' <summary>Completed interaction</summary>
			Completed = 2
			''' <summary>Canceled interaction</summary>
			Canceled = 4
			''' <summary>Declined invitation</summary>
			Declined = 5
		End Enum
		''' <summary>
		''' This field is not nullable. An instance that never loads a status holds 0, which matches
		''' no member.
		''' </summary>
		Private _STATUSCODE As InteractionBatchRowEditFormData.STATUSCODEVALUES
		
		Public Property STATUSCODE As InteractionBatchRowEditFormData.STATUSCODEVALUES
			Get
				Return _STATUSCODE
			End Get
			Set(value As InteractionBatchRowEditFormData.STATUSCODEVALUES)
				_STATUSCODE = value
			End Set
		End Property
		Private _COMMENT As String
		
		Public Property COMMENT As String
			Get
				Return _COMMENT
			End Get
			Set(value As String)
				_COMMENT = value
			End Set
		End Property
		Private _EVENTID As System.Nullable(Of System.Guid)
		
		Public Property EVENTID As System.Nullable(Of System.Guid)
			Get
				Return _EVENTID
			End Get
			Set(value As System.Nullable(Of System.Guid))
				_EVENTID = value
			End Set
		End Property
		''' <summary>
		''' A public array field, not a property. SetValues replaces the whole array in one step,
		''' and leaves it unchanged when the key or its items are absent.
		''' </summary>
		Public PARTICIPANTS As PARTICIPANTS_DATAITEM()
		Private _INTERACTIONCATEGORYID As System.Nullable(Of System.Guid)
		
		Public Property INTERACTIONCATEGORYID As System.Nullable(Of System.Guid)
			Get
				Return _INTERACTIONCATEGORYID
			End Get
			Set(value As System.Nullable(Of System.Guid))
				_INTERACTIONCATEGORYID = value
			End Set
		End Property
		Private _INTERACTIONSUBCATEGORYID As System.Nullable(Of System.Guid)
		
		Public Property INTERACTIONSUBCATEGORYID As System.Nullable(Of System.Guid)
			Get
				Return _INTERACTIONSUBCATEGORYID
			End Get
			Set(value As System.Nullable(Of System.Guid))
				_INTERACTIONSUBCATEGORYID = value
			End Set
		End Property
		Public SITES As SITES_DATAITEM()
		''' <summary>
		''' Times are HourMinute values in memory but storage strings in the saved item.
		''' </summary>
		Private _EXPECTEDSTARTTIME As HourMinute
		
		Public Property EXPECTEDSTARTTIME As HourMinute
			Get
				Return _EXPECTEDSTARTTIME
			End Get
			Set(value As HourMinute)
				_EXPECTEDSTARTTIME = value
			End Set
		End Property
		Private _EXPECTEDENDTIME As HourMinute
		
		Public Property EXPECTEDENDTIME As HourMinute
			Get
				Return _EXPECTEDENDTIME
			End Get
			Set(value As HourMinute)
				_EXPECTEDENDTIME = value
			End Set
		End Property
		Private _TIMEZONEENTRYID As System.Nullable(Of System.Guid)
		
		Public Property TIMEZONEENTRYID As System.Nullable(Of System.Guid)
			Get
				Return _TIMEZONEENTRYID
			End Get
			Set(value As System.Nullable(Of System.Guid))
				_TIMEZONEENTRYID = value
			End Set
		End Property
		Private _ACTUALSTARTTIME As HourMinute
		
		Public Property ACTUALSTARTTIME As HourMinute
			Get
				Return _ACTUALSTARTTIME
			End Get
			Set(value As HourMinute)
				_ACTUALSTARTTIME = value
			End Set
		End Property
		Private _ACTUALENDTIME As HourMinute
		
		Public Property ACTUALENDTIME As HourMinute
			Get
				Return _ACTUALENDTIME
			End Get
			Set(value As HourMinute)
				_ACTUALENDTIME = value
			End Set
		End Property
		
		#End Region
		
		#Region " Form data "
		
		''' <summary>
		''' Returns the identifier that InteractionBatchRowEditForm uses for its load requests, so
		''' saved data names the same form it was loaded from.
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID As System.Guid
			Get
				Return InteractionBatchRowEditForm.SpecId
			End Get
		End Property
		
		Public Overrides Function ToDataFormItem() As DataFormItem
			Return BuildDataFormItemForSave()
		End Function
		
		''' <summary>
		''' Copies each field found in dfi onto the matching property. A field whose key is missing,
		''' or whose value is Nothing or DBNull, keeps what the instance already held. Calling this
		''' on a reused instance therefore merges values rather than resetting them.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As DataFormItem)
			Dim fieldValue As DataFormFieldValue = Nothing
			Dim objValue As Object = Nothing
			Dim stringValue As String = Nothing
			objValue = Nothing
			fieldValue = Nothing
			stringValue = Nothing
			objValue = Nothing
			fieldValue = Nothing
			' SEQUENCE may arrive as text or as a number. Text is parsed by
			' DataListStringValueToInt, and anything else is cast to Integer?.
			If dfi.TryGetValue("SEQUENCE", fieldValue) Then
				If fieldValue IsNot Nothing Then
					objValue = fieldValue.Value
					If objValue IsNot Nothing AndAlso objValue IsNot DBNull.Value Then
						If TypeOf objValue Is String Then
							Me.SEQUENCE = DataListUtility.DataListStringValueToInt(CType(objValue, String))
						Else
							Me.SEQUENCE = CType(objValue, Integer?)
						End If
					End If
				End If
			End If
			' Each ID read starts from Guid.Empty. The property is assigned only when
			' TryGetValueForPropertyAssignment reports success, so a failed read leaves the
			' property as it was.
			Dim idvalue As Guid = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("INTERACTIONID", idvalue) Then
				Me.INTERACTIONID = idvalue
			End If
			idvalue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("CONSTITUENTID", idvalue) Then
				Me.CONSTITUENTID = idvalue
			End If
			stringValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("CUSTOMIDENTIFIER", stringValue) Then
				Me.CUSTOMIDENTIFIER = stringValue
			End If
			stringValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("CONSTITUENTNAME", stringValue) Then
				Me.CONSTITUENTNAME = stringValue
			End If
			idvalue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("INTERACTIONTYPECODEID", idvalue) Then
				Me.INTERACTIONTYPECODEID = idvalue
			End If
			stringValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("OBJECTIVE", stringValue) Then
				Me.OBJECTIVE = stringValue
			End If
			idvalue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("FUNDRAISERID", idvalue) Then
				Me.FUNDRAISERID = idvalue
			End If
			Dim dateValue As Date?
			If dfi.TryGetValueForPropertyAssignment("EXPECTEDDATE", dateValue) Then
				Me.EXPECTEDDATE = dateValue
			End If
			If dfi.TryGetValueForPropertyAssignment("ACTUALDATE", dateValue) Then
				Me.ACTUALDATE = dateValue
			End If
			' The status is read as a Byte and cast to the enum without a range check. A stored 3
			' would become an undefined STATUSCODEVALUES, which STATUSCODEVALUES_GetDescription
			' turns into an empty string.
			Dim byteValue As Byte = Nothing
			If dfi.TryGetValueForPropertyAssignment("STATUSCODE", byteValue) Then
				Me.STATUSCODE = CType(byteValue, InteractionBatchRowEditFormData.STATUSCODEVALUES)
			End If
			stringValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("COMMENT", stringValue) Then
				Me.COMMENT = stringValue
			End If
			idvalue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("EVENTID", idvalue) Then
				Me.EVENTID = idvalue
			End If
			objValue = Nothing
			fieldValue = Nothing
			' PARTICIPANTS is a repeating section. The field value's Items is fetched through late
			' binding on Object. Each nested DataFormItem becomes one PARTICIPANTS_DATAITEM,
			' filled by its own SetValues, in the original order. An empty Items collection gives
			' an empty array, not Nothing.
			If dfi.TryGetValue("PARTICIPANTS", fieldValue) Then
				If fieldValue IsNot Nothing Then
					objValue = fieldValue.Value
					If objValue IsNot Nothing AndAlso objValue IsNot DBNull.Value Then
						objValue = objValue.Items
						If objValue IsNot Nothing Then
							Dim objList As New List(Of PARTICIPANTS_DATAITEM)
							For Each listItem As DataFormItem In objValue
								Dim listItemObj As New PARTICIPANTS_DATAITEM
								listItemObj.SetValues(listItem)
								objList.Add(listItemObj)
							Next
							objValue = objList.ToArray()
							Me.PARTICIPANTS = CType(objValue, PARTICIPANTS_DATAITEM())
						End If
					End If
				End If
			End If
			idvalue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("INTERACTIONCATEGORYID", idvalue) Then
				Me.INTERACTIONCATEGORYID = idvalue
			End If
			idvalue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("INTERACTIONSUBCATEGORYID", idvalue) Then
				Me.INTERACTIONSUBCATEGORYID = idvalue
			End If
			objValue = Nothing
			fieldValue = Nothing
			' SITES follows the same pattern as PARTICIPANTS and produces SITES_DATAITEM rows.
			If dfi.TryGetValue("SITES", fieldValue) Then
				If fieldValue IsNot Nothing Then
					objValue = fieldValue.Value
					If objValue IsNot Nothing AndAlso objValue IsNot DBNull.Value Then
						objValue = objValue.Items
						If objValue IsNot Nothing Then
							Dim objList As New List(Of SITES_DATAITEM)
							For Each listItem As DataFormItem In objValue
								Dim listItemObj As New SITES_DATAITEM
								listItemObj.SetValues(listItem)
								objList.Add(listItemObj)
							Next
							objValue = objList.ToArray()
							Me.SITES = CType(objValue, SITES_DATAITEM())
						End If
					End If
				End If
			End If
			objValue = Nothing
			fieldValue = Nothing
			' A time may arrive as storage text, which DataListStringValueToHourMinute parses, or
			' already as an HourMinute. The other three time fields repeat this same branch.
			If dfi.TryGetValue("EXPECTEDSTARTTIME", fieldValue) Then
				If fieldValue IsNot Nothing Then
					objValue = fieldValue.Value
					If objValue IsNot Nothing AndAlso objValue IsNot DBNull.Value Then
						If TypeOf objValue Is String Then
							Me.EXPECTEDSTARTTIME = DataListUtility.DataListStringValueToHourMinute(CType(objValue, String))
						Else
							Me.EXPECTEDSTARTTIME = CType(objValue, HourMinute)
						End If
					End If
				End If
			End If
			objValue = Nothing
			fieldValue = Nothing
			If dfi.TryGetValue("EXPECTEDENDTIME", fieldValue) Then
				If fieldValue IsNot Nothing Then
					objValue = fieldValue.Value
					If objValue IsNot Nothing AndAlso objValue IsNot DBNull.Value Then
						If TypeOf objValue Is String Then
							Me.EXPECTEDENDTIME = DataListUtility.DataListStringValueToHourMinute(CType(objValue, String))
						Else
							Me.EXPECTEDENDTIME = CType(objValue, HourMinute)
						End If
					End If
				End If
			End If
			idvalue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("TIMEZONEENTRYID", idvalue) Then
				Me.TIMEZONEENTRYID = idvalue
			End If
			objValue = Nothing
			fieldValue = Nothing
			If dfi.TryGetValue("ACTUALSTARTTIME", fieldValue) Then
				If fieldValue IsNot Nothing Then
					objValue = fieldValue.Value
					If objValue IsNot Nothing AndAlso objValue IsNot DBNull.Value Then
						If TypeOf objValue Is String Then
							Me.ACTUALSTARTTIME = DataListUtility.DataListStringValueToHourMinute(CType(objValue, String))
						Else
							Me.ACTUALSTARTTIME = CType(objValue, HourMinute)
						End If
					End If
				End If
			End If
			objValue = Nothing
			fieldValue = Nothing
			If dfi.TryGetValue("ACTUALENDTIME", fieldValue) Then
				If fieldValue IsNot Nothing Then
					objValue = fieldValue.Value
					If objValue IsNot Nothing AndAlso objValue IsNot DBNull.Value Then
						If TypeOf objValue Is String Then
							Me.ACTUALENDTIME = DataListUtility.DataListStringValueToHourMinute(CType(objValue, String))
						Else
							Me.ACTUALENDTIME = CType(objValue, HourMinute)
						End If
					End If
				End If
			End If
		End Sub
		
		''' <summary>
		''' Writes the same keys, in the same order, that SetValues reads. Each value is first boxed
		''' into objValue, so a Nullable that was never set reaches SetValueIfNotNull as Nothing.
		''' </summary>
		Private Function BuildDataFormItemForSave() As DataFormItem
			Dim dfi As New DataFormItem
			Dim objValue As Object = Nothing
			objValue = Me.SEQUENCE
			dfi.SetValueIfNotNull("SEQUENCE", objValue)
			objValue = Me.INTERACTIONID
			dfi.SetValueIfNotNull("INTERACTIONID", objValue)
			objValue = Me.CONSTITUENTID
			dfi.SetValueIfNotNull("CONSTITUENTID", objValue)
			objValue = Me.CUSTOMIDENTIFIER
			dfi.SetValueIfNotNull("CUSTOMIDENTIFIER", objValue)
			objValue = Me.CONSTITUENTNAME
			dfi.SetValueIfNotNull("CONSTITUENTNAME", objValue)
			objValue = Me.INTERACTIONTYPECODEID
			dfi.SetValueIfNotNull("INTERACTIONTYPECODEID", objValue)
			objValue = Me.OBJECTIVE
			dfi.SetValueIfNotNull("OBJECTIVE", objValue)
			objValue = Me.FUNDRAISERID
			dfi.SetValueIfNotNull("FUNDRAISERID", objValue)
			objValue = Me.EXPECTEDDATE
			dfi.SetValueIfNotNull("EXPECTEDDATE", objValue)
			objValue = Me.ACTUALDATE
			dfi.SetValueIfNotNull("ACTUALDATE", objValue)
			' Boxing a non-nullable enum never gives Nothing, so STATUSCODE is always handed over
			' with a real value, even when it is the unloaded 0.
			objValue = Me.STATUSCODE
			dfi.SetValueIfNotNull("STATUSCODE", objValue)
			objValue = Me.COMMENT
			dfi.SetValueIfNotNull("COMMENT", objValue)
			objValue = Me.EVENTID
			dfi.SetValueIfNotNull("EVENTID", objValue)
			' Each nested row becomes a DataFormItem through that row's own
			' BuildDataFormItemForSave, and the results are collected into an array. When
			' PARTICIPANTS is Nothing, Nothing itself goes to SetValueIfNotNull.
			objValue = Me.PARTICIPANTS
			If objValue IsNot Nothing AndAlso objValue IsNot DBNull.Value Then
				Dim dfiList As New List(Of DataFormItem)
				For Each listItem As PARTICIPANTS_DATAITEM In objValue
					Dim objItem As DataFormItem = listItem.BuildDataFormItemForSave()
					dfiList.Add(objItem)
				Next
				objValue = dfiList.ToArray()
			End If
			dfi.SetValueIfNotNull("PARTICIPANTS", objValue)
			objValue = Me.INTERACTIONCATEGORYID
			dfi.SetValueIfNotNull("INTERACTIONCATEGORYID", objValue)
			objValue = Me.INTERACTIONSUBCATEGORYID
			dfi.SetValueIfNotNull("INTERACTIONSUBCATEGORYID", objValue)
			' SITES is saved the same way as PARTICIPANTS: an array of per-row DataFormItems, or
			' Nothing when no array is set.
			objValue = Me.SITES
			If objValue IsNot Nothing AndAlso objValue IsNot DBNull.Value Then
				Dim dfiList As New List(Of DataFormItem)
				For Each listItem As SITES_DATAITEM In objValue
					Dim objItem As DataFormItem = listItem.BuildDataFormItemForSave()
					dfiList.Add(objItem)
				Next
				objValue = dfiList.ToArray()
			End If
			dfi.SetValueIfNotNull("SITES", objValue)
			' Times are sent as the text from ToStorageString, not as HourMinute objects.
			' SetValues accepts this text form again when loading.
			objValue = Me.EXPECTEDSTARTTIME.ToStorageString()
			dfi.SetValueIfNotNull("EXPECTEDSTARTTIME", objValue)
			objValue = Me.EXPECTEDENDTIME.ToStorageString()
			dfi.SetValueIfNotNull("EXPECTEDENDTIME", objValue)
			objValue = Me.TIMEZONEENTRYID
			dfi.SetValueIfNotNull("TIMEZONEENTRYID", objValue)
			objValue = Me.ACTUALSTARTTIME.ToStorageString()
			dfi.SetValueIfNotNull("ACTUALSTARTTIME", objValue)
			objValue = Me.ACTUALENDTIME.ToStorageString()
			dfi.SetValueIfNotNull("ACTUALENDTIME", objValue)
			Return dfi
		End Function
		
		''' <summary>
		''' Sends the base class's load hook to the same SetValues the constructors use, so every
		''' load path fills properties the same way.
		''' </summary>
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			SetValues(dataFormItem)
		End Sub
		
		#End Region

		''' <summary>
		''' One row of the repeating PARTICIPANTS section. It reads and writes only the ID and
		''' CONSTITUENTID keys.
		''' </summary>
		Public NotInheritable Class PARTICIPANTS_DATAITEM
			Private _ID As System.Nullable(Of System.Guid)
			
			Public Property ID As System.Nullable(Of System.Guid)
				Get
					Return _ID
				End Get
				Set(value As System.Nullable(Of System.Guid))
					_ID = value
				End Set
			End Property
			Private _CONSTITUENTID As System.Nullable(Of System.Guid)
			
			Public Property CONSTITUENTID As System.Nullable(Of System.Guid)
				Get
					Return _CONSTITUENTID
				End Get
				Set(value As System.Nullable(Of System.Guid))
					_CONSTITUENTID = value
				End Set
			End Property
			
			''' <summary>
			''' Follows the same rule as the outer SetValues: an absent key or a failed read leaves
			''' the property unchanged.
			''' </summary>
			Friend Sub SetValues(ByVal dfi As DataFormItem)
				Dim objValue As Object = Nothing
				Dim fieldValue As DataFormFieldValue = Nothing
				Dim idValue As Guid = Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("ID", idValue) Then
					Me.ID = idValue
				End If
				idValue = Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("CONSTITUENTID", idValue) Then
					Me.CONSTITUENTID = idValue
				End If
			End Sub
			
			''' <summary>
			''' Called once per row by the outer BuildDataFormItemForSave. An unset ID boxes to
			''' Nothing before it is handed to SetValueIfNotNull.
			''' </summary>
			Friend Function BuildDataFormItemForSave() As DataFormItem
				Dim dfi As New DataFormItem
				Dim objValue As Object = Nothing
				objValue = Me.ID
				dfi.SetValueIfNotNull("ID", objValue)
				objValue = Me.CONSTITUENTID
				dfi.SetValueIfNotNull("CONSTITUENTID", objValue)
				Return dfi
			End Function
			
		End Class
		
		''' <summary>
		''' One row of the repeating SITES section. It mirrors PARTICIPANTS_DATAITEM, with SITEID in
		''' place of CONSTITUENTID.
		''' </summary>
		Public NotInheritable Class SITES_DATAITEM
			Private _ID As System.Nullable(Of System.Guid)
			
			Public Property ID As System.Nullable(Of System.Guid)
				Get
					Return _ID
				End Get
				Set(value As System.Nullable(Of System.Guid))
					_ID = value
				End Set
			End Property
			Private _SITEID As System.Nullable(Of System.Guid)
			
			Public Property SITEID As System.Nullable(Of System.Guid)
				Get
					Return _SITEID
				End Get
				Set(value As System.Nullable(Of System.Guid))
					_SITEID = value
				End Set
			End Property
			
			''' <summary>
			''' Each ID read starts from Guid.Empty and is assigned only on success, so a missing
			''' key keeps the earlier value.
			''' </summary>
			Friend Sub SetValues(ByVal dfi As DataFormItem)
				Dim objValue As Object = Nothing
				Dim fieldValue As DataFormFieldValue = Nothing
				Dim idValue As Guid = Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("ID", idValue) Then
					Me.ID = idValue
				End If
				idValue = Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("SITEID", idValue) Then
					Me.SITEID = idValue
				End If
			End Sub
			
			''' <summary>
			''' Builds the nested item that the outer BuildDataFormItemForSave collects into the
			''' SITES array.
			''' </summary>
			Friend Function BuildDataFormItemForSave() As DataFormItem
				Dim dfi As New DataFormItem
				Dim objValue As Object = Nothing
				objValue = Me.ID
				dfi.SetValueIfNotNull("ID", objValue)
				objValue = Me.SITEID
				dfi.SetValueIfNotNull("SITEID", objValue)
				Return dfi
			End Function
			
		End Class
	End Class
End Namespace

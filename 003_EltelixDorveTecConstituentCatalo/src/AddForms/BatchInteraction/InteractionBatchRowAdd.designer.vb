Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.BatchInteraction
	
	Public NotInheritable Class InteractionBatchRowAddFormCodes
		
		Private Sub New()
			MyBase.New
		End Sub
		
		Public Shared Function STATUSCODEVALUES_GetList() As String()
			Dim result(3) As String
			result(0) = "Pending"
			result(1) = "Completed"
			result(2) = "Canceled"
			result(3) = "Declined"
			Return result
		End Function
		
		Public Shared Function STATUSCODEVALUES_GetId(ByVal description As String) As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.BatchInteraction.InteractionBatchRowAddFormData.STATUSCODEVALUES
			Select Case description
				Case "Pending"
					Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.BatchInteraction.InteractionBatchRowAddFormData.STATUSCODEVALUES.Pending
				Case "Completed"
					Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.BatchInteraction.InteractionBatchRowAddFormData.STATUSCODEVALUES.Completed
				Case "Canceled"
					Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.BatchInteraction.InteractionBatchRowAddFormData.STATUSCODEVALUES.Canceled
				Case "Declined"
					Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.BatchInteraction.InteractionBatchRowAddFormData.STATUSCODEVALUES.Declined
			End Select
			Throw New ArgumentOutOfRangeException("description")
		End Function
		
		Public Shared Function STATUSCODEVALUES_GetDescription(ByVal id As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.BatchInteraction.InteractionBatchRowAddFormData.STATUSCODEVALUES) As String
			Select Case id
				Case Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.BatchInteraction.InteractionBatchRowAddFormData.STATUSCODEVALUES.Pending
					Return "Pending"
				Case Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.BatchInteraction.InteractionBatchRowAddFormData.STATUSCODEVALUES.Completed
					Return "Completed"
				Case Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.BatchInteraction.InteractionBatchRowAddFormData.STATUSCODEVALUES.Canceled
					Return "Canceled"
				Case Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.BatchInteraction.InteractionBatchRowAddFormData.STATUSCODEVALUES.Declined
					Return "Declined"
			End Select
			Return String.Empty
		End Function
	End Class
	
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
	Public NotInheritable Class InteractionBatchRowAddForm
		
		Private Shared ReadOnly _specId As System.Guid
		
		Private Sub New()
			MyBase.New
		End Sub
		
		Public Shared ReadOnly Property SpecId() As System.Guid
			Get
				Return _specId
			End Get
		End Property
		
		'''<summary>
		'''Initializes a new empty DataFormLoadRequest for this data form instance
		'''</summary>
		Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
			Return Global.Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function
		
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.BatchInteraction.InteractionBatchRowAddFormData
			Dim request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
			request.ContextRecordID = contextRecordId
			Return LoadData(provider, request)
		End Function
		
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.BatchInteraction.InteractionBatchRowAddFormData
			Return Global.Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.BatchInteraction.InteractionBatchRowAddFormData)(provider, request)
		End Function
	End Class
	
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
	Public NotInheritable Class InteractionBatchRowAddFormData
		Inherits AddFormData
		
		Private _SEQUENCE As System.Nullable(Of Integer)
		
		Private _INTERACTIONID As System.Nullable(Of System.Guid)
		
		Private _CONSTITUENTID As System.Nullable(Of System.Guid)
		
		Private _CONSTITUENTNAME As String
		
		Private _CUSTOMIDENTIFIER As String
		
		Private _INTERACTIONTYPECODEID As System.Nullable(Of System.Guid)
		
		Private _OBJECTIVE As String
		
		Private _FUNDRAISERID As System.Nullable(Of System.Guid)
		
		Private _EXPECTEDDATE As System.Nullable(Of Date)
		
		Private _ACTUALDATE As System.Nullable(Of Date)
		
		Private _STATUSCODE As STATUSCODEVALUES
		
		Private _COMMENT As String
		
		Private _EVENTID As System.Nullable(Of System.Guid)
		
		Public PARTICIPANTS() As PARTICIPANTS_DATAITEM
		
		Private _INTERACTIONCATEGORYID As System.Nullable(Of System.Guid)
		
		Private _INTERACTIONSUBCATEGORYID As System.Nullable(Of System.Guid)
		
		Public SITES() As SITES_DATAITEM
		
		Private _EXPECTEDSTARTTIME As HourMinute
		
		Private _EXPECTEDENDTIME As HourMinute
		
		Private _TIMEZONEENTRYID As System.Nullable(Of System.Guid)
		
		Private _ACTUALSTARTTIME As HourMinute
		
		Private _ACTUALENDTIME As HourMinute
		
		Public Sub New()
			MyBase.New
		End Sub
		
		Friend Sub New(ByVal reply As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
			MyBase.New
			If Not (reply Is Nothing) Then
				If Not (reply.DataFormItem Is Nothing) Then
					SetValues(reply.DataFormItem)
				End If
			End If
		End Sub
		
		Public Sub New(ByVal dfi As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			MyBase.New
			SetValues(dfi)
		End Sub
		
		Public Sub New(ByVal dataFormItemXml As String)
			MyBase.New
			Me.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub
		
		Public Property SEQUENCE() As System.Nullable(Of Integer)
			Get
				Return Me._SEQUENCE
			End Get
			Set
				Me._SEQUENCE = value
			End Set
		End Property
		
		Public Property INTERACTIONID() As System.Nullable(Of System.Guid)
			Get
				Return Me._INTERACTIONID
			End Get
			Set
				Me._INTERACTIONID = value
			End Set
		End Property
		
		Public Property CONSTITUENTID() As System.Nullable(Of System.Guid)
			Get
				Return Me._CONSTITUENTID
			End Get
			Set
				Me._CONSTITUENTID = value
			End Set
		End Property
		
		Public Property CONSTITUENTNAME() As String
			Get
				Return Me._CONSTITUENTNAME
			End Get
			Set
				Me._CONSTITUENTNAME = value
			End Set
		End Property
		
		Public Property CUSTOMIDENTIFIER() As String
			Get
				Return Me._CUSTOMIDENTIFIER
			End Get
			Set
				Me._CUSTOMIDENTIFIER = value
			End Set
		End Property
		
		Public Property INTERACTIONTYPECODEID() As System.Nullable(Of System.Guid)
			Get
				Return Me._INTERACTIONTYPECODEID
			End Get
			Set
				Me._INTERACTIONTYPECODEID = value
			End Set
		End Property
		
		Public Property OBJECTIVE() As String
			Get
				Return Me._OBJECTIVE
			End Get
			Set
				Me._OBJECTIVE = value
			End Set
		End Property
		
		Public Property FUNDRAISERID() As System.Nullable(Of System.Guid)
			Get
				Return Me._FUNDRAISERID
			End Get
			Set
				Me._FUNDRAISERID = value
			End Set
		End Property
		
		Public Property EXPECTEDDATE() As System.Nullable(Of Date)
			Get
				Return Me._EXPECTEDDATE
			End Get
			Set
				Me._EXPECTEDDATE = value
			End Set
		End Property
		
		Public Property ACTUALDATE() As System.Nullable(Of Date)
			Get
				Return Me._ACTUALDATE
			End Get
			Set
				Me._ACTUALDATE = value
			End Set
		End Property
		
		Public Property STATUSCODE() As STATUSCODEVALUES
			Get
				Return Me._STATUSCODE
			End Get
			Set
				Me._STATUSCODE = value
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
		
		Public Property EVENTID() As System.Nullable(Of System.Guid)
			Get
				Return Me._EVENTID
			End Get
			Set
				Me._EVENTID = value
			End Set
		End Property
		
		Public Property INTERACTIONCATEGORYID() As System.Nullable(Of System.Guid)
			Get
				Return Me._INTERACTIONCATEGORYID
			End Get
			Set
				Me._INTERACTIONCATEGORYID = value
			End Set
		End Property
		
		Public Property INTERACTIONSUBCATEGORYID() As System.Nullable(Of System.Guid)
			Get
				Return Me._INTERACTIONSUBCATEGORYID
			End Get
			Set
				Me._INTERACTIONSUBCATEGORYID = value
			End Set
		End Property
		
		Public Property EXPECTEDSTARTTIME() As HourMinute
			Get
				Return Me._EXPECTEDSTARTTIME
			End Get
			Set
				Me._EXPECTEDSTARTTIME = value
			End Set
		End Property
		
		Public Property EXPECTEDENDTIME() As HourMinute
			Get
				Return Me._EXPECTEDENDTIME
			End Get
			Set
				Me._EXPECTEDENDTIME = value
			End Set
		End Property
		
		Public Property TIMEZONEENTRYID() As System.Nullable(Of System.Guid)
			Get
				Return Me._TIMEZONEENTRYID
			End Get
			Set
				Me._TIMEZONEENTRYID = value
			End Set
		End Property
		
		Public Property ACTUALSTARTTIME() As HourMinute
			Get
				Return Me._ACTUALSTARTTIME
			End Get
			Set
				Me._ACTUALSTARTTIME = value
			End Set
		End Property
		
		Public Property ACTUALENDTIME() As HourMinute
			Get
				Return Me._ACTUALENDTIME
			End Get
			Set
				Me._ACTUALENDTIME = value
			End Set
		End Property
		
		Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
			Get
				Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.BatchInteraction.InteractionBatchRowAddForm.SpecId
			End Get
		End Property
		
		Public Overrides Function ToDataFormItem() As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Return BuildDataFormItemForSave
		End Function
		
		Friend Overloads Sub SetValues(ByVal dfi As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			If (dfi Is Nothing) Then
				Return
			End If
			Dim nullableDateTime As System.Nullable(Of Date)
			Dim objectValue As Object = Nothing
			Dim valueField As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
			Dim stringValue As String = Nothing
			Dim value As Object = Nothing
			Dim tempValue As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
			Dim guidVal As System.Guid
			Dim guidValProperty As System.Nullable(Of System.Guid)
			Dim stringVal As String
			Dim stringValProperty As String
			Dim booleanVal As System.Boolean
			Dim booleanValProperty As System.Nullable(Of System.Boolean)
			Dim integerVal As Integer
			Dim integerValProperty As System.Nullable(Of Integer)
			Dim currencyVal As System.Decimal
			Dim currencyValProperty As System.Nullable(Of System.Decimal)
			Dim nullableDateTimeVal As System.Nullable(Of Date)
			Dim dateVal As System.Nullable(Of Date)
			Dim byteIntVal As Byte
			Dim enumIntVal As Byte
			Dim hoursMinutesVal As HourMinute
			Dim hoursMinutesValProperty As HourMinute
			Dim allItems As Object
			Dim listitem As Object
			Dim anItem As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim aDataItem As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.BatchInteraction.InteractionBatchRowAddFormData.PARTICIPANTS_DATAITEM
			Dim allListItems As System.Collections.Generic.List(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.BatchInteraction.InteractionBatchRowAddFormData.PARTICIPANTS_DATAITEM)
			Dim allItems1 As Object
			Dim listitem1 As Object
			Dim anItem1 As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim aDataItem1 As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.BatchInteraction.InteractionBatchRowAddFormData.SITES_DATAITEM
			Dim allListItems1 As System.Collections.Generic.List(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.BatchInteraction.InteractionBatchRowAddFormData.SITES_DATAITEM)
			objectValue = Nothing
			tempValue = Nothing
			stringValue = Nothing
			objectValue = Nothing
			valueField = Nothing
			If dfi.TryGetValue("SEQUENCE", valueField) Then
				If Not (valueField Is Nothing) Then
					objectValue = valueField.Value
					If ((Not (objectValue) Is Nothing)  _
								AndAlso (objectValue IsNot DBNull.Value)) Then
						If (TypeOf (objectValue) Is String) Then
							Me.SEQUENCE = DataListUtility.DataListStringValueToInt(CType(objectValue,String))
						Else
							Me.SEQUENCE = CType(objectValue,System.Nullable(Of Integer))
						End If
					End If
				End If
			End If
			guidVal = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("INTERACTIONID", guidVal) Then
				Me.INTERACTIONID = guidVal
			End If
			guidVal = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("CONSTITUENTID", guidVal) Then
				Me.CONSTITUENTID = guidVal
			End If
			stringVal = Nothing
			If dfi.TryGetValueForPropertyAssignment("CONSTITUENTNAME", stringVal) Then
				Me.CONSTITUENTNAME = stringVal
			End If
			stringVal = Nothing
			If dfi.TryGetValueForPropertyAssignment("CUSTOMIDENTIFIER", stringVal) Then
				Me.CUSTOMIDENTIFIER = stringVal
			End If
			guidVal = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("INTERACTIONTYPECODEID", guidVal) Then
				Me.INTERACTIONTYPECODEID = guidVal
			End If
			stringVal = Nothing
			If dfi.TryGetValueForPropertyAssignment("OBJECTIVE", stringVal) Then
				Me.OBJECTIVE = stringVal
			End If
			guidVal = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("FUNDRAISERID", guidVal) Then
				Me.FUNDRAISERID = guidVal
			End If
			If dfi.TryGetValueForPropertyAssignment("EXPECTEDDATE", nullableDateTimeVal) Then
				Me.EXPECTEDDATE = nullableDateTimeVal
			End If
			If dfi.TryGetValueForPropertyAssignment("ACTUALDATE", nullableDateTimeVal) Then
				Me.ACTUALDATE = nullableDateTimeVal
			End If
			enumIntVal = Nothing
			If dfi.TryGetValueForPropertyAssignment("STATUSCODE", enumIntVal) Then
				Me.STATUSCODE = CType(enumIntVal,STATUSCODEVALUES)
			End If
			stringVal = Nothing
			If dfi.TryGetValueForPropertyAssignment("COMMENT", stringVal) Then
				Me.COMMENT = stringVal
			End If
			guidVal = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("EVENTID", guidVal) Then
				Me.EVENTID = guidVal
			End If
			objectValue = Nothing
			tempValue = Nothing
			stringValue = Nothing
			objectValue = Nothing
			valueField = Nothing
			If dfi.TryGetValue("PARTICIPANTS", valueField) Then
				If Not (valueField Is Nothing) Then
					objectValue = valueField.Value
					If ((Not (objectValue) Is Nothing)  _
								AndAlso (objectValue IsNot DBNull.Value)) Then
						allItems = objectValue.Items
						If Not (allItems Is Nothing) Then
							allListItems = New System.Collections.Generic.List(Of PARTICIPANTS_DATAITEM)()
							For Each listitem In allItems
								anItem = CType(listitem,Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
								aDataItem = New PARTICIPANTS_DATAITEM()
								aDataItem.SetValues(anItem)
								allListItems.Add(aDataItem)
							Next
							allItems = allListItems.ToArray
							Me.PARTICIPANTS = CType(allItems,PARTICIPANTS_DATAITEM())
						End If
					End If
				End If
			End If
			guidVal = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("INTERACTIONCATEGORYID", guidVal) Then
				Me.INTERACTIONCATEGORYID = guidVal
			End If
			guidVal = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("INTERACTIONSUBCATEGORYID", guidVal) Then
				Me.INTERACTIONSUBCATEGORYID = guidVal
			End If
			objectValue = Nothing
			tempValue = Nothing
			stringValue = Nothing
			objectValue = Nothing
			valueField = Nothing
			If dfi.TryGetValue("SITES", valueField) Then
				If Not (valueField Is Nothing) Then
					objectValue = valueField.Value
					If ((Not (objectValue) Is Nothing)  _
								AndAlso (objectValue IsNot DBNull.Value)) Then
						allItems1 = objectValue.Items
						If Not (allItems1 Is Nothing) Then
							allListItems1 = New System.Collections.Generic.List(Of SITES_DATAITEM)()
							For Each listitem1 In allItems1
								anItem1 = CType(listitem1,Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
								aDataItem1 = New SITES_DATAITEM()
								aDataItem1.SetValues(anItem1)
								allListItems1.Add(aDataItem1)
							Next
							allItems1 = allListItems1.ToArray
							Me.SITES = CType(allItems1,SITES_DATAITEM())
						End If
					End If
				End If
			End If
			objectValue = Nothing
			tempValue = Nothing
			stringValue = Nothing
			objectValue = Nothing
			valueField = Nothing
			If dfi.TryGetValue("EXPECTEDSTARTTIME", valueField) Then
				If Not (valueField Is Nothing) Then
					objectValue = valueField.Value
					If ((Not (objectValue) Is Nothing)  _
								AndAlso (objectValue IsNot DBNull.Value)) Then
						If (TypeOf (objectValue) Is String) Then
							Me.EXPECTEDSTARTTIME = DataListUtility.DataListStringValueToHourMinute(CType(objectValue,String))
						Else
							Me.EXPECTEDSTARTTIME = CType(objectValue,HourMinute)
						End If
					End If
				End If
			End If
			objectValue = Nothing
			tempValue = Nothing
			stringValue = Nothing
			objectValue = Nothing
			valueField = Nothing
			If dfi.TryGetValue("EXPECTEDENDTIME", valueField) Then
				If Not (valueField Is Nothing) Then
					objectValue = valueField.Value
					If ((Not (objectValue) Is Nothing)  _
								AndAlso (objectValue IsNot DBNull.Value)) Then
						If (TypeOf (objectValue) Is String) Then
							Me.EXPECTEDENDTIME = DataListUtility.DataListStringValueToHourMinute(CType(objectValue,String))
						Else
							Me.EXPECTEDENDTIME = CType(objectValue,HourMinute)
						End If
					End If
				End If
			End If
			guidVal = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("TIMEZONEENTRYID", guidVal) Then
				Me.TIMEZONEENTRYID = guidVal
			End If
			objectValue = Nothing
			tempValue = Nothing
			stringValue = Nothing
			objectValue = Nothing
			valueField = Nothing
			If dfi.TryGetValue("ACTUALSTARTTIME", valueField) Then
				If Not (valueField Is Nothing) Then
					objectValue = valueField.Value
					If ((Not (objectValue) Is Nothing)  _
								AndAlso (objectValue IsNot DBNull.Value)) Then
						If (TypeOf (objectValue) Is String) Then
							Me.ACTUALSTARTTIME = DataListUtility.DataListStringValueToHourMinute(CType(objectValue,String))
						Else
							Me.ACTUALSTARTTIME = CType(objectValue,HourMinute)
						End If
					End If
				End If
			End If
			objectValue = Nothing
			tempValue = Nothing
			stringValue = Nothing
			objectValue = Nothing
			valueField = Nothing
			If dfi.TryGetValue("ACTUALENDTIME", valueField) Then
				If Not (valueField Is Nothing) Then
					objectValue = valueField.Value
					If ((Not (objectValue) Is Nothing)  _
								AndAlso (objectValue IsNot DBNull.Value)) Then
						If (TypeOf (objectValue) Is String) Then
							Me.ACTUALENDTIME = DataListUtility.DataListStringValueToHourMinute(CType(objectValue,String))
						Else
							Me.ACTUALENDTIME = CType(objectValue,HourMinute)
						End If
					End If
				End If
			End If
		End Sub
		
		Private Function BuildDataFormItemForSave() As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim dfi As New Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
			Dim value As Object = Nothing
			value = Me.SEQUENCE
			dfi.SetValueIfNotNull("SEQUENCE", value)
			value = Me.INTERACTIONID
			dfi.SetValueIfNotNull("INTERACTIONID", value)
			value = Me.CONSTITUENTID
			dfi.SetValueIfNotNull("CONSTITUENTID", value)
			value = Me.CONSTITUENTNAME
			dfi.SetValueIfNotNull("CONSTITUENTNAME", value)
			value = Me.CUSTOMIDENTIFIER
			dfi.SetValueIfNotNull("CUSTOMIDENTIFIER", value)
			value = Me.INTERACTIONTYPECODEID
			dfi.SetValueIfNotNull("INTERACTIONTYPECODEID", value)
			value = Me.OBJECTIVE
			dfi.SetValueIfNotNull("OBJECTIVE", value)
			value = Me.FUNDRAISERID
			dfi.SetValueIfNotNull("FUNDRAISERID", value)
			value = Me.EXPECTEDDATE
			dfi.SetValueIfNotNull("EXPECTEDDATE", value)
			value = Me.ACTUALDATE
			dfi.SetValueIfNotNull("ACTUALDATE", value)
			value = Me.STATUSCODE
			dfi.SetValueIfNotNull("STATUSCODE", value)
			value = Me.COMMENT
			dfi.SetValueIfNotNull("COMMENT", value)
			value = Me.EVENTID
			dfi.SetValueIfNotNull("EVENTID", value)
			value = Me.PARTICIPANTS
			If ((Not (value) Is Nothing)  _
						AndAlso (value IsNot DBNull.Value)) Then
				Dim allListItems As System.Collections.Generic.List(Of Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem) = New System.Collections.Generic.List(Of Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)()
				For Each aDataItem As PARTICIPANTS_DATAITEM In value
					Dim anItem As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = aDataItem.BuildDataFormItemForSave
					allListItems.Add(anItem)
				Next
				value = allListItems.ToArray
			End If
			dfi.SetValueIfNotNull("PARTICIPANTS", value)
			value = Me.INTERACTIONCATEGORYID
			dfi.SetValueIfNotNull("INTERACTIONCATEGORYID", value)
			value = Me.INTERACTIONSUBCATEGORYID
			dfi.SetValueIfNotNull("INTERACTIONSUBCATEGORYID", value)
			value = Me.SITES
			If ((Not (value) Is Nothing)  _
						AndAlso (value IsNot DBNull.Value)) Then
				Dim allListItems1 As System.Collections.Generic.List(Of Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem) = New System.Collections.Generic.List(Of Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)()
				For Each aDataItem1 As SITES_DATAITEM In value
					Dim anItem1 As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = aDataItem1.BuildDataFormItemForSave
					allListItems1.Add(anItem1)
				Next
				value = allListItems1.ToArray
			End If
			dfi.SetValueIfNotNull("SITES", value)
			value = Me.EXPECTEDSTARTTIME.ToStorageString
			dfi.SetValueIfNotNull("EXPECTEDSTARTTIME", value)
			value = Me.EXPECTEDENDTIME.ToStorageString
			dfi.SetValueIfNotNull("EXPECTEDENDTIME", value)
			value = Me.TIMEZONEENTRYID
			dfi.SetValueIfNotNull("TIMEZONEENTRYID", value)
			value = Me.ACTUALSTARTTIME.ToStorageString
			dfi.SetValueIfNotNull("ACTUALSTARTTIME", value)
			value = Me.ACTUALENDTIME.ToStorageString
			dfi.SetValueIfNotNull("ACTUALENDTIME", value)
			Return dfi
		End Function
		
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			Me.SetValues(dataFormItem)
		End Sub
		
		Public NotInheritable Class PARTICIPANTS_DATAITEM
			
			Private _ID As System.Nullable(Of System.Guid)
			
			Private _CONSTITUENTID As System.Nullable(Of System.Guid)
			
			<System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
			Public Sub New()
				MyBase.New
			End Sub
			
			Public Property ID() As System.Nullable(Of System.Guid)
				Get
					Return Me._ID
				End Get
				Set
					Me._ID = value
				End Set
			End Property
			
			Public Property CONSTITUENTID() As System.Nullable(Of System.Guid)
				Get
					Return Me._CONSTITUENTID
				End Get
				Set
					Me._CONSTITUENTID = value
				End Set
			End Property
			
			Friend Sub SetValues(ByVal dfi As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
				Dim objectValue As Object = Nothing
				Dim valueField As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
				Dim guidVal As System.Guid
				objectValue = Nothing
				valueField = Nothing
				guidVal = System.Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("ID", guidVal) Then
					Me.ID = guidVal
				End If
				guidVal = System.Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("CONSTITUENTID", guidVal) Then
					Me.CONSTITUENTID = guidVal
				End If
			End Sub
			
			Friend Function BuildDataFormItemForSave() As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
				Dim dfi As New Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
				Dim value As Object = Nothing
				value = Me.ID
				dfi.SetValueIfNotNull("ID", value)
				value = Me.CONSTITUENTID
				dfi.SetValueIfNotNull("CONSTITUENTID", value)
				Return dfi
			End Function
		End Class
		
		Public NotInheritable Class SITES_DATAITEM
			
			Private _ID As System.Nullable(Of System.Guid)
			
			Private _SITEID As System.Nullable(Of System.Guid)
			
			<System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
			Public Sub New()
				MyBase.New
			End Sub
			
			Public Property ID() As System.Nullable(Of System.Guid)
				Get
					Return Me._ID
				End Get
				Set
					Me._ID = value
				End Set
			End Property
			
			Public Property SITEID() As System.Nullable(Of System.Guid)
				Get
					Return Me._SITEID
				End Get
				Set
					Me._SITEID = value
				End Set
			End Property
			
			Friend Sub SetValues(ByVal dfi As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
				Dim objectValue As Object = Nothing
				Dim valueField As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
				Dim guidVal As System.Guid
				objectValue = Nothing
				valueField = Nothing
				guidVal = System.Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("ID", guidVal) Then
					Me.ID = guidVal
				End If
				guidVal = System.Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("SITEID", guidVal) Then
					Me.SITEID = guidVal
				End If
			End Sub
			
			Friend Function BuildDataFormItemForSave() As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
				Dim dfi As New Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
				Dim value As Object = Nothing
				value = Me.ID
				dfi.SetValueIfNotNull("ID", value)
				value = Me.SITEID
				dfi.SetValueIfNotNull("SITEID", value)
				Return dfi
			End Function
		End Class
		
		Public Enum STATUSCODEVALUES
			
			Pending = 1
			
			Completed = 2
			
			Canceled = 4
			
			Declined = 5
		End Enum
	End Class
	
End Namespace

' Maps one country edit form to and from the platform's generic data-form items: a static entry
' point builds a load request from the form's spec ID and asks the data-form services for a typed
' data object. CountryEditForm4Data holds each field as a property. SetValues copies fields in
' from a DataFormItem by name, and BuildDataFormItemForSave copies them back out by the same names
' for saving. CountryEditForm4Codes converts between the validation-country enum and its display
' strings, so a UI list, the stored number and the label stay aligned.
Namespace EditForms.Country

	''' <summary>
	''' Static lookups for VALIDATIONCOUNTRYCODEVALUES; the strings here must match those in GetList
	''' and GetDescription exactly, or a round trip from label to ID and back breaks.
	''' </summary>
	Public NotInheritable Class CountryEditForm4Codes
		
		''' <summary>
		''' A private constructor means this holder of shared functions can never be instantiated.
		''' </summary>
		Private Sub New()
			MyBase.New
		End Sub
		
		''' <summary>
		''' Builds a new array on each call, so a caller can change its copy freely; the entry order
		''' matches the enum values minus one, for example c(2) "United Kingdom" goes with
		''' United_Kingdom = 3.
		''' </summary>
		Public Shared Function VALIDATIONCOUNTRYCODEVALUES_GetList() As String()
			' A VB array bound of 4 gives indices 0 through 4, which is five slots, one per
			' country.
			Dim c(4) As String
			c(0) = "Australia"
			c(1) = "Canada"
			c(2) = "United Kingdom"
			c(3) = "United States"
			c(4) = "New Zealand"
			Return c
		End Function
		
		''' <summary>
		''' Reverses GetDescription; for example "Canada" returns Canada (2). Only the five exact
		''' strings from GetList are accepted.
		''' </summary>
		Public Shared Function VALIDATIONCOUNTRYCODEVALUES_GetId(ByVal description As String) As CountryEditForm4Data.VALIDATIONCOUNTRYCODEVALUES
			Select Case description
				Case "Australia"
					Return CountryEditForm4Data.VALIDATIONCOUNTRYCODEVALUES.Australia
				Case "Canada"
					Return CountryEditForm4Data.VALIDATIONCOUNTRYCODEVALUES.Canada
				Case "United Kingdom"
					Return CountryEditForm4Data.VALIDATIONCOUNTRYCODEVALUES.United_Kingdom
				Case "United States"
					Return CountryEditForm4Data.VALIDATIONCOUNTRYCODEVALUES.United_States
				Case "New Zealand"
					Return CountryEditForm4Data.VALIDATIONCOUNTRYCODEVALUES.New_Zealand
				Case Else
					' Any other text, including Nothing or a different spelling, is rejected with
					' an exception instead of being mapped to a default.
					Throw New ArgumentOutOfRangeException("description")
			End Select
		End Function
		
		''' <summary>
		''' Unlike GetId, this never throws; it is the one to use on values that may not be one of
		''' the five named members.
		''' </summary>
		Public Shared Function VALIDATIONCOUNTRYCODEVALUES_GetDescription(ByVal id As CountryEditForm4Data.VALIDATIONCOUNTRYCODEVALUES) As String
			Select Case id
				Case CountryEditForm4Data.VALIDATIONCOUNTRYCODEVALUES.Australia
					Return "Australia"
				Case CountryEditForm4Data.VALIDATIONCOUNTRYCODEVALUES.Canada
					Return "Canada"
				Case CountryEditForm4Data.VALIDATIONCOUNTRYCODEVALUES.United_Kingdom
					Return "United Kingdom"
				Case CountryEditForm4Data.VALIDATIONCOUNTRYCODEVALUES.United_States
					Return "United States"
				Case CountryEditForm4Data.VALIDATIONCOUNTRYCODEVALUES.New_Zealand
					Return "New Zealand"
				Case Else
					' Reached for 0, which is the enum's default when no code was loaded, and for
					' any number outside 1 to 5 cast in from a stored byte.
					Return String.Empty
			End Select
		End Function
	End Class

	''' <summary>
	''' Static entry point for loading this form's data; it holds no instance state.
	''' </summary>
	Public NotInheritable Class CountryEditForm4

		''' <summary>
		''' Identifies this form spec to the data-form services; the data class returns it as
		''' DataFormInstanceID, so loads and saves name the same form.
		''' </summary>
		Private Shared ReadOnly _specId As Guid = New Guid("{d5cc753d-dad6-4d46-97ce-e1a2317b641d}")
		Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return _specId
			End Get
		End Property

		''' <summary>
		''' The returned request carries only the spec ID; the caller must still set RecordID before
		''' loading.
		''' </summary>
		Public Shared Function CreateLoadRequest(ByVal provider As WebAPI.DorveTecWebServiceProvider) As WebAPI.ServiceProxy.DataFormLoadRequest
			Return WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function

		''' <summary>
		''' Load the data object using the specified RecordID
		''' </summary>
		Public Shared Function LoadData(ByVal provider As WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As CountryEditForm4Data
			' Convenience overload: builds the request, fills in the record, then hands it to the
			' request-based overload.
			Dim request = CreateLoadRequest(provider)
			request.RecordID = recordID
			Return LoadData(provider, request)
		End Function

		Public Shared Function LoadData(ByVal provider As WebAPI.DorveTecWebServiceProvider, ByVal request As WebAPI.ServiceProxy.DataFormLoadRequest) As CountryEditForm4Data
			' The generic argument tells the service which data type to build from the reply.
			Return WebAPI.DataFormServices.GetFormData (Of CountryEditForm4Data)(provider, request)
		End Function

	End Class
	
	''' <summary>
	''' Typed property bag for one country record; it inherits the edit-form base so the platform
	''' can load and save it through DataFormInstanceID and ToDataFormItem.
	''' </summary>
	<CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class CountryEditForm4Data
		Inherits WebAPI.EditFormData
		
		Private _DESCRIPTION As System.String
		Private _ABBREVIATION As System.String
		Private _COUNTRYADDRESSFORMATID As System.Nullable(Of System.Guid)
		Private _INACTIVE As System.Nullable(Of System.Boolean)
		Private _ALLOWVALIDATION As System.Nullable(Of System.Boolean)

		''' <summary>
		''' Not Nullable, unlike the other non-string fields, so an object never loaded starts at 0,
		''' which has no name in VALIDATIONCOUNTRYCODEVALUES.
		''' </summary>
		Private _VALIDATIONCOUNTRYCODE As VALIDATIONCOUNTRYCODEVALUES
		Private _ADDRESSLABEL As System.String
		Private _CITYLABEL As System.String
		Private _REGIONLABEL As System.String
		Private _POSTCODELABEL As System.String
		Private _DPCLABEL As System.String
		Private _CARTLABEL As System.String
		Private _LOTLABEL As System.String
		Private _COUNTYLABEL As System.String
		Private _CONGRESSIONALDISTRICTLABEL As System.String
		Private _STATEHOUSEDISTRICTLABEL As System.String
		Private _STATESENATEDISTRICTLABEL As System.String
		Private _LOCALPRECINCTLABEL As System.String
		Private _DEFAULT As System.Nullable(Of System.Boolean)
		''' <summary>
		''' Kept as a raw byte with no enum here; SetValues fills it through the same byte temporary
		''' used for the validation code.
		''' </summary>
		Private _PHONEFORMATCODE As System.Nullable(Of System.Byte)
		Private _COUNTRYCODE As System.String
		Private _ISO3166 As System.String

		Public Sub New()
			' A new, unsaved record has no record ID, so Nothing is passed to the base.
			MyBase.New(Nothing)
		End Sub
		
		Friend Sub New (ByVal reply As WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As WebAPI.ServiceProxy.DataFormLoadRequest)
			' request must not be Nothing, since its RecordID is read before anything else; a
			' reply with no item still yields an object with the ID set and every field unset.
			MyBase.New (request.RecordID)
			If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
				SetValues(reply.DataFormItem)
			End If
		End Sub
		
		''' <summary>
		''' Builds from an item already in hand; a Nothing item leaves every field at its default.
		''' </summary>
		Public Sub New (ByVal dfi As XmlTypes.DataForms.DataFormItem)
			If dfi IsNot Nothing Then
				SetValues (dfi)
			End If
		End Sub
		
		Public Sub New (ByVal dataFormItemXml As System.String)
			' Passes the raw XML to the base class's string overload; parsing it happens there.
			MyBase.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub


		Public Property DESCRIPTION() As System.String
			Get
				Return _DESCRIPTION
			End Get
			Set
				_DESCRIPTION = Value
			End Set
		End Property
	
		Public Property ABBREVIATION() As System.String
			Get
				Return _ABBREVIATION
			End Get
			Set
				_ABBREVIATION = Value
			End Set
		End Property
	
		Public Property COUNTRYADDRESSFORMATID() As System.Nullable(Of System.Guid)
			Get
				Return _COUNTRYADDRESSFORMATID
			End Get
			Set
				_COUNTRYADDRESSFORMATID = Value
			End Set
		End Property
	
		Public Property INACTIVE() As System.Nullable(Of System.Boolean)
			Get
				Return _INACTIVE
			End Get
			Set
				_INACTIVE = Value
			End Set
		End Property
	
		Public Property ALLOWVALIDATION() As System.Nullable(Of System.Boolean)
			Get
				Return _ALLOWVALIDATION
			End Get
			Set
				_ALLOWVALIDATION = Value
			End Set
		End Property
	
		Public Property VALIDATIONCOUNTRYCODE() As VALIDATIONCOUNTRYCODEVALUES
			Get
				Return _VALIDATIONCOUNTRYCODE
			End Get
			Set
				_VALIDATIONCOUNTRYCODE = Value
			End Set
		End Property
	
		Public Property ADDRESSLABEL() As System.String
			Get
				Return _ADDRESSLABEL
			End Get
			Set
				_ADDRESSLABEL = Value
			End Set
		End Property
	
		Public Property CITYLABEL() As System.String
			Get
				Return _CITYLABEL
			End Get
			Set
				_CITYLABEL = Value
			End Set
		End Property
	
		Public Property REGIONLABEL() As System.String
			Get
				Return _REGIONLABEL
			End Get
			Set
				_REGIONLABEL = Value
			End Set
		End Property
	
		Public Property POSTCODELABEL() As System.String
			Get
				Return _POSTCODELABEL
			End Get
			Set
				_POSTCODELABEL = Value
			End Set
		End Property
	
		Public Property DPCLABEL() As System.String
			Get
				Return _DPCLABEL
			End Get
			Set
				_DPCLABEL = Value
			End Set
		End Property
	
		Public Property CARTLABEL() As System.String
			Get
				Return _CARTLABEL
			End Get
			Set
				_CARTLABEL = Value
			End Set
		End Property
	
		Public Property LOTLABEL() As System.String
			Get
				Return _LOTLABEL
			End Get
			Set
				_LOTLABEL = Value
			End Set
		End Property
	
		Public Property COUNTYLABEL() As System.String
			Get
				Return _COUNTYLABEL
			End Get
			Set
				_COUNTYLABEL = Value
			End Set
		End Property
	
		Public Property CONGRESSIONALDISTRICTLABEL() As System.String
			Get
				Return _CONGRESSIONALDISTRICTLABEL
			End Get
			Set
				_CONGRESSIONALDISTRICTLABEL = Value
			End Set
		End Property
	
		Public Property STATEHOUSEDISTRICTLABEL() As System.String
			Get
				Return _STATEHOUSEDISTRICTLABEL
			End Get
			Set
				_STATEHOUSEDISTRICTLABEL = Value
			End Set
		End Property
	
		Public Property STATESENATEDISTRICTLABEL() As System.String
			Get
				Return _STATESENATEDISTRICTLABEL
			End Get
			Set
				_STATESENATEDISTRICTLABEL = Value
			End Set
		End Property
	
		Public Property LOCALPRECINCTLABEL() As System.String
			Get
				Return _LOCALPRECINCTLABEL
			End Get
			Set
				_LOCALPRECINCTLABEL = Value
			End Set
		End Property
	
		''' <summary>
		''' Brackets are needed because Default is a VB keyword; the item field name is still plain
		''' "DEFAULT".
		''' </summary>
		Public Property [DEFAULT]() As System.Nullable(Of System.Boolean)
			Get
				Return _DEFAULT
			End Get
			Set
				_DEFAULT = Value
			End Set
		End Property
	
		Public Property PHONEFORMATCODE() As System.Nullable(Of System.Byte)
			Get
				Return _PHONEFORMATCODE
			End Get
			Set
				_PHONEFORMATCODE = Value
			End Set
		End Property
	
		Public Property COUNTRYCODE() As System.String
			Get
				Return _COUNTRYCODE
			End Get
			Set
				_COUNTRYCODE = Value
			End Set
		End Property
	
		Public Property ISO3166() As System.String
			Get
				Return _ISO3166
			End Get
			Set
				_ISO3166 = Value
			End Set
		End Property

		Public Overrides ReadOnly Property DataFormInstanceID() As Guid
			Get
				' Ties every instance to the shared spec ID of CountryEditForm4, so each record of
				' this type reports the same form.
				Return CountryEditForm4.SpecId
			End Get
		End Property

		Public Overrides Function ToDataFormItem() As XmlTypes.DataForms.DataFormItem
			' Serialisation for save is all done in BuildDataFormItemForSave.
			Return Me.BuildDataFormItemForSave
		End Function

		''' <summary>
		''' Copies each named field from the item into its property. A property is assigned only
		''' when the lookup returns True, so fields missing from the item keep whatever value the
		''' object already had.
		''' </summary>
		Friend Sub SetValues (ByVal dfi As XmlTypes.DataForms.DataFormItem)
			Dim tempObject As [Object] = Nothing
			Dim fieldValue As XmlTypes.DataForms.DataFormFieldValue = Nothing
			Dim tempBoolean As Boolean
			Dim tempValCountryCode As Byte
			Dim tempString As String = Nothing
			Dim tempGuid As Guid
			Dim tempDateTime as DateTime?

			tempString = Nothing
			' Each temporary is reset before its lookup, so one field's result is never left in
			' the variable for the next.
			If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", tempString) Then
			  Me.DESCRIPTION = tempString
			End If
			
				tempString = Nothing
			If dfi.TryGetValueForPropertyAssignment("ABBREVIATION", tempString) Then
			  Me.ABBREVIATION = tempString
			End If
			
				tempGuid = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("COUNTRYADDRESSFORMATID", tempGuid) Then
			  ' Assigning a Guid to a Nullable(Of Guid) gives it a value, so after a successful
			  ' lookup HasValue is True.
			  Me.COUNTRYADDRESSFORMATID = tempGuid
			End If
			
				tempBoolean = False
			If dfi.TryGetValueForPropertyAssignment("INACTIVE", tempBoolean) Then
			  Me.INACTIVE = tempBoolean
			End If
			
				tempBoolean = False
			If dfi.TryGetValueForPropertyAssignment("ALLOWVALIDATION", tempBoolean) Then
			  Me.ALLOWVALIDATION = tempBoolean
			End If
			
			
				' The code arrives as a byte and is cast to the enum; for example a stored 4
				' becomes United_States, while a byte outside 1 to 5 becomes an unnamed enum value
				' and GetDescription returns an empty string for it.
				tempValCountryCode = CByte(0)
			If dfi.TryGetValueForPropertyAssignment("VALIDATIONCOUNTRYCODE", tempValCountryCode) Then
			    Me.VALIDATIONCOUNTRYCODE = CType(tempValCountryCode, VALIDATIONCOUNTRYCODEVALUES)
			End If
			
				tempString = Nothing
			If dfi.TryGetValueForPropertyAssignment("ADDRESSLABEL", tempString) Then
			  Me.ADDRESSLABEL = tempString
			End If
			
				tempString = Nothing
			If dfi.TryGetValueForPropertyAssignment("CITYLABEL", tempString) Then
			  Me.CITYLABEL = tempString
			End If
			
				tempString = Nothing
			If dfi.TryGetValueForPropertyAssignment("REGIONLABEL", tempString) Then
			  Me.REGIONLABEL = tempString
			End If
			
				tempString = Nothing
			If dfi.TryGetValueForPropertyAssignment("POSTCODELABEL", tempString) Then
			  Me.POSTCODELABEL = tempString
			End If
			
				tempString = Nothing
			If dfi.TryGetValueForPropertyAssignment("DPCLABEL", tempString) Then
			  Me.DPCLABEL = tempString
			End If
			
				tempString = Nothing
			If dfi.TryGetValueForPropertyAssignment("CARTLABEL", tempString) Then
			  Me.CARTLABEL = tempString
			End If
			
				tempString = Nothing
			If dfi.TryGetValueForPropertyAssignment("LOTLABEL", tempString) Then
			  Me.LOTLABEL = tempString
			End If
			
				tempString = Nothing
			If dfi.TryGetValueForPropertyAssignment("COUNTYLABEL", tempString) Then
			  Me.COUNTYLABEL = tempString
			End If
			
				tempString = Nothing
			If dfi.TryGetValueForPropertyAssignment("CONGRESSIONALDISTRICTLABEL", tempString) Then
			  Me.CONGRESSIONALDISTRICTLABEL = tempString
			End If
			
				tempString = Nothing
			If dfi.TryGetValueForPropertyAssignment("STATEHOUSEDISTRICTLABEL", tempString) Then
			  Me.STATEHOUSEDISTRICTLABEL = tempString
			End If
			
				tempString = Nothing
			If dfi.TryGetValueForPropertyAssignment("STATESENATEDISTRICTLABEL", tempString) Then
			  Me.STATESENATEDISTRICTLABEL = tempString
			End If
			
				tempString = Nothing
			If dfi.TryGetValueForPropertyAssignment("LOCALPRECINCTLABEL", tempString) Then
			  Me.LOCALPRECINCTLABEL = tempString
			End If
			
				tempBoolean = False
			If dfi.TryGetValueForPropertyAssignment("DEFAULT", tempBoolean) Then
			  Me.[DEFAULT] = tempBoolean
			End If
			
				tempValCountryCode = CByte(0)
			' Reuses the byte temporary declared for the validation code; it is reset to 0 first,
			' so the earlier field's byte is not left in it.
			If dfi.TryGetValueForPropertyAssignment("PHONEFORMATCODE", tempValCountryCode) Then
			  Me.PHONEFORMATCODE = tempValCountryCode
			End If
			
				tempString = Nothing
			If dfi.TryGetValueForPropertyAssignment("COUNTRYCODE", tempString) Then
			  Me.COUNTRYCODE = tempString
			End If
			
				tempString = Nothing
			If dfi.TryGetValueForPropertyAssignment("ISO3166", tempString) Then
			  Me.ISO3166 = tempString
			End If
			
		End Sub
		
		''' <summary>
		''' Writes each property into a new item under the same names SetValues reads, in the same
		''' order.
		''' </summary>
		Private Function BuildDataFormItemForSave() As XmlTypes.DataForms.DataFormItem
		    Dim dfi As New XmlTypes.DataForms.DataFormItem()
		    Dim tempObject As [Object] = Nothing

			tempObject = DESCRIPTION
 			' Each value is boxed to Object so one helper takes every type; a Nullable with no
 			' value boxes to Nothing.
 			dfi.SetValueIfNotNull("DESCRIPTION", tempObject)
			
				tempObject = ABBREVIATION
 			dfi.SetValueIfNotNull("ABBREVIATION", tempObject)
			
				tempObject = COUNTRYADDRESSFORMATID
 			dfi.SetValueIfNotNull("COUNTRYADDRESSFORMATID", tempObject)
			
				tempObject = INACTIVE
 			dfi.SetValueIfNotNull("INACTIVE", tempObject)
			
				tempObject = ALLOWVALIDATION
 			dfi.SetValueIfNotNull("ALLOWVALIDATION", tempObject)
			
				' An enum is a value type, so the boxed value is never Nothing and this field is
				' written even when it is still 0.
				tempObject = VALIDATIONCOUNTRYCODE
 			dfi.SetValueIfNotNull("VALIDATIONCOUNTRYCODE", tempObject)
			
				tempObject = ADDRESSLABEL
 			dfi.SetValueIfNotNull("ADDRESSLABEL", tempObject)
			
				tempObject = CITYLABEL
 			dfi.SetValueIfNotNull("CITYLABEL", tempObject)
			
				tempObject = REGIONLABEL
 			dfi.SetValueIfNotNull("REGIONLABEL", tempObject)
			
				tempObject = POSTCODELABEL
 			dfi.SetValueIfNotNull("POSTCODELABEL", tempObject)
			
				tempObject = DPCLABEL
 			dfi.SetValueIfNotNull("DPCLABEL", tempObject)
			
				tempObject = CARTLABEL
 			dfi.SetValueIfNotNull("CARTLABEL", tempObject)
			
				tempObject = LOTLABEL
 			dfi.SetValueIfNotNull("LOTLABEL", tempObject)
			
				tempObject = COUNTYLABEL
 			dfi.SetValueIfNotNull("COUNTYLABEL", tempObject)
			
				tempObject = CONGRESSIONALDISTRICTLABEL
 			dfi.SetValueIfNotNull("CONGRESSIONALDISTRICTLABEL", tempObject)
			
				tempObject = STATEHOUSEDISTRICTLABEL
 			dfi.SetValueIfNotNull("STATEHOUSEDISTRICTLABEL", tempObject)
			
				tempObject = STATESENATEDISTRICTLABEL
 			dfi.SetValueIfNotNull("STATESENATEDISTRICTLABEL", tempObject)
			
				tempObject = LOCALPRECINCTLABEL
 			dfi.SetValueIfNotNull("LOCALPRECINCTLABEL", tempObject)
			
				tempObject = [DEFAULT]
 			dfi.SetValueIfNotNull("DEFAULT", tempObject)
			
				' An unset PHONEFORMATCODE boxes to Nothing, the same as the other Nullable
				' fields.
				tempObject = PHONEFORMATCODE
 			dfi.SetValueIfNotNull("PHONEFORMATCODE", tempObject)
			
				tempObject = COUNTRYCODE
 			dfi.SetValueIfNotNull("COUNTRYCODE", tempObject)
			
				tempObject = ISO3166
 			dfi.SetValueIfNotNull("ISO3166", tempObject)
			
		    Return dfi
		End Function

		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As XmlTypes.DataForms.DataFormItem)
			' Routes the platform's DataFormItem load through the same SetValues the constructors
			' use.
			Me.SetValues (dataFormItem)
		End Sub

		''' <summary>
		''' Numbering starts at 1, so 0, the default for an unset field, matches no member.
		''' </summary>
		Public Enum VALIDATIONCOUNTRYCODEVALUES As Integer
			Australia = 1
			Canada = 2
			United_Kingdom = 3
			United_States = 4
			New_Zealand = 5
			
		End Enum
		
	End Class
	
End Namespace

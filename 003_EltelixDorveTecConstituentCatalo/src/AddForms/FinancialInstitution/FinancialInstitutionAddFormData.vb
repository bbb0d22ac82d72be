Option Strict Off
Option Explicit On
Option Infer Off

Namespace AddForms.FinancialInstitution
	
	''' <summary>
	''' Generated data object for the financial institution add form. It converts between typed
	''' properties and the generic DataFormItem used to load and save the form.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
	Public NotInheritable Class FinancialInstitutionAddFormData
		Inherits Eltelix.DorveTec.WebAPI.AddFormData
		
		#Region "Data Elements"
		Private _FINANCIALINSTITUTION As String
		Private _BRANCHNAME As String
		Private _ROUTINGNUMBER As String
		''' <summary>
		''' Starts as False, not Nothing, so a new object sends False unless the caller sets this to
		''' Nothing.
		''' </summary>
		Private _ISSPONSORINGINSTITUTION As System.Nullable(Of Boolean) = False
		Private _ACCOUNTNAME As String
		Private _ACCOUNTNUMBER As String
		Private _USERNUMBER As String
		Private _ADDRESSBLOCK As String
		Private _CITY As String
		Private _STATEID As System.Nullable(Of System.Guid)
		Private _POSTCODE As String
		Private _COUNTRYID As System.Nullable(Of System.Guid)
		Private _PHONENUMBER As String
		Private _SORTCODE As String
		Private _CLIENTNAME As String
		'rejection codes data item list
		Public REJECTIONCODES As REJECTIONCODES_DATAITEM()
		
		#End Region
		
		#Region "Constructors"
		
		''' <summary>
		''' Initializes a new instance of the <see cref="FinancialInstitutionAddFormData"/> class.
		''' </summary>
		''' <remarks>
		''' This form-specific data object class is used to load an add form, and to pass the data
		''' filled to save the form on the server.
		''' </remarks>
		Public Sub New()
		End Sub
		
		''' <summary>
		''' (Internal) Initializes a new instance of the class using an API data reply In this case a Blank form
		''' </summary>
		''' <param name="reply">API data reply</param>
		''' <param name="request">API data load request</param>
		''' <remarks>Form-specific data object constructor used internally.  External developers should use
		''' Add form load methods in the add form static class to obtain a new object.</remarks>
		Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
			' A missing reply or an empty DataFormItem leaves every property at its default.
			If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
				SetValues(reply.DataFormItem)
			End If
		End Sub
		
		''' <summary>
		''' Initializes a new instance of the class using a data form item In this case, this is only used to convert the DataFormItem into a form-specific object
		''' </summary>
		''' <param name="dfi">DataFormItem object</param>
		''' <remarks>Form-specific data object constructor used internally.  External developers should use
		''' form load methods in form-flavored static class or the add form static class to obtain a new
		''' form-specific data object.</remarks>
		Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			MyBase.New()
			SetValues(dfi)
		End Sub
		''' <summary>
		''' Initializes a new instance of the class using a DataFormItem Xml string
		''' </summary>
		''' <param name="dataFormItemXml">DataFormItem Xml string</param>
		''' <remarks>Form-specific data object constructor used internally.  External developers should use
		''' form load methods in form-flavored static class or the add form static clas to obtain a new
		''' form-specific data object.</remarks>
		Public Sub New(ByVal dataFormItemXml As String)
			MyBase.New()
			' This goes through the base class overload that takes the XML string, not through
			' SetValues directly.
			MyBase.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub
		
		#End Region
		
		#Region "Properties"
		Public Property FINANCIALINSTITUTION() As String
			Get
				Return _FINANCIALINSTITUTION
			End Get
			Set
				_FINANCIALINSTITUTION = Value
			End Set
		End Property
		Public Property BRANCHNAME() As String
			Get
				Return _BRANCHNAME
			End Get
			Set
				_BRANCHNAME = Value
			End Set
		End Property
		Public Property ROUTINGNUMBER() As String
			Get
				Return _ROUTINGNUMBER
			End Get
			Set
				_ROUTINGNUMBER = Value
			End Set
		End Property
		Public Property ISSPONSORINGINSTITUTION() As System.Nullable(Of Boolean)
			Get
				Return _ISSPONSORINGINSTITUTION
			End Get
			Set
				_ISSPONSORINGINSTITUTION = Value
			End Set
		End Property
		Public Property ACCOUNTNAME() As String
			Get
				Return _ACCOUNTNAME
			End Get
			Set
				_ACCOUNTNAME = Value
			End Set
		End Property
		Public Property ACCOUNTNUMBER() As String
			Get
				Return _ACCOUNTNUMBER
			End Get
			Set
				_ACCOUNTNUMBER = Value
			End Set
		End Property
		Public Property USERNUMBER() As String
			Get
				Return _USERNUMBER
			End Get
			Set
				_USERNUMBER = Value
			End Set
		End Property
		Public Property ADDRESSBLOCK() As String
			Get
				Return _ADDRESSBLOCK
			End Get
			Set
				_ADDRESSBLOCK = Value
			End Set
		End Property
		Public Property CITY() As String
			Get
				Return _CITY
			End Get
			Set
				_CITY = Value
			End Set
		End Property
		Public Property STATEID() As System.Nullable(Of System.Guid)
			Get
				Return _STATEID
			End Get
			Set
				_STATEID = Value
			End Set
		End Property
		Public Property POSTCODE() As String
			Get
				Return _POSTCODE
			End Get
			Set
				_POSTCODE = Value
			End Set
		End Property
		Public Property COUNTRYID() As System.Nullable(Of System.Guid)
			Get
				Return _COUNTRYID
			End Get
			Set
				_COUNTRYID = Value
			End Set
		End Property
		Public Property PHONENUMBER() As String
			Get
				Return _PHONENUMBER
			End Get
			Set
				_PHONENUMBER = Value
			End Set
		End Property
		Public Property SORTCODE() As String
			Get
				Return _SORTCODE
			End Get
			Set
				_SORTCODE = Value
			End Set
		End Property
		Public Property CLIENTNAME() As String
			Get
				Return _CLIENTNAME
			End Get
			Set
				_CLIENTNAME = Value
			End Set
		End Property
		#End Region
		
		#Region "Methods"
		
		''' <summary>
		''' Returns the add form's SpecId, so this data object and its load class name the same
		''' form.
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID() As Guid
			Get
				Return FinancialInstitutionAddForm.SpecId
			End Get
		End Property
		
		Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Return BuildDataFormItemForSave()
		End Function
		
		''' <summary>
		''' A field missing from dfi leaves its property unchanged. This makes repeated calls layer
		''' values instead of resetting them.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			' A Nothing item is ignored and all current values are kept.
			If dfi Is Nothing Then
				Return
			End If
			
			Dim dfv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
			Dim value As Object = Nothing
			Dim lstr As String = Nothing
			
			lstr = Nothing
			dfv = Nothing
			lstr = Nothing
			' lstr is cleared before each lookup so no earlier field's string can carry over into
			' the next one.
			If (dfi.TryGetValueForPropertyAssignment("FINANCIALINSTITUTION", lstr)) Then
				Me.FINANCIALINSTITUTION = lstr
			End If
			lstr = Nothing
			If (dfi.TryGetValueForPropertyAssignment("BRANCHNAME", lstr)) Then
				Me.BRANCHNAME = lstr
			End If
			lstr = Nothing
			If (dfi.TryGetValueForPropertyAssignment("ROUTINGNUMBER", lstr)) Then
				Me.ROUTINGNUMBER = lstr
			End If
			' Read into a non-nullable Boolean, so this path can only assign True or False, never
			' Nothing.
			Dim tempISSPONSORINGINSTITUTION As Boolean = False
			If (dfi.TryGetValueForPropertyAssignment("ISSPONSORINGINSTITUTION", tempISSPONSORINGINSTITUTION)) Then
				Me.ISSPONSORINGINSTITUTION = tempISSPONSORINGINSTITUTION
			End If
			lstr = Nothing
			If (dfi.TryGetValueForPropertyAssignment("ACCOUNTNAME", lstr)) Then
				Me.ACCOUNTNAME = lstr
			End If
			lstr = Nothing
			If (dfi.TryGetValueForPropertyAssignment("ACCOUNTNUMBER", lstr)) Then
				Me.ACCOUNTNUMBER = lstr
			End If
			lstr = Nothing
			If (dfi.TryGetValueForPropertyAssignment("USERNUMBER", lstr)) Then
				Me.USERNUMBER = lstr
			End If
			lstr = Nothing
			If (dfi.TryGetValueForPropertyAssignment("ADDRESSBLOCK", lstr)) Then
				Me.ADDRESSBLOCK = lstr
			End If
			lstr = Nothing
			If (dfi.TryGetValueForPropertyAssignment("CITY", lstr)) Then
				Me.CITY = lstr
			End If
			' A found field always assigns a Guid value here, never Nothing.
			Dim tempSTATEID As System.Guid = System.Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("STATEID", tempSTATEID)) Then
				Me.STATEID = tempSTATEID
			End If
			value = Nothing
			dfv = Nothing
			' POSTCODE is read by hand. A missing field, a Nothing value or DBNull.Value all leave
			' POSTCODE unchanged.
			If dfi.TryGetValue("POSTCODE", dfv) Then
				If dfv IsNot Nothing Then
					value = dfv.Value
					If value IsNot Nothing AndAlso Not (value Is DBNull.Value) Then
						Dim strVal As String = TryCast(value, String)
						If strVal IsNot Nothing Then
							Me.POSTCODE = DirectCast(value, String)
						Else
							' A value that is not a String is converted with CType under Option
							' Strict Off, so a number like 12345 becomes "12345".
							Me.POSTCODE = CType(value, String)
						End If
					End If
				End If
			End If
			' As with STATEID, a found field always assigns a Guid value, never Nothing.
			Dim tempCOUNTRYID As System.Guid = System.Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("COUNTRYID", tempCOUNTRYID)) Then
				Me.COUNTRYID = tempCOUNTRYID
			End If
			lstr = Nothing
			If (dfi.TryGetValueForPropertyAssignment("PHONENUMBER", lstr)) Then
				Me.PHONENUMBER = lstr
			End If
			lstr = Nothing
			If (dfi.TryGetValueForPropertyAssignment("SORTCODE", lstr)) Then
				Me.SORTCODE = lstr
			End If
			lstr = Nothing
			If (dfi.TryGetValueForPropertyAssignment("CLIENTNAME", lstr)) Then
				Me.CLIENTNAME = lstr
			End If
			value = Nothing
			dfv = Nothing
			' The list is replaced only when the field holds a non-null value with an Items
			' collection. Otherwise the existing array stays.
			If (dfi.TryGetValue("REJECTIONCODES", dfv)) Then
				If (dfv IsNot Nothing) Then
					value = dfv.Value
					If ((value IsNot Nothing) _
								AndAlso (Not (value Is DBNull.Value))) Then
						' Items is resolved at run time, which this file's Option Strict Off
						' allows.
						value = value.Items
						If (value IsNot Nothing) Then
							Dim dataItemList As New System.Collections.Generic.List(Of REJECTIONCODES_DATAITEM)
							' Each element must be a DataFormItem, or the For Each conversion
							' throws InvalidCastException.
							For Each item As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In value
								Dim dict As New REJECTIONCODES_DATAITEM
								dict.SetValues(item)
								dataItemList.Add(dict)
							Next
							' An empty Items collection gives an empty array, not Nothing.
							value = dataItemList.ToArray()
							Me.REJECTIONCODES = CType(value, REJECTIONCODES_DATAITEM())
						End If
					End If
				End If
			End If
		End Sub
		
		''' <summary>
		''' Builds a new DataFormItem on each call, with one field per property passed through
		''' SetValueIfNotNull.
		''' </summary>
		Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim setValue As Object = Nothing
			setValue = Me.FINANCIALINSTITUTION
			dfi.SetValueIfNotNull("FINANCIALINSTITUTION", setValue)
			setValue = Me.BRANCHNAME
			dfi.SetValueIfNotNull("BRANCHNAME", setValue)
			setValue = Me.ROUTINGNUMBER
			dfi.SetValueIfNotNull("ROUTINGNUMBER", setValue)
			setValue = Me.ISSPONSORINGINSTITUTION
			dfi.SetValueIfNotNull("ISSPONSORINGINSTITUTION", setValue)
			setValue = Me.ACCOUNTNAME
			dfi.SetValueIfNotNull("ACCOUNTNAME", setValue)
			setValue = Me.ACCOUNTNUMBER
			dfi.SetValueIfNotNull("ACCOUNTNUMBER", setValue)
			setValue = Me.USERNUMBER
			dfi.SetValueIfNotNull("USERNUMBER", setValue)
			setValue = Me.ADDRESSBLOCK
			dfi.SetValueIfNotNull("ADDRESSBLOCK", setValue)
			setValue = Me.CITY
			dfi.SetValueIfNotNull("CITY", setValue)
			setValue = Me.STATEID
			dfi.SetValueIfNotNull("STATEID", setValue)
			setValue = Me.POSTCODE
			dfi.SetValueIfNotNull("POSTCODE", setValue)
			setValue = Me.COUNTRYID
			dfi.SetValueIfNotNull("COUNTRYID", setValue)
			setValue = Me.PHONENUMBER
			dfi.SetValueIfNotNull("PHONENUMBER", setValue)
			setValue = Me.SORTCODE
			dfi.SetValueIfNotNull("SORTCODE", setValue)
			setValue = Me.CLIENTNAME
			dfi.SetValueIfNotNull("CLIENTNAME", setValue)
			setValue = Me.REJECTIONCODES
			If setValue IsNot Nothing AndAlso Not (setValue Is DBNull.Value) Then
				Dim dfiList As New System.Collections.Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
				' Children are converted in array order, so their order in the saved list matches
				' REJECTIONCODES.
				For Each item As REJECTIONCODES_DATAITEM In CType(setValue, REJECTIONCODES_DATAITEM())
					' Elements must not be Nothing, since each one is asked to build its own item.
					Dim dfiItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = item.BuildDataFormItemForSave()
					dfiList.Add(dfiItem)
				Next
				setValue = dfiList.ToArray()
			End If
			dfi.SetValueIfNotNull("REJECTIONCODES", setValue)
			Return dfi
		End Function
		
		''' <summary>
		''' Sets the properties of this object to the values found in the data form item xml.
		''' </summary>
		''' <param name="dataFormItem"></param>
		''' <remarks>Any existing values will be reset to values found in the xml. However, if the xml is
		''' missing a field value for a given property, then the existing value remains unchanged (the
		''' property does not get reset).</remarks>
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			' Routes to SetValues, so a Nothing item is ignored and missing fields keep their
			' current values.
			Me.SetValues(dataFormItem)
		End Sub
		#End Region
		
		#Region "Data Item Internal Classes"
		''' <summary>
		''' REJECTIONCODES_DATAITEM Data Item Class
		''' </summary>
		''' <remarks></remarks>
		Public NotInheritable Class REJECTIONCODES_DATAITEM
			
			#Region "Data Elements"
			Private _ID As System.Nullable(Of System.Guid)
			Private _REJECTIONCODE As String
			Private _SEQUENCE As System.Nullable(Of Integer)
			#End Region
			
			#Region "Constructors"
			' constructor not needed
			#End Region
			
			#Region "Properties"
			Public Property ID() As System.Nullable(Of System.Guid)
				Get
					Return _ID
				End Get
				Set
					_ID = Value
				End Set
			End Property
			Public Property REJECTIONCODE() As String
				Get
					Return _REJECTIONCODE
				End Get
				Set
					_REJECTIONCODE = Value
				End Set
			End Property
			Public Property SEQUENCE() As System.Nullable(Of Integer)
				Get
					Return _SEQUENCE
				End Get
				Set
					_SEQUENCE = Value
				End Set
			End Property
			#End Region
			
			#Region "Methods"
			''' <summary>
			''' Unlike the outer SetValues, this does not check for Nothing, so the caller must pass
			''' an item.
			''' </summary>
			Friend Sub SetValues(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
				Dim value As Object = Nothing
				Dim dfv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
				Dim lstr As String = Nothing
				Dim tempID As System.Guid = System.Guid.Empty
				' A found ID always assigns a Guid value here, never Nothing.
				If (dataFormItem.TryGetValueForPropertyAssignment("ID", tempID)) Then
					Me.ID = tempID
				End If
				lstr = Nothing
				If (dataFormItem.TryGetValueForPropertyAssignment("REJECTIONCODE", lstr)) Then
					Me.REJECTIONCODE = lstr
				End If
				value = Nothing
				dfv = Nothing
				' A missing SEQUENCE, a Nothing value or DBNull.Value leaves SEQUENCE unchanged.
				If dataFormItem.TryGetValue("SEQUENCE", dfv) Then
					If dfv IsNot Nothing Then
						value = dfv.Value
						If value IsNot Nothing AndAlso Not (value Is DBNull.Value) Then
							Dim strVal As String = TryCast(value, String)
							If strVal IsNot Nothing Then
								' String values are parsed with DataListStringValueToInt. Other
								' values are converted with CType.
								Me.SEQUENCE = Eltelix.DorveTec.DataListUtility.DataListStringValueToInt(DirectCast(value, String))
							Else
								Me.SEQUENCE = CType(value, Nullable(Of Integer))
							End If
						End If
					End If
				End If
			End Sub
			
			''' <summary>
			''' Called by the outer form's save step for each row. It builds a fresh item holding
			''' only this row's three fields.
			''' </summary>
			Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
				Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
				Dim setValue As Object = Nothing
				setValue = Me.ID
				dfi.SetValueIfNotNull("ID", setValue)
				setValue = Me.REJECTIONCODE
				dfi.SetValueIfNotNull("REJECTIONCODE", setValue)
				setValue = Me.SEQUENCE
				dfi.SetValueIfNotNull("SEQUENCE", setValue)
				Return dfi
			End Function
			#End Region
			
			
		End Class
		#End Region
		
	End Class
	
End Namespace

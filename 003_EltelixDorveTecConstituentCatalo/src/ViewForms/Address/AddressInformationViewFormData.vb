' Holds the main fields of one address as returned by the address information view form: its type,
' location, address text, mailing and confidentiality flags, date range and seasonal dates.
' SetValues copies each field from a DataFormItem into its typed property, but only when the field
' is found. The reply constructor and the SetValuesFromDataFormItem override both lead into
' SetValues. DataFormInstanceID links the object to AddressInformationViewForm's spec id, which is
' the same id that form uses to build its load request.
#Region "Namespaces"

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

#End Region

Namespace ViewForms.Address
	
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class AddressInformationViewFormData
		Inherits ViewFormData
		
		#Region "Declarations & Properties"
		
		Private _ADDRESSTYPE As String
		Public Property ADDRESSTYPE() As String
			Get
				Return _ADDRESSTYPE
			End Get
			Set
				_ADDRESSTYPE = value
			End Set
		End Property
		''' <summary>
		''' Nullable, so a missing COUNTRYID stays Nothing instead of an empty id. COUNTRY is a
		''' separate string field filled independently.
		''' </summary>
		Private _COUNTRYID As System.Nullable(Of System.Guid)
		Public Property COUNTRYID() As System.Nullable(Of System.Guid)
			Get
				Return _COUNTRYID
			End Get
			Set
				_COUNTRYID = value
			End Set
		End Property
		Private _COUNTRY As String
		Public Property COUNTRY() As String
			Get
				Return _COUNTRY
			End Get
			Set
				_COUNTRY = value
			End Set
		End Property
		Private _ADDRESSBLOCK As String
		Public Property ADDRESSBLOCK() As String
			Get
				Return _ADDRESSBLOCK
			End Get
			Set
				_ADDRESSBLOCK = value
			End Set
		End Property
		Private _CITY As String
		Public Property CITY() As String
			Get
				Return _CITY
			End Get
			Set
				_CITY = value
			End Set
		End Property
		Private _STATE As String
		Public Property STATE() As String
			Get
				Return _STATE
			End Get
			Set
				_STATE = value
			End Set
		End Property
		Private _POSTCODE As String
		Public Property POSTCODE() As String
			Get
				Return _POSTCODE
			End Get
			Set
				_POSTCODE = value
			End Set
		End Property
		''' <summary>
		''' The Nullable Boolean flags in this class have three states: Nothing when the form did
		''' not return the field, otherwise True or False.
		''' </summary>
		Private _ISPRIMARY As System.Nullable(Of Boolean)
		Public Property ISPRIMARY() As System.Nullable(Of Boolean)
			Get
				Return _ISPRIMARY
			End Get
			Set
				_ISPRIMARY = value
			End Set
		End Property
		Private _DONOTMAIL As System.Nullable(Of Boolean)
		Public Property DONOTMAIL() As System.Nullable(Of Boolean)
			Get
				Return _DONOTMAIL
			End Get
			Set
				_DONOTMAIL = value
			End Set
		End Property
		Private _DONOTMAILREASONCODE As String
		Public Property DONOTMAILREASONCODE() As String
			Get
				Return _DONOTMAILREASONCODE
			End Get
			Set
				_DONOTMAILREASONCODE = value
			End Set
		End Property
		Private _ISCONFIDENTIAL As System.Nullable(Of Boolean)
		Public Property ISCONFIDENTIAL() As System.Nullable(Of Boolean)
			Get
				Return _ISCONFIDENTIAL
			End Get
			Set
				_ISCONFIDENTIAL = value
			End Set
		End Property
		''' <summary>
		''' STARTDATE, ENDDATE and DATEADDED stay Nothing when their field is missing.
		''' </summary>
		Private _STARTDATE As System.Nullable(Of Date)
		Public Property STARTDATE() As System.Nullable(Of Date)
			Get
				Return _STARTDATE
			End Get
			Set
				_STARTDATE = value
			End Set
		End Property
		Private _ENDDATE As System.Nullable(Of Date)
		Public Property ENDDATE() As System.Nullable(Of Date)
			Get
				Return _ENDDATE
			End Get
			Set
				_ENDDATE = value
			End Set
		End Property
		Private _DATEADDED As System.Nullable(Of Date)
		Public Property DATEADDED() As System.Nullable(Of Date)
			Get
				Return _DATEADDED
			End Get
			Set
				_DATEADDED = value
			End Set
		End Property
		''' <summary>
		''' Typed as MonthDay and filled by a dedicated branch in SetValues, because the form may
		''' send the value as a string or as a MonthDay.
		''' </summary>
		Private _SEASONALSTARTDATE As MonthDay
		Public Property SEASONALSTARTDATE() As MonthDay
			Get
				Return _SEASONALSTARTDATE
			End Get
			Set
				_SEASONALSTARTDATE = value
			End Set
		End Property
		Private _SEASONALENDDATE As MonthDay
		Public Property SEASONALENDDATE() As MonthDay
			Get
				Return _SEASONALENDDATE
			End Get
			Set
				_SEASONALENDDATE = value
			End Set
		End Property
		Private _INFOSOURCECODE As String
		Public Property INFOSOURCECODE() As String
			Get
				Return _INFOSOURCECODE
			End Get
			Set
				_INFOSOURCECODE = value
			End Set
		End Property
		Private _INFOSOURCECOMMENTS As String
		Public Property INFOSOURCECOMMENTS() As String
			Get
				Return _INFOSOURCECOMMENTS
			End Get
			Set
				_INFOSOURCECOMMENTS = value
			End Set
		End Property
		
		#End Region
		
		#Region "Constructors"
		
		''' <summary>
		''' Leaves every property at Nothing, for callers that set the properties themselves.
		''' </summary>
		Public Sub New()
			' Parameterless constructor
		End Sub
		
		''' <summary>
		''' A null reply, or one without a DataFormItem, gives an object with every property Nothing
		''' instead of failing.
		''' </summary>
		Public Sub New(ByVal reply As ServiceProxy.DataFormLoadReply)
			If reply IsNot Nothing Then
				' Set the strongly-typed values based on the reply
				If reply.DataFormItem IsNot Nothing Then
					SetValues(reply.DataFormItem)
				End If
			End If
		End Sub
		
		''' <summary>
		''' Hands the raw XML text to the SetValuesFromDataFormItem overload that takes a string.
		''' </summary>
		Public Sub New(ByVal dataFormItemXml As String)
			SetValuesFromDataFormItem(dataFormItemXml)
		End Sub
		
		#End Region
		
		#Region "Public Methods"
		
		''' <summary>
		''' Returns AddressInformationViewForm's spec id, so data and form share one identifier.
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID() As Guid
			Get
				Return AddressInformationViewForm.SpecId
			End Get
		End Property
		
		''' <summary>
		''' Copies each field found in dfi into its property. A field that is not found leaves that
		''' property unchanged, so a second call on the same object merges rather than resets. dfi
		''' must not be Nothing, because every lookup calls a method on it.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As DataFormItem)
			' Temp value holders
			Dim bit As Boolean
			Dim dt As Nullable(Of Date)
			Dim dff As DataFormFieldValue = Nothing
			
			' Temp value holders that handle the sometimes-mixed typing of DataFormFieldValue
			Dim val As Object = Nothing
			' Get values and assign to properties
			Dim strval As String = Nothing
			' Set to Guid.Empty just before its only lookup, so it is never read unassigned.
			Dim guidval As Guid
			
			' Each string holder is cleared before its lookup so one field's text cannot leak into
			' the next property.
			strval = Nothing
			If dfi.TryGetValueForPropertyAssignment("ADDRESSTYPE", strval) Then
				Me.ADDRESSTYPE = strval
			End If
			guidval = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("COUNTRYID", guidval) Then
				Me.COUNTRYID = guidval
			End If
			strval = Nothing
			If dfi.TryGetValueForPropertyAssignment("COUNTRY", strval) Then
				Me.COUNTRY = strval
			End If
			strval = Nothing
			If dfi.TryGetValueForPropertyAssignment("ADDRESSBLOCK", strval) Then
				Me.ADDRESSBLOCK = strval
			End If
			strval = Nothing
			If dfi.TryGetValueForPropertyAssignment("CITY", strval) Then
				Me.CITY = strval
			End If
			strval = Nothing
			If dfi.TryGetValueForPropertyAssignment("STATE", strval) Then
				Me.STATE = strval
			End If
			strval = Nothing
			If dfi.TryGetValueForPropertyAssignment("POSTCODE", strval) Then
				Me.POSTCODE = strval
			End If
			' Nothing makes the Boolean holder False, but ISPRIMARY stays Nothing unless the
			' lookup returns True.
			bit = Nothing
			If dfi.TryGetValueForPropertyAssignment("ISPRIMARY", bit) Then
				Me.ISPRIMARY = bit
			End If
			bit = Nothing
			If dfi.TryGetValueForPropertyAssignment("DONOTMAIL", bit) Then
				Me.DONOTMAIL = bit
			End If
			strval = Nothing
			If dfi.TryGetValueForPropertyAssignment("DONOTMAILREASONCODE", strval) Then
				Me.DONOTMAILREASONCODE = strval
			End If
			bit = Nothing
			If dfi.TryGetValueForPropertyAssignment("ISCONFIDENTIAL", bit) Then
				Me.ISCONFIDENTIAL = bit
			End If
			' The three date lookups share dt. Each property is written only when its own lookup
			' returns True.
			If dfi.TryGetValueForPropertyAssignment("STARTDATE", dt) Then
				Me.STARTDATE = dt
			End If
			If dfi.TryGetValueForPropertyAssignment("ENDDATE", dt) Then
				Me.ENDDATE = dt
			End If
			If dfi.TryGetValueForPropertyAssignment("DATEADDED", dt) Then
				Me.DATEADDED = dt
			End If
			
			val = Nothing
			dff = Nothing
			' Reads the raw field so its type can be checked. Nothing or DBNull leaves
			' SEASONALSTARTDATE unchanged. A String is parsed with DataListStringValueToMonthDay.
			' Any other object is converted with CType, which raises InvalidCastException if the
			' value cannot become a MonthDay.
			If dfi.TryGetValue("SEASONALSTARTDATE", dff) Then
				If dff IsNot Nothing Then
					val = dff.Value
					If val IsNot Nothing AndAlso val IsNot DBNull.Value Then
						If TypeOf val Is String Then
							Me.SEASONALSTARTDATE = DataListUtility.DataListStringValueToMonthDay(CStr(val))
						Else
							Me.SEASONALSTARTDATE = CType(val, MonthDay)
						End If
					End If
				End If
			End If
			' val and dff are cleared first so the start date's raw value cannot carry over into
			' the end date branch. The rules that follow are the same as for the start date.
			val = Nothing
			dff = Nothing
			If dfi.TryGetValue("SEASONALENDDATE", dff) Then
				If dff IsNot Nothing Then
					val = dff.Value
					If val IsNot Nothing AndAlso val IsNot DBNull.Value Then
						If TypeOf val Is String Then
							Me.SEASONALENDDATE = DataListUtility.DataListStringValueToMonthDay(CStr(val))
						Else
							Me.SEASONALENDDATE = CType(val, MonthDay)
						End If
					End If
				End If
			End If
			' INFOSOURCECODE and INFOSOURCECOMMENTS are plain strings that are copied only when
			' found.
			strval = Nothing
			If dfi.TryGetValueForPropertyAssignment("INFOSOURCECODE", strval) Then
				Me.INFOSOURCECODE = strval
			End If
			strval = Nothing
			If dfi.TryGetValueForPropertyAssignment("INFOSOURCECOMMENTS", strval) Then
				Me.INFOSOURCECOMMENTS = strval
			End If
		End Sub
		
		''' <summary>
		''' Lets code that holds only a ViewFormData fill the typed properties, with the same effect
		''' as calling SetValues.
		''' </summary>
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
			SetValues(dataFormItem)
		End Sub
		
		#End Region
		
	End Class
End Namespace

' Holds the detail fields of one address as returned by the address detail view form: geographic
' and political codes, validation status and change-of-address results. Values reach the typed
' properties through SetValues, which the reply constructor and the SetValuesFromDataFormItem
' override both call. Each field is looked up by its form field name and copied only when the
' lookup succeeds, so a field the form did not return leaves its property at Nothing.
' DataFormInstanceID ties this data to the spec id exposed by AddressDetailViewForm.
#Region "Namespaces"

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

#End Region

Namespace ViewForms.Address
	
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class AddressDetailViewFormData
		Inherits ViewFormData
		
		#Region "Declarations & Properties"
		
		''' <summary>
		''' Nullable, so a missing country id stays Nothing instead of becoming an empty id; it gets
		''' a value only when the COUNTRYID lookup in SetValues succeeds.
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
		Private _COUNTYCODE As String
		Public Property COUNTYCODE() As String
			Get
				Return _COUNTYCODE
			End Get
			Set
				_COUNTYCODE = value
			End Set
		End Property
		Private _REGIONCODE As String
		Public Property REGIONCODE() As String
			Get
				Return _REGIONCODE
			End Get
			Set
				_REGIONCODE = value
			End Set
		End Property
		Private _DPC As String
		Public Property DPC() As String
			Get
				Return _DPC
			End Get
			Set
				_DPC = value
			End Set
		End Property
		Private _CART As String
		Public Property CART() As String
			Get
				Return _CART
			End Get
			Set
				_CART = value
			End Set
		End Property
		Private _LOT As String
		Public Property LOT() As String
			Get
				Return _LOT
			End Get
			Set
				_LOT = value
			End Set
		End Property
		Private _CONGRESSIONALDISTRICTCODE As String
		Public Property CONGRESSIONALDISTRICTCODE() As String
			Get
				Return _CONGRESSIONALDISTRICTCODE
			End Get
			Set
				_CONGRESSIONALDISTRICTCODE = value
			End Set
		End Property
		Private _STATEHOUSEDISTRICTCODE As String
		Public Property STATEHOUSEDISTRICTCODE() As String
			Get
				Return _STATEHOUSEDISTRICTCODE
			End Get
			Set
				_STATEHOUSEDISTRICTCODE = value
			End Set
		End Property
		Private _STATESENATEDISTRICTCODE As String
		Public Property STATESENATEDISTRICTCODE() As String
			Get
				Return _STATESENATEDISTRICTCODE
			End Get
			Set
				_STATESENATEDISTRICTCODE = value
			End Set
		End Property
		Private _LOCALPRECINCTCODE As String
		Public Property LOCALPRECINCTCODE() As String
			Get
				Return _LOCALPRECINCTCODE
			End Get
			Set
				_LOCALPRECINCTCODE = value
			End Set
		End Property
		''' <summary>
		''' Has three states: Nothing when the form did not return the field, otherwise True or
		''' False.
		''' </summary>
		Private _OMITFROMVALIDATION As System.Nullable(Of Boolean)
		Public Property OMITFROMVALIDATION() As System.Nullable(Of Boolean)
			Get
				Return _OMITFROMVALIDATION
			End Get
			Set
				_OMITFROMVALIDATION = value
			End Set
		End Property
		Private _LASTVALIDATIONATTEMPTDATE As System.Nullable(Of Date)
		Public Property LASTVALIDATIONATTEMPTDATE() As System.Nullable(Of Date)
			Get
				Return _LASTVALIDATIONATTEMPTDATE
			End Get
			Set
				_LASTVALIDATIONATTEMPTDATE = value
			End Set
		End Property
		Private _VALIDATIONMESSAGE As String
		Public Property VALIDATIONMESSAGE() As String
			Get
				Return _VALIDATIONMESSAGE
			End Get
			Set
				_VALIDATIONMESSAGE = value
			End Set
		End Property
		Private _NCOALASTSUBMITDATE As System.Nullable(Of Date)
		Public Property NCOALASTSUBMITDATE() As System.Nullable(Of Date)
			Get
				Return _NCOALASTSUBMITDATE
			End Get
			Set
				_NCOALASTSUBMITDATE = value
			End Set
		End Property
		''' <summary>
		''' Typed as FuzzyDate rather than Date, and filled by its own branch in SetValues because
		''' the form can deliver it either as text or as a typed value.
		''' </summary>
		Private _NCOAMOVEDATE As FuzzyDate
		Public Property NCOAMOVEDATE() As FuzzyDate
			Get
				Return _NCOAMOVEDATE
			End Get
			Set
				_NCOAMOVEDATE = value
			End Set
		End Property
		Private _NCOADMASUPPRESSION As System.Nullable(Of Boolean)
		Public Property NCOADMASUPPRESSION() As System.Nullable(Of Boolean)
			Get
				Return _NCOADMASUPPRESSION
			End Get
			Set
				_NCOADMASUPPRESSION = value
			End Set
		End Property
		Private _NCOARETURN As String
		Public Property NCOARETURN() As String
			Get
				Return _NCOARETURN
			End Get
			Set
				_NCOARETURN = value
			End Set
		End Property
		Private _NCOADPVFOOTNOTE As String
		Public Property NCOADPVFOOTNOTE() As String
			Get
				Return _NCOADPVFOOTNOTE
			End Get
			Set
				_NCOADPVFOOTNOTE = value
			End Set
		End Property
		Private _NCOAFOOTNOTE As String
		Public Property NCOAFOOTNOTE() As String
			Get
				Return _NCOAFOOTNOTE
			End Get
			Set
				_NCOAFOOTNOTE = value
			End Set
		End Property
		Private _NCOAMAILGRADE As String
		Public Property NCOAMAILGRADE() As String
			Get
				Return _NCOAMAILGRADE
			End Get
			Set
				_NCOAMAILGRADE = value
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
		''' A null reply, or a reply without a DataFormItem, gives an object whose properties are
		''' all Nothing rather than an error.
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
		''' Passes the raw XML text to the SetValuesFromDataFormItem overload that takes a string.
		''' </summary>
		Public Sub New(ByVal dataFormItemXml As String)
			SetValuesFromDataFormItem(dataFormItemXml)
		End Sub
		
		#End Region
		
		#Region "Public Methods"
		
		''' <summary>
		''' Returns AddressDetailViewForm's spec id, so this data and the form that loads it share
		''' one identifier.
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID() As Guid
			Get
				Return AddressDetailViewForm.SpecId
			End Get
		End Property
		
		''' <summary>
		''' Copies each known field from dfi into the matching property. A property is assigned only
		''' when TryGetValueForPropertyAssignment returns True, so calling this on an existing
		''' object overwrites only the fields present in dfi and keeps the rest. dfi must not be
		''' Nothing, because the first lookup calls a method on it.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As DataFormItem)
			' Temp value holders
			Dim bit As Boolean
			Dim dt As Nullable(Of Date)
			' dff and val serve only the NCOAMOVEDATE branch, which needs the raw field value so
			' it can check its type first.
			Dim dff As DataFormFieldValue = Nothing
			
			' Temp value holders that handle the sometimes-mixed typing of DataFormFieldValue
			Dim val As Object = Nothing
			
			Dim strval As String = Nothing
			' A found id is assigned to the Nullable property, so for example a found COUNTRYID
			' makes COUNTRYID.HasValue True.
			Dim guidval As Guid = Guid.Empty
			
			If dfi.TryGetValueForPropertyAssignment("COUNTRYID", guidval) Then
				Me.COUNTRYID = guidval
			End If
			' The string holder is cleared before each lookup so the previous field's text cannot
			' be carried into the next property.
			strval = Nothing
			If dfi.TryGetValueForPropertyAssignment("COUNTYCODE", strval) Then
				Me.COUNTYCODE = strval
			End If
			strval = Nothing
			If dfi.TryGetValueForPropertyAssignment("REGIONCODE", strval) Then
				Me.REGIONCODE = strval
			End If
			strval = Nothing
			If dfi.TryGetValueForPropertyAssignment("DPC", strval) Then
				Me.DPC = strval
			End If
			strval = Nothing
			If dfi.TryGetValueForPropertyAssignment("CART", strval) Then
				Me.CART = strval
			End If
			strval = Nothing
			If dfi.TryGetValueForPropertyAssignment("LOT", strval) Then
				Me.LOT = strval
			End If
			strval = Nothing
			If dfi.TryGetValueForPropertyAssignment("CONGRESSIONALDISTRICTCODE", strval) Then
				Me.CONGRESSIONALDISTRICTCODE = strval
			End If
			strval = Nothing
			If dfi.TryGetValueForPropertyAssignment("STATEHOUSEDISTRICTCODE", strval) Then
				Me.STATEHOUSEDISTRICTCODE = strval
			End If
			strval = Nothing
			If dfi.TryGetValueForPropertyAssignment("STATESENATEDISTRICTCODE", strval) Then
				Me.STATESENATEDISTRICTCODE = strval
			End If
			strval = Nothing
			If dfi.TryGetValueForPropertyAssignment("LOCALPRECINCTCODE", strval) Then
				Me.LOCALPRECINCTCODE = strval
			End If
			' Setting a Boolean to Nothing makes it False, but the property itself stays Nothing
			' unless the lookup returns True.
			bit = Nothing
			If dfi.TryGetValueForPropertyAssignment("OMITFROMVALIDATION", bit) Then
				Me.OMITFROMVALIDATION = bit
			End If
			If dfi.TryGetValueForPropertyAssignment("LASTVALIDATIONATTEMPTDATE", dt) Then
				Me.LASTVALIDATIONATTEMPTDATE = dt
			End If
			strval = Nothing
			If dfi.TryGetValueForPropertyAssignment("VALIDATIONMESSAGE", strval) Then
				Me.VALIDATIONMESSAGE = strval
			End If
			If dfi.TryGetValueForPropertyAssignment("NCOALASTSUBMITDATE", dt) Then
				Me.NCOALASTSUBMITDATE = dt
			End If
			
			val = Nothing
			dff = Nothing
			' TryGetValue returns the raw field so its runtime type can be tested. Nothing or
			' DBNull means no move date and leaves NCOAMOVEDATE unchanged. A String is parsed with
			' DataListStringValueToFuzzyDate. Any other object is converted with CType, which
			' raises InvalidCastException at run time if the value cannot become a FuzzyDate.
			If dfi.TryGetValue("NCOAMOVEDATE", dff) Then
				If dff IsNot Nothing Then
					val = dff.Value
					If val IsNot Nothing AndAlso val IsNot DBNull.Value Then
						If TypeOf val Is String Then
							Me.NCOAMOVEDATE = DataListUtility.DataListStringValueToFuzzyDate(CStr(val))
						Else
							Me.NCOAMOVEDATE = CType(val, FuzzyDate)
						End If
					End If
				End If
			End If
			' Same three-state handling as OMITFROMVALIDATION: the property stays Nothing unless
			' the field is found.
			bit = Nothing
			If dfi.TryGetValueForPropertyAssignment("NCOADMASUPPRESSION", bit) Then
				Me.NCOADMASUPPRESSION = bit
			End If
			strval = Nothing
			If dfi.TryGetValueForPropertyAssignment("NCOARETURN", strval) Then
				Me.NCOARETURN = strval
			End If
			strval = Nothing
			If dfi.TryGetValueForPropertyAssignment("NCOADPVFOOTNOTE", strval) Then
				Me.NCOADPVFOOTNOTE = strval
			End If
			strval = Nothing
			If dfi.TryGetValueForPropertyAssignment("NCOAFOOTNOTE", strval) Then
				Me.NCOAFOOTNOTE = strval
			End If
			strval = Nothing
			If dfi.TryGetValueForPropertyAssignment("NCOAMAILGRADE", strval) Then
				Me.NCOAMAILGRADE = strval
			End If
		End Sub
		
		''' <summary>
		''' Lets code that holds this object only as a ViewFormData fill its typed properties. It
		''' has the same effect as calling SetValues directly.
		''' </summary>
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
			SetValues(dataFormItem)
		End Sub
		
		#End Region
		
	End Class
End Namespace

' Holds page-level facts about one address: the owning constituent, the address type, geocoding
' status, map context, and three USER_GRANTED flags. SetValues copies each field from a
' DataFormItem into its property only when the field is found. The reply constructor and the
' SetValuesFromDataFormItem override both lead there. Every field here is a string, a Boolean or a
' guid, so no branch needs raw-value type checks. DataFormInstanceID ties the data to
' AddressPageExpressionViewForm's spec id.
#Region "Namespaces"

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

#End Region

Namespace ViewForms.Address
	
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class AddressPageExpressionViewFormData
		Inherits ViewFormData
		
		#Region "Declarations & Properties"
		
		''' <summary>
		''' The Nullable Boolean flags in this class are Nothing when the form did not return them,
		''' otherwise True or False.
		''' </summary>
		Private _ATTRIBUTEDEFINED As System.Nullable(Of Boolean)
		Public Property ATTRIBUTEDEFINED() As System.Nullable(Of Boolean)
			Get
				Return _ATTRIBUTEDEFINED
			End Get
			Set
				_ATTRIBUTEDEFINED = value
			End Set
		End Property
		''' <summary>
		''' Nullable, so a missing CONSTITUENTID stays Nothing instead of an empty id.
		''' </summary>
		Private _CONSTITUENTID As System.Nullable(Of System.Guid)
		Public Property CONSTITUENTID() As System.Nullable(Of System.Guid)
			Get
				Return _CONSTITUENTID
			End Get
			Set
				_CONSTITUENTID = value
			End Set
		End Property
		Private _CONSTITUENTNAME As String
		Public Property CONSTITUENTNAME() As String
			Get
				Return _CONSTITUENTNAME
			End Get
			Set
				_CONSTITUENTNAME = value
			End Set
		End Property
		Private _ADDRESSTYPE As String
		Public Property ADDRESSTYPE() As String
			Get
				Return _ADDRESSTYPE
			End Get
			Set
				_ADDRESSTYPE = value
			End Set
		End Property
		Private _ISFORMER As System.Nullable(Of Boolean)
		Public Property ISFORMER() As System.Nullable(Of Boolean)
			Get
				Return _ISFORMER
			End Get
			Set
				_ISFORMER = value
			End Set
		End Property
		Private _ISGEOCODED As System.Nullable(Of Boolean)
		Public Property ISGEOCODED() As System.Nullable(Of Boolean)
			Get
				Return _ISGEOCODED
			End Get
			Set
				_ISGEOCODED = value
			End Set
		End Property
		Private _PENDINGGEOCODE As System.Nullable(Of Boolean)
		Public Property PENDINGGEOCODE() As System.Nullable(Of Boolean)
			Get
				Return _PENDINGGEOCODE
			End Get
			Set
				_PENDINGGEOCODE = value
			End Set
		End Property
		Private _INVALIDGEOCODE As System.Nullable(Of Boolean)
		Public Property INVALIDGEOCODE() As System.Nullable(Of Boolean)
			Get
				Return _INVALIDGEOCODE
			End Get
			Set
				_INVALIDGEOCODE = value
			End Set
		End Property
		Private _MAPCONTEXTID As String
		Public Property MAPCONTEXTID() As String
			Get
				Return _MAPCONTEXTID
			End Get
			Set
				_MAPCONTEXTID = value
			End Set
		End Property
		Private _MAPPINGCREDENTIALSEXIST As System.Nullable(Of Boolean)
		Public Property MAPPINGCREDENTIALSEXIST() As System.Nullable(Of Boolean)
			Get
				Return _MAPPINGCREDENTIALSEXIST
			End Get
			Set
				_MAPPINGCREDENTIALSEXIST = value
			End Set
		End Property
		''' <summary>
		''' Together with the two flags below, this stays Nothing when the field is absent, so
		''' callers must treat Nothing separately from False.
		''' </summary>
		Private _USER_GRANTED_ADDRESS_GEOCODE As System.Nullable(Of Boolean)
		Public Property USER_GRANTED_ADDRESS_GEOCODE() As System.Nullable(Of Boolean)
			Get
				Return _USER_GRANTED_ADDRESS_GEOCODE
			End Get
			Set
				_USER_GRANTED_ADDRESS_GEOCODE = value
			End Set
		End Property
		Private _USER_GRANTED_ADDRESS_DELETE_FOR_CONSTIT As System.Nullable(Of Boolean)
		Public Property USER_GRANTED_ADDRESS_DELETE_FOR_CONSTIT() As System.Nullable(Of Boolean)
			Get
				Return _USER_GRANTED_ADDRESS_DELETE_FOR_CONSTIT
			End Get
			Set
				_USER_GRANTED_ADDRESS_DELETE_FOR_CONSTIT = value
			End Set
		End Property
		Private _USER_GRANTED_CONSTITUENT_MAPENTITY As System.Nullable(Of Boolean)
		Public Property USER_GRANTED_CONSTITUENT_MAPENTITY() As System.Nullable(Of Boolean)
			Get
				Return _USER_GRANTED_CONSTITUENT_MAPENTITY
			End Get
			Set
				_USER_GRANTED_CONSTITUENT_MAPENTITY = value
			End Set
		End Property
		
		#End Region
		
		#Region "Constructors"
		
		''' <summary>
		''' Leaves every property at Nothing.
		''' </summary>
		Public Sub New()
			' Parameterless constructor
		End Sub
		
		''' <summary>
		''' A null reply, or one with no DataFormItem, gives an object with all properties Nothing
		''' rather than an error.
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
		''' Passes the XML text to the SetValuesFromDataFormItem overload that takes a string.
		''' </summary>
		Public Sub New(ByVal dataFormItemXml As String)
			SetValuesFromDataFormItem(dataFormItemXml)
		End Sub
		
		#End Region
		
		#Region "Public Methods"
		
		''' <summary>
		''' Returns AddressPageExpressionViewForm's spec id, linking this data to its form.
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID() As Guid
			Get
				Return AddressPageExpressionViewForm.SpecId
			End Get
		End Property
		
		''' <summary>
		''' Copies each found field into its property and leaves fields that are not found
		''' unchanged. dfi must not be Nothing.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As DataFormItem)
			' Temp value holders
			Dim bit As Boolean
			Dim dff As DataFormFieldValue = Nothing
			
			' Temp value holders that handle the sometimes-mixed typing of DataFormFieldValue
			Dim val As Object = Nothing
			' Get values and assign to properties
			Dim strval As String = Nothing
			' Reset to Guid.Empty right before its single lookup.
			Dim guidval As Guid
			
			' Each Boolean holder is reset to False before its lookup, but the property is written
			' only when the lookup returns True.
			bit = Nothing
			If dfi.TryGetValueForPropertyAssignment("ATTRIBUTEDEFINED", bit) Then
				Me.ATTRIBUTEDEFINED = bit
			End If
			guidval = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("CONSTITUENTID", guidval) Then
				Me.CONSTITUENTID = guidval
			End If
			strval = Nothing
			If dfi.TryGetValueForPropertyAssignment("CONSTITUENTNAME", strval) Then
				Me.CONSTITUENTNAME = strval
			End If
			strval = Nothing
			If dfi.TryGetValueForPropertyAssignment("ADDRESSTYPE", strval) Then
				Me.ADDRESSTYPE = strval
			End If
			bit = Nothing
			If dfi.TryGetValueForPropertyAssignment("ISFORMER", bit) Then
				Me.ISFORMER = bit
			End If
			bit = Nothing
			If dfi.TryGetValueForPropertyAssignment("ISGEOCODED", bit) Then
				Me.ISGEOCODED = bit
			End If
			bit = Nothing
			If dfi.TryGetValueForPropertyAssignment("PENDINGGEOCODE", bit) Then
				Me.PENDINGGEOCODE = bit
			End If
			bit = Nothing
			If dfi.TryGetValueForPropertyAssignment("INVALIDGEOCODE", bit) Then
				Me.INVALIDGEOCODE = bit
			End If
			strval = Nothing
			If dfi.TryGetValueForPropertyAssignment("MAPCONTEXTID", strval) Then
				Me.MAPCONTEXTID = strval
			End If
			bit = Nothing
			If dfi.TryGetValueForPropertyAssignment("MAPPINGCREDENTIALSEXIST", bit) Then
				Me.MAPPINGCREDENTIALSEXIST = bit
			End If
			bit = Nothing
			If dfi.TryGetValueForPropertyAssignment("USER_GRANTED_ADDRESS_GEOCODE", bit) Then
				Me.USER_GRANTED_ADDRESS_GEOCODE = bit
			End If
			bit = Nothing
			If dfi.TryGetValueForPropertyAssignment("USER_GRANTED_ADDRESS_DELETE_FOR_CONSTIT", bit) Then
				Me.USER_GRANTED_ADDRESS_DELETE_FOR_CONSTIT = bit
			End If
			bit = Nothing
			If dfi.TryGetValueForPropertyAssignment("USER_GRANTED_CONSTITUENT_MAPENTITY", bit) Then
				Me.USER_GRANTED_CONSTITUENT_MAPENTITY = bit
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

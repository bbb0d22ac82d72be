' Holds the field values of a country add form and moves them to and from the platform's
' DataFormItem. Every constructor that receives data, and the SetValuesFromDataFormItem override,
' ends in SetValues. SetValues copies each field the item supplies into its property and leaves
' the rest at their current values or defaults. ToDataFormItem goes the other way and builds a new
' item from the current properties for saving. DataFormInstanceID ties this data to the form spec
' id that CountryAddForm exposes.
Namespace AddForms.Country
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class CountryAddFormData
	Inherits Eltelix.DorveTec.WebAPI.AddFormData

	'*
	'* Constructors
	'*
    Public Sub New()
		' Leaves all properties at their field initializers, so a new form starts with the four
		' label defaults, False flags, a phone format code of 0 and Australia as the validation
		' country.
		MyBase.New
	End Sub

    ''' <summary>
    ''' Used with a load reply from the service. A reply of Nothing, or a reply with no
    ''' DataFormItem, leaves the defaults in place instead of failing.
    ''' </summary>
    Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
		MyBase.New
		 If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
			SetValues(reply.DataFormItem)
		End If
	End Sub

    ''' <summary>
    ''' SetValues returns at once on Nothing, so passing Nothing here gives a form holding only
    ''' defaults.
    ''' </summary>
    Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
		MyBase.New
		SetValues(dfi)
	End Sub

    ''' <summary>
    ''' Hands the raw XML to the inherited string overload of SetValuesFromDataFormItem, because
    ''' this class declares just the DataFormItem overload further down.
    ''' </summary>
    Public Sub New(ByVal dataFormItemXml As String)
		MyBase.New
		SetValuesFromDataFormItem(dataFormItemXml)
	End Sub

	'*
	'* Public properties
	'*
    Private _DESCRIPTION As String
    Public Property DESCRIPTION() As String
        Get
            Return _DESCRIPTION
        End Get
        Set(ByVal value As String)
            Me._DESCRIPTION = value
        End Set
    End Property

    Private _ABBREVIATION As String
    Public Property ABBREVIATION() As String
        Get
            Return _ABBREVIATION
        End Get
        Set(ByVal value As String)
            Me._ABBREVIATION = value
        End Set
    End Property

    ''' <summary>
    ''' Has no value until it is set or loaded. When it is boxed for saving, an empty Nullable
    ''' becomes Nothing.
    ''' </summary>
    Private _COUNTRYADDRESSFORMATID As System.Nullable(Of System.Guid)
    Public Property COUNTRYADDRESSFORMATID() As System.Nullable(Of System.Guid)
        Get
            Return _COUNTRYADDRESSFORMATID
        End Get
        Set(ByVal value As System.Nullable(Of System.Guid))
            Me._COUNTRYADDRESSFORMATID = value
        End Set
    End Property

    ''' <summary>
    ''' Starts as False rather than as no value, so the value handed to SetValueIfNotNull on save is
    ''' False, not Nothing, unless it is changed.
    ''' </summary>
    Private _INACTIVE As System.Nullable(Of Boolean) = False
    Public Property INACTIVE() As System.Nullable(Of Boolean)
        Get
            Return _INACTIVE
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            Me._INACTIVE = value
        End Set
    End Property

    ''' <summary>
    ''' Like INACTIVE, it defaults to False instead of an empty Nullable.
    ''' </summary>
    Private _ALLOWVALIDATION As System.Nullable(Of Boolean) = False
    Public Property ALLOWVALIDATION() As System.Nullable(Of Boolean)
        Get
            Return _ALLOWVALIDATION
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            Me._ALLOWVALIDATION = value
        End Set
    End Property

    ''' <summary>
    ''' The enum is a value type, so this property always holds a number and is never Nothing. It
    ''' starts as Australia.
    ''' </summary>
    Private _VALIDATIONCOUNTRYCODE As VALIDATIONCOUNTRYCODEVALUES = VALIDATIONCOUNTRYCODEVALUES.Australia
    Public Property VALIDATIONCOUNTRYCODE() As VALIDATIONCOUNTRYCODEVALUES
        Get
            Return _VALIDATIONCOUNTRYCODE
        End Get
        Set(ByVal value As VALIDATIONCOUNTRYCODEVALUES)
            Me._VALIDATIONCOUNTRYCODE = value
        End Set
    End Property

    ''' <summary>
    ''' This label and the next three start with display defaults. The labels from DPCLABEL onward
    ''' have no initializer and stay Nothing until they are loaded or set.
    ''' </summary>
    Private _ADDRESSLABEL As String = "Address"
    Public Property ADDRESSLABEL() As String
        Get
            Return _ADDRESSLABEL
        End Get
        Set(ByVal value As String)
            Me._ADDRESSLABEL = value
        End Set
    End Property

    Private _CITYLABEL As String = "City"
    Public Property CITYLABEL() As String
        Get
            Return _CITYLABEL
        End Get
        Set(ByVal value As String)
            Me._CITYLABEL = value
        End Set
    End Property

    Private _REGIONLABEL As String = "Province"
    Public Property REGIONLABEL() As String
        Get
            Return _REGIONLABEL
        End Get
        Set(ByVal value As String)
            Me._REGIONLABEL = value
        End Set
    End Property

    Private _POSTCODELABEL As String = "Postcode"
    Public Property POSTCODELABEL() As String
        Get
            Return _POSTCODELABEL
        End Get
        Set(ByVal value As String)
            Me._POSTCODELABEL = value
        End Set
    End Property

    Private _DPCLABEL As String
    Public Property DPCLABEL() As String
        Get
            Return _DPCLABEL
        End Get
        Set(ByVal value As String)
            Me._DPCLABEL = value
        End Set
    End Property

    Private _CARTLABEL As String
    Public Property CARTLABEL() As String
        Get
            Return _CARTLABEL
        End Get
        Set(ByVal value As String)
            Me._CARTLABEL = value
        End Set
    End Property

    Private _LOTLABEL As String
    Public Property LOTLABEL() As String
        Get
            Return _LOTLABEL
        End Get
        Set(ByVal value As String)
            Me._LOTLABEL = value
        End Set
    End Property

    Private _COUNTYLABEL As String
    Public Property COUNTYLABEL() As String
        Get
            Return _COUNTYLABEL
        End Get
        Set(ByVal value As String)
            Me._COUNTYLABEL = value
        End Set
    End Property

    Private _CONGRESSIONALDISTRICTLABEL As String
    Public Property CONGRESSIONALDISTRICTLABEL() As String
        Get
            Return _CONGRESSIONALDISTRICTLABEL
        End Get
        Set(ByVal value As String)
            Me._CONGRESSIONALDISTRICTLABEL = value
        End Set
    End Property

    Private _STATEHOUSEDISTRICTLABEL As String
    Public Property STATEHOUSEDISTRICTLABEL() As String
        Get
            Return _STATEHOUSEDISTRICTLABEL
        End Get
        Set(ByVal value As String)
            Me._STATEHOUSEDISTRICTLABEL = value
        End Set
    End Property

    Private _STATESENATEDISTRICTLABEL As String
    Public Property STATESENATEDISTRICTLABEL() As String
        Get
            Return _STATESENATEDISTRICTLABEL
        End Get
        Set(ByVal value As String)
            Me._STATESENATEDISTRICTLABEL = value
        End Set
    End Property

    Private _LOCALPRECINCTLABEL As String
    Public Property LOCALPRECINCTLABEL() As String
        Get
            Return _LOCALPRECINCTLABEL
        End Get
        Set(ByVal value As String)
            Me._LOCALPRECINCTLABEL = value
        End Set
    End Property

    ''' <summary>
    ''' Starts at 0 rather than as no value. A successful load assigns a plain Byte, so after
    ''' loading the property still has a value.
    ''' </summary>
    Private _PHONEFORMATCODE As System.Nullable(Of Byte) = 0
    Public Property PHONEFORMATCODE() As System.Nullable(Of Byte)
        Get
            Return _PHONEFORMATCODE
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            Me._PHONEFORMATCODE = value
        End Set
    End Property

    Private _COUNTRYCODE As String
    Public Property COUNTRYCODE() As String
        Get
            Return _COUNTRYCODE
        End Get
        Set(ByVal value As String)
            Me._COUNTRYCODE = value
        End Set
    End Property

    Private _ISO3166 As String
    Public Property ISO3166() As String
        Get
            Return _ISO3166
        End Get
        Set(ByVal value As String)
            Me._ISO3166 = value
        End Set
    End Property

	'*
	'* Methods
	'*
	Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
		Get
			' Returns the spec id of CountryAddForm, so this data object and that form refer to
			' the same form spec.
			Return CountryAddForm.SpecId
		End Get
	End Property
	
	''' <summary>
	''' Builds a fresh item on every call, so changing the returned item does not touch this object,
	''' and each call reflects the current property values.
	''' </summary>
	Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
		Return BuildDataFormItemForSave
	End Function

    ''' <summary>
    ''' Copies each named field from the item into its property, in declaration order. A property
    ''' changes only when TryGetValueForPropertyAssignment returns True. Fields the item leaves out
    ''' therefore keep their current values, so loading a second item merges into the first rather
    ''' than replacing it.
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
		' Nothing means there is no data. Returning here leaves every property untouched.
		If dfi Is Nothing Then
			Return
		End If
		
        Dim value = Nothing
        Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
		
		Dim strValue As String = Nothing
		Dim booleanValue As Boolean
		Dim guidValue As System.Guid
		Dim nullableDateTimeValue As System.Nullable(Of System.DateTime)
		Dim byteValue As Byte
		
		' Each holder is reset before its call, so a field never starts from the value read for
		' the previous field.
		strValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", strValue) Then
			Me.DESCRIPTION = strValue
		End If
		strValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("ABBREVIATION", strValue) Then
			Me.ABBREVIATION = strValue
		End If
		' Read as a plain Guid and then widened to a Nullable, so a successful read always gives
		' the property a value.
		guidValue = System.Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("COUNTRYADDRESSFORMATID", guidValue) Then
            Me.COUNTRYADDRESSFORMATID = CType(guidValue, System.Nullable(Of System.Guid))
		End If
		booleanValue = False
        If dfi.TryGetValueForPropertyAssignment("INACTIVE", booleanValue) Then
            Me.INACTIVE = CType(booleanValue, System.Nullable(Of Boolean))
		End If
		booleanValue = False
        If dfi.TryGetValueForPropertyAssignment("ALLOWVALIDATION", booleanValue) Then
            Me.ALLOWVALIDATION = CType(booleanValue, System.Nullable(Of Boolean))
		End If
		' The code arrives as a Byte and is cast to the enum: a stored 4 becomes United_States,
		' and a stored 1 becomes Australia. CType does not check the number against the enum, so a
		' byte outside 1 to 5 is kept as an unnamed enum value.
		byteValue = 0
        If dfi.TryGetValueForPropertyAssignment("VALIDATIONCOUNTRYCODE", byteValue) Then
            Me.VALIDATIONCOUNTRYCODE = CType(byteValue, VALIDATIONCOUNTRYCODEVALUES)
		End If
		strValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("ADDRESSLABEL", strValue) Then
			Me.ADDRESSLABEL = strValue
		End If
		strValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("CITYLABEL", strValue) Then
			Me.CITYLABEL = strValue
		End If
		strValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("REGIONLABEL", strValue) Then
			Me.REGIONLABEL = strValue
		End If
		strValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("POSTCODELABEL", strValue) Then
			Me.POSTCODELABEL = strValue
		End If
		strValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("DPCLABEL", strValue) Then
			Me.DPCLABEL = strValue
		End If
		strValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("CARTLABEL", strValue) Then
			Me.CARTLABEL = strValue
		End If
		strValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("LOTLABEL", strValue) Then
			Me.LOTLABEL = strValue
		End If
		strValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("COUNTYLABEL", strValue) Then
			Me.COUNTYLABEL = strValue
		End If
		strValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("CONGRESSIONALDISTRICTLABEL", strValue) Then
			Me.CONGRESSIONALDISTRICTLABEL = strValue
		End If
		strValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("STATEHOUSEDISTRICTLABEL", strValue) Then
			Me.STATEHOUSEDISTRICTLABEL = strValue
		End If
		strValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("STATESENATEDISTRICTLABEL", strValue) Then
			Me.STATESENATEDISTRICTLABEL = strValue
		End If
		strValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("LOCALPRECINCTLABEL", strValue) Then
			Me.LOCALPRECINCTLABEL = strValue
		End If
		' Reuses the Byte holder from VALIDATIONCOUNTRYCODE and resets it to 0 first, so that
		' field's code does not carry over.
		byteValue = 0
        If dfi.TryGetValueForPropertyAssignment("PHONEFORMATCODE", byteValue) Then
            Me.PHONEFORMATCODE = CType(byteValue, System.Nullable(Of Byte))
		End If
		strValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("COUNTRYCODE", strValue) Then
			Me.COUNTRYCODE = strValue
		End If
		strValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("ISO3166", strValue) Then
			Me.ISO3166 = strValue
		End If

	End Sub

	''' <summary>
	''' Writes every property under its field name. Because value is declared without a type, it is
	''' an Object, and each property is boxed: a Nothing string or an empty Nullable reaches
	''' SetValueIfNotNull as Nothing.
	''' </summary>
	Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
		Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
		Dim value = Nothing
		value = Me.DESCRIPTION
		dfi.SetValueIfNotNull("DESCRIPTION", value)
		value = Me.ABBREVIATION
		dfi.SetValueIfNotNull("ABBREVIATION", value)
		value = Me.COUNTRYADDRESSFORMATID
		dfi.SetValueIfNotNull("COUNTRYADDRESSFORMATID", value)
		value = Me.INACTIVE
		dfi.SetValueIfNotNull("INACTIVE", value)
		value = Me.ALLOWVALIDATION
		dfi.SetValueIfNotNull("ALLOWVALIDATION", value)
		' This is the one value in the list that can never be Nothing, because the enum is a value
		' type and boxes to its number.
		value = Me.VALIDATIONCOUNTRYCODE
		dfi.SetValueIfNotNull("VALIDATIONCOUNTRYCODE", value)
		value = Me.ADDRESSLABEL
		dfi.SetValueIfNotNull("ADDRESSLABEL", value)
		value = Me.CITYLABEL
		dfi.SetValueIfNotNull("CITYLABEL", value)
		value = Me.REGIONLABEL
		dfi.SetValueIfNotNull("REGIONLABEL", value)
		value = Me.POSTCODELABEL
		dfi.SetValueIfNotNull("POSTCODELABEL", value)
		value = Me.DPCLABEL
		dfi.SetValueIfNotNull("DPCLABEL", value)
		value = Me.CARTLABEL
		dfi.SetValueIfNotNull("CARTLABEL", value)
		value = Me.LOTLABEL
		dfi.SetValueIfNotNull("LOTLABEL", value)
		value = Me.COUNTYLABEL
		dfi.SetValueIfNotNull("COUNTYLABEL", value)
		value = Me.CONGRESSIONALDISTRICTLABEL
		dfi.SetValueIfNotNull("CONGRESSIONALDISTRICTLABEL", value)
		value = Me.STATEHOUSEDISTRICTLABEL
		dfi.SetValueIfNotNull("STATEHOUSEDISTRICTLABEL", value)
		value = Me.STATESENATEDISTRICTLABEL
		dfi.SetValueIfNotNull("STATESENATEDISTRICTLABEL", value)
		value = Me.LOCALPRECINCTLABEL
		dfi.SetValueIfNotNull("LOCALPRECINCTLABEL", value)
        value = Me.PHONEFORMATCODE
		dfi.SetValueIfNotNull("PHONEFORMATCODE", value)
		value = Me.COUNTRYCODE
		dfi.SetValueIfNotNull("COUNTRYCODE", value)
		value = Me.ISO3166
		dfi.SetValueIfNotNull("ISO3166", value)

		Return dfi
	End Function
	
	''' <summary>
	''' Routes the base class's item-loading entry point to SetValues, so loading through the base
	''' type behaves the same as the constructors.
	''' </summary>
	Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
		SetValues(dataFormItem)
	End Sub
	
	'*
	'* Public Enums
	'*
	Public Enum VALIDATIONCOUNTRYCODEVALUES As Integer
		''' <summary>
		''' These numbers are the Byte values stored for VALIDATIONCOUNTRYCODE. Renumbering a member
		''' changes how existing stored codes are read back.
		''' </summary>
		Australia = 1
		Canada = 2
		United_Kingdom = 3
		United_States = 4
		New_Zealand = 5
	End Enum

End Class
End Namespace

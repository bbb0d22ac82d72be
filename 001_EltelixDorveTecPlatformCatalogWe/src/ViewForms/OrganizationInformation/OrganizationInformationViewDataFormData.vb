Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace ViewForms.OrganizationInformation
''' <summary>
''' Generated class which represents the Organization Information view and is used to transfer Organization Information view data.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class OrganizationInformationViewDataFormData
	Inherits ViewFormData

	''' <summary>
	''' All fields are strings and stay Nothing until SetValues finds them in a reply.
	''' </summary>
	Private _NAME As String
	Private _ADDRESSBLOCK As String
	Private _CITY As String
	Private _STATE As String
	Private _POSTCODE As String
	Private _PHONENUMBER As String
	Private _WEBADDRESS As String
	Private _EIN As String

	''' <summary>
	''' Gets or sets the view field value.
	''' </summary>
	Public Property NAME() As String
		Get
			Return Me._NAME
		End Get
		Set(ByVal Value As String)
			Me._NAME = Value
		End Set
	End Property

	''' <summary>
	''' Gets or sets the view field value.
	''' </summary>
	Public Property ADDRESSBLOCK() As String
		Get
			Return Me._ADDRESSBLOCK
		End Get
		Set(ByVal Value As String)
			Me._ADDRESSBLOCK = Value
		End Set
	End Property

	''' <summary>
	''' Gets or sets the view field value.
	''' </summary>
	Public Property CITY() As String
		Get
			Return Me._CITY
		End Get
		Set(ByVal Value As String)
			Me._CITY = Value
		End Set
	End Property

	''' <summary>
	''' Gets or sets the view field value.
	''' </summary>
	Public Property [STATE]() As String
		Get
			Return Me._STATE
		End Get
		Set(ByVal Value As String)
			Me._STATE = Value
		End Set
	End Property

	''' <summary>
	''' Gets or sets the view field value.
	''' </summary>
	Public Property POSTCODE() As String
		Get
			Return Me._POSTCODE
		End Get
		Set(ByVal Value As String)
			Me._POSTCODE = Value
		End Set
	End Property

	''' <summary>
	''' Gets or sets the view field value.
	''' </summary>
	Public Property PHONENUMBER() As String
		Get
			Return Me._PHONENUMBER
		End Get
		Set(ByVal Value As String)
			Me._PHONENUMBER = Value
		End Set
	End Property

	''' <summary>
	''' Gets or sets the view field value.
	''' </summary>
	Public Property WEBADDRESS() As String
		Get
			Return Me._WEBADDRESS
		End Get
		Set(ByVal Value As String)
			Me._WEBADDRESS = Value
		End Set
	End Property

	''' <summary>
	''' Gets or sets the view field value.
	''' </summary>
	Public Property EIN() As String
		Get
			Return Me._EIN
		End Get
		Set(ByVal Value As String)
			Me._EIN = Value
		End Set
	End Property

	''' <summary>
	''' Initializes a new instance of the OrganizationInformationViewDataFormData class.
	''' </summary>
	Public Sub New()
		MyBase.New()
	End Sub

	''' <summary>
	''' Initializes a new instance of the OrganizationInformationViewDataFormData class based on the specified DataFormLoadReply.
	''' </summary>
	''' <param name="reply">Supplies DataFormItem contents to initialize the new object.</param>
	Public Sub New(reply As DataFormLoadReply)
		MyBase.New()
		' A reply of Nothing, or one without a DataFormItem, leaves every property at Nothing
		' instead of throwing.
		If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
			SetValues(reply.DataFormItem)
		End If

	End Sub

	''' <summary>
	''' Initializes a new instance of the OrganizationInformationViewDataFormData class based on the specified DataFormItem xml.
	''' </summary>
	''' <param name="dataFormItemXml">Supplies DataFormItem xml to initialize the new object.</param>
	Public Sub New(dataFormItemXml As String)
		' There is no Nothing check here; the XML string goes straight to the base class.
		MyBase.SetValuesFromDataFormItem(dataFormItemXml)
	End Sub

	''' <summary>
	''' Returns the unique ID for the related view.
	''' </summary>
	Public Overrides ReadOnly Property DataFormInstanceID() As Guid
		Get
			' Returns OrganizationInformationViewDataForm.SpecId, so this object and its loader
			' always name the same view.
			Return OrganizationInformationViewDataForm.SpecId
		End Get
	End Property

	''' <summary>
	''' Sets property values as appropriate based on the contents of the specified DataFormItem.
	''' </summary>
	''' <param name="dfi">Supplies DataFormItem to set values from.</param>
	Friend Sub SetValues(dfi As DataFormItem)

		Dim obj As Object = Nothing
		Dim fv As DataFormFieldValue = Nothing
		Dim tmpNAME As String
		Dim tmpADDRESSBLOCK As String
		Dim tmpCITY As String
		Dim tmpSTATE As String
		Dim tmpPOSTCODE As String
		Dim tmpPHONENUMBER As String
		Dim tmpWEBADDRESS As String
		Dim tmpEIN As String

		' Each field is assigned only when its lookup succeeds. A field absent from the item keeps
		' the property's previous value, so loading into a used object can leave old values in
		' place.
		tmpNAME = Nothing
		If dfi.TryGetValueForPropertyAssignment("NAME", tmpNAME) Then
			NAME = tmpNAME
		End If

		tmpADDRESSBLOCK = Nothing
		If dfi.TryGetValueForPropertyAssignment("ADDRESSBLOCK", tmpADDRESSBLOCK) Then
			ADDRESSBLOCK = tmpADDRESSBLOCK
		End If

		tmpCITY = Nothing
		If dfi.TryGetValueForPropertyAssignment("CITY", tmpCITY) Then
			CITY = tmpCITY
		End If

		tmpSTATE = Nothing
		If dfi.TryGetValueForPropertyAssignment("STATE", tmpSTATE) Then
			[STATE] = tmpSTATE
		End If

		tmpPOSTCODE = Nothing
		If dfi.TryGetValueForPropertyAssignment("POSTCODE", tmpPOSTCODE) Then
			POSTCODE = tmpPOSTCODE
		End If

		tmpPHONENUMBER = Nothing
		If dfi.TryGetValueForPropertyAssignment("PHONENUMBER", tmpPHONENUMBER) Then
			PHONENUMBER = tmpPHONENUMBER
		End If

		tmpWEBADDRESS = Nothing
		If dfi.TryGetValueForPropertyAssignment("WEBADDRESS", tmpWEBADDRESS) Then
			WEBADDRESS = tmpWEBADDRESS
		End If

		tmpEIN = Nothing
		If dfi.TryGetValueForPropertyAssignment("EIN", tmpEIN) Then
			EIN = tmpEIN
		End If

	End Sub

	''' <summary>
	''' Copies values from the DataFormItem into this class.
	''' </summary>
	''' <param name="dataFormItem">The DataFormItem to copy values from.</param>
	Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As DataFormItem)
		' Delegates to SetValues so the field mapping exists once, shared with the reply
		' constructor.
		SetValues(dataFormItem)
	End Sub

End Class

End Namespace

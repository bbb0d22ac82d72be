' Loads the email address view form and converts the reply into EmailAddressViewFormData.
' EmailAddressViewForm creates a request for the form named by SpecId, sets the record ID and has
' DataFormServices.GetFormData return the typed object. SetValues copies string, Boolean and date
' fields through TryGetValueForPropertyAssignment, and it decodes ORIGINCODE by hand into the
' ORIGINCODEVALUES enum. Fields missing from the reply leave their properties at their defaults.
#Region "Namespaces"

Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.Server

#End Region

Namespace ViewForms.EmailAddress


''' <summary>
''' Static-only helper: the private constructor blocks instances, and requests from CreateRequest
''' all carry _specId.
''' </summary>
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class EmailAddressViewForm
	Public Shared ReadOnly Property SpecId() As Guid
		Get
			Return _specId
		End Get
	End Property
	''' <summary>
	''' Shared ReadOnly, so only an initializer or Shared constructor can assign it;
	''' DataFormInstanceID on the data class returns the same value.
	''' </summary>
	Private Shared ReadOnly _specId As Guid
	Private Sub New()
	End Sub
	Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
		Return WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
	End Function
	''' <summary>
	''' Validates the record ID with DataFormServices.ValidateRecordId before building the request,
	''' then delegates to the request overload.
	''' </summary>
	Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As EmailAddressViewFormData
		DataFormServices.ValidateRecordId(recordId)
		Dim request As DataFormLoadRequest = CreateRequest(provider)
		request.RecordID = recordId
		Return LoadData(provider, request)
	End Function
	''' <summary>
	''' Accepts a prepared request, for example one from CreateRequest with extra settings, and
	''' returns the reply as EmailAddressViewFormData.
	''' </summary>
	Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As EmailAddressViewFormData
		Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of EmailAddressViewFormData)(provider, request)
	End Function
End Class
''' <summary>
''' Used to set values from and get values from datalists and data forms.
''' </summary>
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class EmailAddressViewFormData
	Inherits Eltelix.DorveTec.WebAPI.ViewFormData
	#Region "Form Field Properties"

	''' <summary>
	''' Email Address Type
	''' </summary>
	Public Property EMAILADDRESSTYPECODE() As String
		Get
			Return _EMAILADDRESSTYPECODE
		End Get
		Set(ByVal value As String)
			_EMAILADDRESSTYPECODE = value
		End Set
	End Property
	Private _EMAILADDRESSTYPECODE As String = Nothing
	''' <summary>
	''' Email Address
	''' </summary>
	Public Property EMAILADDRESS() As String
		Get
			Return _EMAILADDRESS
		End Get
		Set(ByVal value As String)
			_EMAILADDRESS = value
		End Set
	End Property
	Private _EMAILADDRESS As String = Nothing
	''' <summary>
	''' Primary Email Address
	''' </summary>
	Public Property PRIMARY() As System.Nullable(Of Boolean)
		Get
			Return _PRIMARY
		End Get
		Set(ByVal value As System.Nullable(Of Boolean))
			_PRIMARY = value
		End Set
	End Property
	Private _PRIMARY As System.Nullable(Of Boolean) = Nothing
	''' <summary>
	''' Do Not Email
	''' </summary>
	Public Property DONOTEMAIL() As System.Nullable(Of Boolean)
		Get
			Return _DONOTEMAIL
		End Get
		Set(ByVal value As System.Nullable(Of Boolean))
			_DONOTEMAIL = value
		End Set
	End Property
	Private _DONOTEMAIL As System.Nullable(Of Boolean) = Nothing
	''' <summary>
	''' Bounced Email
	''' </summary>
	Public Property BOUNCEDEMAIL() As System.Nullable(Of Boolean)
		Get
			Return _BOUNCEDEMAIL
		End Get
		Set(ByVal value As System.Nullable(Of Boolean))
			_BOUNCEDEMAIL = value
		End Set
	End Property
	Private _BOUNCEDEMAIL As System.Nullable(Of Boolean) = Nothing
	''' <summary>
	''' Information Source
	''' </summary>
	Public Property INFOSOURCECODE() As String
		Get
			Return _INFOSOURCECODE
		End Get
		Set(ByVal value As String)
			_INFOSOURCECODE = value
		End Set
	End Property
	Private _INFOSOURCECODE As String = Nothing
	''' <summary>
	''' Details
	''' </summary>
	Public Property INFOSOURCECOMMENTS() As String
		Get
			Return _INFOSOURCECOMMENTS
		End Get
		Set(ByVal value As String)
			_INFOSOURCECOMMENTS = value
		End Set
	End Property
	Private _INFOSOURCECOMMENTS As String = Nothing
	''' <summary>
	''' Is Contact
	''' </summary>
	Public Property ISCONTACT() As System.Nullable(Of Boolean)
		Get
			Return _ISCONTACT
		End Get
		Set(ByVal value As System.Nullable(Of Boolean))
			_ISCONTACT = value
		End Set
	End Property
	Private _ISCONTACT As System.Nullable(Of Boolean) = Nothing
	''' <summary>
	''' Organization name
	''' </summary>
	Public Property ORGNAME() As String
		Get
			Return _ORGNAME
		End Get
		Set(ByVal value As String)
			_ORGNAME = value
		End Set
	End Property
	Private _ORGNAME As String = Nothing
	''' <summary>
	''' Job Position
	''' </summary>
	Public Property JOBPOSITION() As String
		Get
			Return _JOBPOSITION
		End Get
		Set(ByVal value As String)
			_JOBPOSITION = value
		End Set
	End Property
	Private _JOBPOSITION As String = Nothing
	''' <summary>
	''' Job Department
	''' </summary>
	Public Property JOBDEPARTMENT() As String
		Get
			Return _JOBDEPARTMENT
		End Get
		Set(ByVal value As String)
			_JOBDEPARTMENT = value
		End Set
	End Property
	Private _JOBDEPARTMENT As String = Nothing
	''' <summary>
	''' Job Division
	''' </summary>
	Public Property JOBDIVISION() As String
		Get
			Return _JOBDIVISION
		End Get
		Set(ByVal value As String)
			_JOBDIVISION = value
		End Set
	End Property
	Private _JOBDIVISION As String = Nothing
	''' <summary>
	''' Not Nullable, unlike the other flags. The backing field's Nothing is the enum's zero value,
	''' User, so a missing ORIGINCODE cannot be told apart from an explicit User.
	''' </summary>
	Public Property ORIGINCODE() As ORIGINCODEVALUES
		Get
			Return _ORIGINCODE
		End Get
		Set(ByVal value As ORIGINCODEVALUES)
			_ORIGINCODE = value
		End Set
	End Property
	Private _ORIGINCODE As ORIGINCODEVALUES = Nothing
	''' <summary>
	''' Integer-backed, so SetValues can cast raw integers straight to it; 0 maps to User and 1 maps
	''' to Web_Forms.
	''' </summary>
	Public Enum ORIGINCODEVALUES As Integer
		User = 0
		Web_Forms = 1
	End Enum

	''' <summary>
	''' Start Date
	''' </summary>
	Public Property STARTDATE() As System.Nullable(Of DateTime)
		Get
			Return _STARTDATE
		End Get
		Set(ByVal value As System.Nullable(Of DateTime))
			_STARTDATE = value
		End Set
	End Property
	Private _STARTDATE As System.Nullable(Of DateTime) = Nothing
	''' <summary>
	''' End Date
	''' </summary>
	Public Property ENDDATE() As System.Nullable(Of DateTime)
		Get
			Return _ENDDATE
		End Get
		Set(ByVal value As System.Nullable(Of DateTime))
			_ENDDATE = value
		End Set
	End Property
	Private _ENDDATE As System.Nullable(Of DateTime) = Nothing
	''' <summary>
	''' Date Added
	''' </summary>
	Public Property DATEADDED() As System.Nullable(Of DateTime)
		Get
			Return _DATEADDED
		End Get
		Set(ByVal value As System.Nullable(Of DateTime))
			_DATEADDED = value
		End Set
	End Property
	Private _DATEADDED As System.Nullable(Of DateTime) = Nothing

	#End Region

	#Region "Constructors"

	Public Sub New()
		MyBase.New()
	End Sub

	''' <summary>
	''' A Nothing reply, or a reply without a DataFormItem, leaves every property at its default
	''' instead of throwing.
	''' </summary>
	Public Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply)
		MyBase.New()
		If (Not reply Is Nothing) AndAlso (Not reply.DataFormItem Is Nothing) Then
			Me.SetValues(reply.DataFormItem)
		End If
	End Sub

	''' <summary>
	''' Overload resolution routes the XML text to the base ViewFormData string overload of
	''' SetValuesFromDataFormItem, because the override here takes a DataFormItem.
	''' </summary>
	Public Sub New(ByVal dataFormItemXml As String)
		MyBase.New()
		Me.SetValuesFromDataFormItem(dataFormItemXml)
	End Sub

	#End Region

	#Region "DataForm Instance Identifier"

	''' <summary>
	''' Identifies which form definition this data belongs to, matching EmailAddressViewForm.SpecId.
	''' </summary>
	Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
		Get
			Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.EmailAddress.EmailAddressViewForm.SpecId
		End Get
	End Property

	#End Region

	#Region "SetValues overloads"

	''' <summary>
	''' Each property is assigned only when its lookup reports a value, so a missing field leaves
	''' the property unchanged. Boolean lookups fill Nullable properties, so a found DONOTEMAIL of
	''' False is stored as False, not Nothing.
	''' </summary>
	Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
		Dim booleanValue As Boolean
		Dim nonNullableDateValue As System.Nullable(Of DateTime)
		Dim theValue As Object = Nothing
		Dim field As DataFormFieldValue = Nothing
		Dim stringValue As String = Nothing
		stringValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("EMAILADDRESSTYPECODE", stringValue) Then
			Me.EMAILADDRESSTYPECODE = stringValue
		End If
		stringValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("EMAILADDRESS", stringValue) Then
			Me.EMAILADDRESS = stringValue
		End If
		' Resetting to Nothing, which is False for a Boolean, before each lookup keeps an earlier
		' flag from being written to the next property.
		booleanValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("PRIMARY", booleanValue) Then
			Me.PRIMARY = booleanValue
		End If
		booleanValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("DONOTEMAIL", booleanValue) Then
			Me.DONOTEMAIL = booleanValue
		End If
		booleanValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("BOUNCEDEMAIL", booleanValue) Then
			Me.BOUNCEDEMAIL = booleanValue
		End If
		stringValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("INFOSOURCECODE", stringValue) Then
			Me.INFOSOURCECODE = stringValue
		End If
		stringValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("INFOSOURCECOMMENTS", stringValue) Then
			Me.INFOSOURCECOMMENTS = stringValue
		End If
		booleanValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("ISCONTACT", booleanValue) Then
			Me.ISCONTACT = booleanValue
		End If
		stringValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("ORGNAME", stringValue) Then
			Me.ORGNAME = stringValue
		End If
		stringValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("JOBPOSITION", stringValue) Then
			Me.JOBPOSITION = stringValue
		End If
		stringValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("JOBDEPARTMENT", stringValue) Then
			Me.JOBDEPARTMENT = stringValue
		End If
		stringValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("JOBDIVISION", stringValue) Then
			Me.JOBDIVISION = stringValue
		End If
		theValue = Nothing
		field = Nothing
		' ORIGINCODE skips TryGetValueForPropertyAssignment and reads the raw field value. Nothing
		' or DBNull leaves the property at its default, and the next branch depends on whether the
		' value arrived as text or as a number.
		If dfi.TryGetValue("ORIGINCODE", field) Then
			If Not field Is Nothing Then
				theValue = field.Value
				If theValue IsNot Nothing AndAlso theValue IsNot System.DBNull.Value Then
					If TypeOf theValue Is System.String Then
						' Text such as "1" goes through DataListStringValueToInt to give 1, which
						' is cast to Web_Forms. The enum cast does not check range, so an unlisted
						' number such as 5 is stored as an unnamed ORIGINCODEVALUES.
						Me.ORIGINCODE = CType(DataListUtility.DataListStringValueToInt(CType(theValue, System.String)), ORIGINCODEVALUES)
					Else
						' A non-string value is treated as a boxed Int32, unboxed, and then cast
						' to the enum in the same way.
						Me.ORIGINCODE = CType(CType(theValue, Int32), ORIGINCODEVALUES)
					End If
				End If
			End If
		End If
		' The three date fields share one Nullable(Of DateTime) local, and each property is
		' assigned only when its lookup succeeds.
		Dim nullableDateValue As System.Nullable(Of DateTime) = Nothing
		If dfi.TryGetValueForPropertyAssignment("STARTDATE", nullableDateValue) Then
			Me.STARTDATE = nullableDateValue
		End If
		' ENDDATE is written only when the lookup for its own field succeeds.
		If dfi.TryGetValueForPropertyAssignment("ENDDATE", nullableDateValue) Then
			Me.ENDDATE = nullableDateValue
		End If
		If dfi.TryGetValueForPropertyAssignment("DATEADDED", nullableDateValue) Then
			Me.DATEADDED = nullableDateValue
		End If
	End Sub

	''' <summary>
	''' Public entry point for a parsed DataFormItem; it forwards to SetValues.
	''' </summary>
	Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
		Me.SetValues(dataFormItem)
	End Sub

	#End Region
End Class
End Namespace

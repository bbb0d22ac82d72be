' Holds the field values of a data form that edits a constituent batch row's primary business
' address, and converts them to and from the DataFormItem key/value structure the web API
' exchanges. Values come in through the constructors or SetValuesFromDataFormItem, which all route
' through SetValues. They go out through ToDataFormItem, which builds a new item from the current
' properties. A companion class maps the row form's organization and gender enums to display
' strings and back. A static loader class creates load requests for the row form from its spec ID
' and returns typed ConstituentBatchRowEditFormData.
Option Explicit On
Option Strict On

Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.ConstituentBatchRow

	''' <summary>
	''' Class that represents the data of the Constituent Batch Primary Business Address Validation - Edit data form.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentBatchPrimaryBusinessAddressValidationEditDataFormData
		Inherits EditFormData

		''' <summary>
		'''  Creates a new Constituent Batch Primary Business Address Validation - Edit data form data presentation class instance.
		''' </summary>
		Public Sub New()
			' No record ID is passed to the base class, so an instance built this way is not tied
			' to any record until a caller supplies one.
			MyBase.New(Nothing)
		End Sub

		''' <summary>
		''' Creates a new instance of the ConstituentBatchPrimaryBusinessAddressValidationEditDataFormData class from a ServiceProxy.DataFormLoadReply and ServiceProxy.DataFormLoadRequest object
		''' </summary>
		''' <param name="reply"></param>
		''' <param name="request"></param>
		''' <remarks></remarks>
		Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply,
		ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)

			' The record ID is read from the request before any null check, so request must not be
			' Nothing or this line throws NullReferenceException.
			MyBase.New(request.RecordID)

			' A missing reply or an empty DataFormItem leaves every property at its default of
			' Nothing instead of failing the load.
			If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
				SetValues(reply.DataFormItem)
			End If
		End Sub

		''' <summary>
		''' Creates a new instance of the ConstituentBatchPrimaryBusinessAddressValidationEditDataFormData class from a DataFormItem object
		''' </summary>
		''' <param name="dfi"></param>
		''' <remarks></remarks>
		Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			' A Nothing item produces an instance whose properties are all Nothing.
			If dfi IsNot Nothing Then
				SetValues(dfi)
			End If
		End Sub

		''' <summary>
		''' Creates a new instance of the ConstituentBatchPrimaryBusinessAddressValidationEditDataFormData class from a DataFormItem XML string
		''' </summary>
		''' <param name="dataFormItemXml"></param>
		''' <remarks></remarks>
		Public Sub New(ByVal dataFormItemXml As String)
			' The XML string goes to the String overload of SetValuesFromDataFormItem inherited
			' from the base class, since this class overrides only the DataFormItem overload.
			Me.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub

		''' <summary>
		''' Nothing here means no country is selected, and BuildDataFormItemForSave then leaves the
		''' key out of the saved item.
		''' </summary>
		Private _PRIMARYBUSINESS_ADDRESS_COUNTRYID As Nullable(Of System.Guid)

		Public Property PRIMARYBUSINESS_ADDRESS_COUNTRYID() As Nullable(Of System.Guid)
			Get
				Return _PRIMARYBUSINESS_ADDRESS_COUNTRYID
			End Get
			Set(ByVal value As Nullable(Of System.Guid))
				_PRIMARYBUSINESS_ADDRESS_COUNTRYID = value
			End Set
		End Property

		''' <summary>
		''' Free-text street lines for the address, kept as one string.
		''' </summary>
		Private _PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK As String

		Public Property PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK() As String
			Get
				Return _PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK
			End Get
			Set(ByVal value As String)
				_PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK = value
			End Set
		End Property

		Private _PRIMARYBUSINESS_ADDRESS_CITY As String

		Public Property PRIMARYBUSINESS_ADDRESS_CITY() As String
			Get
				Return _PRIMARYBUSINESS_ADDRESS_CITY
			End Get
			Set(ByVal value As String)
				_PRIMARYBUSINESS_ADDRESS_CITY = value
			End Set
		End Property

		''' <summary>
		''' Nullable for the same reason as the country ID: an unset state stays distinct from any
		''' real Guid.
		''' </summary>
		Private _PRIMARYBUSINESS_ADDRESS_STATEID As Nullable(Of System.Guid)

		Public Property PRIMARYBUSINESS_ADDRESS_STATEID() As Nullable(Of System.Guid)
			Get
				Return _PRIMARYBUSINESS_ADDRESS_STATEID
			End Get
			Set(ByVal value As Nullable(Of System.Guid))
				_PRIMARYBUSINESS_ADDRESS_STATEID = value
			End Set
		End Property

		Private _PRIMARYBUSINESS_ADDRESS_POSTCODE As String

		Public Property PRIMARYBUSINESS_ADDRESS_POSTCODE() As String
			Get
				Return _PRIMARYBUSINESS_ADDRESS_POSTCODE
			End Get
			Set(ByVal value As String)
				_PRIMARYBUSINESS_ADDRESS_POSTCODE = value
			End Set
		End Property

		Private _PRIMARYBUSINESS_ADDRESS_CART As String

		Public Property PRIMARYBUSINESS_ADDRESS_CART() As String
			Get
				Return _PRIMARYBUSINESS_ADDRESS_CART
			End Get
			Set(ByVal value As String)
				_PRIMARYBUSINESS_ADDRESS_CART = value
			End Set
		End Property

		Private _PRIMARYBUSINESS_ADDRESS_DPC As String

		Public Property PRIMARYBUSINESS_ADDRESS_DPC() As String
			Get
				Return _PRIMARYBUSINESS_ADDRESS_DPC
			End Get
			Set(ByVal value As String)
				_PRIMARYBUSINESS_ADDRESS_DPC = value
			End Set
		End Property

		Private _PRIMARYBUSINESS_ADDRESS_LOT As String

		Public Property PRIMARYBUSINESS_ADDRESS_LOT() As String
			Get
				Return _PRIMARYBUSINESS_ADDRESS_LOT
			End Get
			Set(ByVal value As String)
				_PRIMARYBUSINESS_ADDRESS_LOT = value
			End Set
		End Property

		''' <summary>
		'''	References the instance of the Constituent Batch Primary Business Address Validation - Edit data form.
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
			Get
				' Ties this data class to its form by returning the spec ID of the matching form
				' class, so save calls address the right form instance.
				Return ConstituentBatchPrimaryBusinessAddressValidationEditDataForm.SpecId
			End Get
		End Property

		''' <summary>
		'''	Returns a DataFormItem object that represents the current values of the ConstituentBatchPrimaryBusinessAddressValidationEditDataFormData instance.
		''' </summary>
		''' <returns>DataFormItem object.</returns>
		Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			' Save always goes through the same field mapping as BuildDataFormItemForSave, so a
			' new field needs adding there only once.
			Return BuildDataFormItemForSave()
		End Function

		''' <summary>
		'''	Useds for setting values from a DataFormItem object.
		''' </summary>
		''' <param name="dfi">The DataFormItem object containing source values.</param>
		Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)

			Dim oValue As Object = Nothing
			Dim dff As DataFormFieldValue = Nothing
			Dim strVal As String = Nothing
			Dim jsDateVal As Nullable(Of DateTime)

			' One Guid buffer serves both Guid lookups and is reset before the second lookup, so
			' each lookup starts from Guid.Empty.
			Dim blnGuidValue As Guid = Guid.Empty

			' Properties are assigned only when the key is found. A missing key leaves the current
			' value in place, so SetValues merges into the object rather than clearing it. For
			' example, an item holding only CITY changes CITY and leaves COUNTRYID as it was.
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_COUNTRYID", blnGuidValue) Then
				Me.PRIMARYBUSINESS_ADDRESS_COUNTRYID = blnGuidValue
			End If
			' Cleared before each string lookup so a value from the previous field cannot carry
			' over.
			strVal = Nothing
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK", strVal) Then
				Me.PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK = strVal
			End If
			strVal = Nothing
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_CITY", strVal) Then
				Me.PRIMARYBUSINESS_ADDRESS_CITY = strVal
			End If
			blnGuidValue = Guid.Empty

			' A successful lookup wraps the Guid in the Nullable, so HasValue becomes True even
			' when the stored Guid is Guid.Empty.
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_STATEID", blnGuidValue) Then
				Me.PRIMARYBUSINESS_ADDRESS_STATEID = blnGuidValue
			End If
			strVal = Nothing
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_POSTCODE", strVal) Then
				Me.PRIMARYBUSINESS_ADDRESS_POSTCODE = strVal
			End If
			strVal = Nothing
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_CART", strVal) Then
				Me.PRIMARYBUSINESS_ADDRESS_CART = strVal
			End If
			strVal = Nothing
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_DPC", strVal) Then
				Me.PRIMARYBUSINESS_ADDRESS_DPC = strVal
			End If
			strVal = Nothing
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_LOT", strVal) Then
				Me.PRIMARYBUSINESS_ADDRESS_LOT = strVal
			End If

		End Sub

		''' <summary>
		'''	Builds a DataFormItem object for saving.
		''' </summary>
		Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem

			' A new item is built on each call, so repeated saves share no state and later
			' property changes do not alter an item already returned.
			Dim dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()

			Dim oValue As Object = Nothing

			' PRIMARYBUSINESS_ADDRESS_COUNTRYID field
			oValue = Me.PRIMARYBUSINESS_ADDRESS_COUNTRYID
			' Assigning a Nullable(Of Guid) to Object boxes it. With no value the box is Nothing,
			' and with a value it is the plain Guid, so an unset country is passed as Nothing.
			dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_COUNTRYID", oValue)

			' PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK field
			oValue = Me.PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK
			' Strings are passed as they are, so Nothing and String.Empty stay distinct values
			' when handed to SetValueIfNotNull.
			dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK", oValue)

			' PRIMARYBUSINESS_ADDRESS_CITY field
			oValue = Me.PRIMARYBUSINESS_ADDRESS_CITY
			dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_CITY", oValue)

			' PRIMARYBUSINESS_ADDRESS_STATEID field
			oValue = Me.PRIMARYBUSINESS_ADDRESS_STATEID
			dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_STATEID", oValue)

			' PRIMARYBUSINESS_ADDRESS_POSTCODE field
			oValue = Me.PRIMARYBUSINESS_ADDRESS_POSTCODE
			dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_POSTCODE", oValue)

			' PRIMARYBUSINESS_ADDRESS_CART field
			oValue = Me.PRIMARYBUSINESS_ADDRESS_CART
			dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_CART", oValue)

			' PRIMARYBUSINESS_ADDRESS_DPC field
			oValue = Me.PRIMARYBUSINESS_ADDRESS_DPC
			dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_DPC", oValue)

			' PRIMARYBUSINESS_ADDRESS_LOT field
			oValue = Me.PRIMARYBUSINESS_ADDRESS_LOT
			dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_LOT", oValue)

			' Keys appear in the same order as the properties, which mirrors the order SetValues
			' reads them.
			Return dfi
		End Function

		''' <summary>
		'''	Useds for setting values from a DataFormItem object.
		''' </summary>
		''' <param name="dataFormItem">The DataFormItem object containing source values.</param>
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			' Base-class code that works in DataFormItem objects reaches the same merge logic as
			' the constructors.
			Me.SetValues(dataFormItem)
		End Sub

	End Class

	''' <summary>
	''' Class that represents description IDs for dropdown fields on the Constituent Batch Row data form.
	''' </summary>
	Public NotInheritable Class ConstituentBatchRowEditFormCodes
		''' <summary>
		''' The private constructor allows no instances, so the class is used only through its
		''' shared lookup functions.
		''' </summary>
		Private Sub New()
		End Sub
		''' <summary>
		''' A new array is returned on each call, so a caller can change it without affecting later
		''' calls; index 0 is "Individual" and index 1 is "Organization".
		''' </summary>
		Public Shared Function ISORGANIZATIONVALUES_GetList() As String()
			Dim ary(1) As String
			ary(0) = "Individual"
			ary(1) = "Organization"
			Return ary
		End Function

		Public Shared Function ISORGANIZATIONVALUES_GetId(ByVal description As String) As ConstituentBatchRowEditFormData.ISORGANIZATIONVALUES
			' String Select Case uses binary comparison by default, so matching is exact and
			' case-sensitive. For example, "individual" falls to Case Else and throws.
			Select Case description
				Case "Individual"
					Return ConstituentBatchRowEditFormData.ISORGANIZATIONVALUES.Individual
				Case "Organization"
					Return ConstituentBatchRowEditFormData.ISORGANIZATIONVALUES.Organization
				Case Else
					Throw New ArgumentOutOfRangeException("description")
			End Select
		End Function

		''' <summary>
		''' An enum value with no matching case returns String.Empty instead of throwing, unlike the
		''' description-to-ID direction.
		''' </summary>
		Public Shared Function ISORGANIZATIONVALUES_GetDescription(ByVal id As ConstituentBatchRowEditFormData.ISORGANIZATIONVALUES) As String
			Select Case id
				Case ConstituentBatchRowEditFormData.ISORGANIZATIONVALUES.Individual
					Return "Individual"
				Case ConstituentBatchRowEditFormData.ISORGANIZATIONVALUES.Organization
					Return "Organization"
			End Select
			Return String.Empty
		End Function

		Public Shared Function GENDERCODEVALUES_GetList() As String()
			' Three slots, indices 0 to 2, in the order Unknown, Male, Female.
			Dim ary(2) As String
			ary(0) = "Unknown"
			ary(1) = "Male"
			ary(2) = "Female"
			Return ary
		End Function

		Public Shared Function GENDERCODEVALUES_GetId(ByVal description As String) As ConstituentBatchRowEditFormData.GENDERCODEVALUES
			' Only these three exact strings are accepted; any other string, including Nothing,
			' throws ArgumentOutOfRangeException.
			Select Case description
				Case "Unknown"
					Return ConstituentBatchRowEditFormData.GENDERCODEVALUES.Unknown
				Case "Male"
					Return ConstituentBatchRowEditFormData.GENDERCODEVALUES.Male
				Case "Female"
					Return ConstituentBatchRowEditFormData.GENDERCODEVALUES.Female
				Case Else
					Throw New ArgumentOutOfRangeException("description")
			End Select
		End Function

		''' <summary>
		''' Casting an undefined integer to the enum still reaches this function, and it then falls
		''' through to String.Empty.
		''' </summary>
		Public Shared Function GENDERCODEVALUES_GetDescription(ByVal id As ConstituentBatchRowEditFormData.GENDERCODEVALUES) As String
			Select Case id
				Case ConstituentBatchRowEditFormData.GENDERCODEVALUES.Unknown
					Return "Unknown"
				Case ConstituentBatchRowEditFormData.GENDERCODEVALUES.Male
					Return "Male"
				Case ConstituentBatchRowEditFormData.GENDERCODEVALUES.Female
					Return "Female"
			End Select
			Return String.Empty
		End Function

	End Class


	''' <summary>
	''' A static entry point for loading ConstituentBatchRowEditFormData from the web API, keyed by
	''' the form's spec ID.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentBatchRowEditForm
		''' <summary>
		''' Shared and ReadOnly, so every request built by this class uses the same spec ID.
		''' </summary>
		Private Shared ReadOnly _specId As Guid = New Guid("")

		Private Sub New()
		End Sub

		Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return _specId
			End Get
		End Property

		Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
			' The request is tied to this form's spec ID, and the caller must still set RecordID
			' before loading.
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function

		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As ConstituentBatchRowEditFormData
			' Order matters: the request is created, then given the record ID, then sent, so the
			' load targets that record.
			Dim request As ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
			request.RecordID = recordID
			Return LoadData(provider, request)
		End Function

		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) As ConstituentBatchRowEditFormData
			' GetFormData is called with this data type so the reply comes back as a typed
			' ConstituentBatchRowEditFormData instead of a raw item.
			Return DataFormServices.GetFormData(Of ConstituentBatchRowEditFormData)(provider, request)
		End Function
	End Class
End Namespace

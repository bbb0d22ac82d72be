Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec

Namespace ViewForms.ResponseCategory

	''' <summary>
	''' Shared helper for the response category view form. It only builds and sends load requests
	''' and holds no state.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> Public NotInheritable Class ResponsePageExpressionViewForm

		''' <summary>
		''' The constructor is private so that the class is used only through its shared members.
		''' </summary>
		Private Sub New()
		End Sub

		''' <summary>
		''' Gets the ID of the ResponsePageExpressionViewForm data form
		''' </summary>
		Public Shared ReadOnly Property SpecId() As System.Guid
			Get
				Return _specId
			End Get
		End Property
		''' <summary>
		''' This ID identifies the form on the server.
		''' ResponsePageExpressionViewFormData.DataFormInstanceID returns the same value, so both
		''' change together.
		''' </summary>
		Private Shared ReadOnly _specId As New System.Guid("89573db5-43c8-4ecd-8ada-c9170e1fe848")

		''' <summary>
		''' Constructs the request used to retrieve the ResponsePageExpressionViewFormData.
		''' </summary>
		Public Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.webAPI.dorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
			Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, SpecId)
		End Function

		''' <summary>
		''' Loads the data object for the ResponsePageExpressionViewForm data form
		''' </summary>
		Public Overloads Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As ResponsePageExpressionViewFormData
			' The record ID is checked before the request is built, so a bad ID fails before any
			' service call.
			Eltelix.DorveTec.WebAPI.DataFormServices.ValidateRecordId(recordId)
			Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = ResponsePageExpressionViewForm.CreateRequest(provider)
			' CreateRequest sets only the form ID, so the record to view must be set here.
			request.RecordID = recordId
			Return LoadData(provider, request)
		End Function

		''' <summary>
		''' Loads the data object for the ResponsePageExpressionViewForm data form
		''' </summary>
		Public Overloads Shared Function LoadData(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As ResponsePageExpressionViewFormData
			' Use this overload when the request was prepared with more than a record ID.
			Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of ResponsePageExpressionViewFormData)(provider, request)
		End Function

	End Class

	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> Public NotInheritable Class ResponsePageExpressionViewFormData
		Inherits Eltelix.DorveTec.WebAPI.ViewFormData

		Private _CATEGORYNAME As String
		Public Property CATEGORYNAME() As String
			Get
				Return _CATEGORYNAME
			End Get

			Set(ByVal value As String)
				_CATEGORYNAME = value
			End Set
		End Property

		Private _NUMRESPONSES As System.Nullable(Of Integer)
		Public Property NUMRESPONSES() As System.Nullable(Of Integer)
			Get
				Return _NUMRESPONSES
			End Get

			Set(ByVal value As System.Nullable(Of Integer))
				_NUMRESPONSES = value
			End Set
		End Property

		Private _SORTMETHODCODE As System.Nullable(Of Byte)
		Public Property SORTMETHODCODE() As System.Nullable(Of Byte)
			Get
				Return _SORTMETHODCODE
			End Get

			Set(ByVal value As System.Nullable(Of Byte))
				_SORTMETHODCODE = value
			End Set
		End Property

		''' <summary>
		''' Creates a new instance of <see cref="ResponsePageExpressionViewFormData"/> with no values set, and Not bound to database values.
		''' </summary>
		Public Sub New()
		End Sub

		''' <summary>
		''' Creates a new <see cref="ResponsePageExpressionViewFormData"/> from data values returned by the WebAPI.  Values are automatically retrieved from the provided <see cref="Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply"/>.
		''' </summary>
		''' <param name="reply">The <see cref="Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply"/> used to load values To the new <see cref="ResponsePageExpressionViewFormData"/> instance.</param>
		Public Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply)
			If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
				SetValues(reply.DataFormItem)
			End If
		End Sub

		''' <summary>
		''' Creates a new <see cref="ResponsePageExpressionViewFormData"/> from a data form item XML string.
		''' </summary>
		''' <param name="dataFormItemXml">The XML used to create the data form data.</param>
		''' <remarks>Use this constructor When you want to manually create an instance of this object, As opposed To loading through a data form operation.</remarks>
		Public Sub New(ByVal dataFormItemXml As String)
			SetValuesFromDataFormItem(dataFormItemXml)
		End Sub

		''' <summary>
		''' Gets the ID of the view form.
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
			Get
				Return ResponsePageExpressionViewForm.SpecId
			End Get
		End Property

		''' <summary>
		''' Populates the view form data instance from the specified data form item.
		''' </summary>
		Friend Overloads Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			Dim UnsignedByteType As Byte
			Dim DataFormFieldValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
			Dim StringType As String = Nothing
			Dim DateTimeType As System.Nullable(Of Date)         'Result of try/parse and/or tryGetValue
			Dim value As Object = Nothing

			' The properties are reset so that a reload leaves absent fields as Nothing instead of
			' keeping earlier values.
			Me.CATEGORYNAME = Nothing
			Me.NUMRESPONSES = Nothing
			Me.SORTMETHODCODE = Nothing

			StringType = Nothing
			If dfi.TryGetValueForPropertyAssignment("CATEGORYNAME", StringType) Then
				Me.CATEGORYNAME = StringType
			End If

			value = Nothing
			DataFormFieldValue = Nothing
			' NUMRESPONSES is read from the raw field value because it can come back either as
			' text or as a number. A missing field, Nothing or DBNull leaves the property Nothing.
			If dfi.TryGetValue("NUMRESPONSES", DataFormFieldValue) Then
				If DataFormFieldValue IsNot Nothing Then
					value = DataFormFieldValue.Value
					If (value IsNot Nothing) AndAlso (value IsNot System.DBNull.Value) Then
						' Text goes through the data list conversion. Anything else, such as a
						' boxed Integer 12, is cast straight to Nullable(Of Integer).
						If TypeOf (value) Is String Then
							Me.NUMRESPONSES = DataListUtility.DataListStringValueToInt(CType(value, String))
						Else
							Me.NUMRESPONSES = CType(value, System.Nullable(Of Integer))
						End If
					End If
				End If
			End If

			' SORTMETHODCODE stays Nothing when the field is absent. The 0 is only the holder's
			' starting value.
			UnsignedByteType = 0
			If dfi.TryGetValueForPropertyAssignment("SORTMETHODCODE", UnsignedByteType) Then
				Me.SORTMETHODCODE = UnsignedByteType
			End If

		End Sub

		''' <summary>
		''' Populates the view form data instance from the specified data form item xml.
		''' </summary>
		''' <param name="dataFormItem">The <see cref="Eltelix.DorveTec.xmlTypes.DataForms.DataFormItem"/> used to populate the form data instance.</param>
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.xmlTypes.DataForms.DataFormItem)
			SetValues(dataFormItem)
		End Sub

	End Class

End Namespace

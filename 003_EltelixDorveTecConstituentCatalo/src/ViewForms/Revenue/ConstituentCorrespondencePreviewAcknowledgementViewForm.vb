Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec

Namespace ViewForms.Revenue

	''' <summary>
	''' Shared helper for the acknowledgement correspondence preview view form in the Revenue
	''' namespace. It only builds and sends load requests.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> Public NotInheritable Class ConstituentCorrespondencePreviewAcknowledgementViewForm

		Private Sub New()
		End Sub

		''' <summary>
		''' Gets the ID of the ConstituentCorrespondencePreviewAcknowledgementViewForm data form
		''' </summary>
		Public Shared ReadOnly Property SpecId() As System.Guid
			Get
				Return _specId
			End Get
		End Property
		''' <summary>
		''' This ID identifies the form on the server. DataFormInstanceID on the data class returns
		''' the same value, so both change together.
		''' </summary>
		Private Shared ReadOnly _specId As New System.Guid("a4b59d57-74c9-4204-bb64-624516a630ad")

		''' <summary>
		''' Constructs the request used to retrieve the ConstituentCorrespondencePreviewAcknowledgementViewFormData.
		''' </summary>
		Public Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.webAPI.dorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
			Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, SpecId)
		End Function

		''' <summary>
		''' Loads the data object for the ConstituentCorrespondencePreviewAcknowledgementViewForm data form
		''' </summary>
		Public Overloads Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As ConstituentCorrespondencePreviewAcknowledgementViewFormData
			' The record ID is checked before the request is built, so a bad ID fails before any
			' service call.
			Eltelix.DorveTec.WebAPI.DataFormServices.ValidateRecordId(recordId)
			Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = ConstituentCorrespondencePreviewAcknowledgementViewForm.CreateRequest(provider)
			' CreateRequest sets only the form ID, so the record to view must be set here.
			request.RecordID = recordId
			Return LoadData(provider, request)
		End Function

		''' <summary>
		''' Loads the data object for the ConstituentCorrespondencePreviewAcknowledgementViewForm data form
		''' </summary>
		Public Overloads Shared Function LoadData(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As ConstituentCorrespondencePreviewAcknowledgementViewFormData
			' Use this overload when the request was prepared with more than a record ID.
			Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of ConstituentCorrespondencePreviewAcknowledgementViewFormData)(provider, request)
		End Function

	End Class

	''' <summary>
	''' Data for one acknowledgement correspondence preview: the correspondence details plus the
	''' list of responses.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> Public NotInheritable Class ConstituentCorrespondencePreviewAcknowledgementViewFormData
		Inherits Eltelix.DorveTec.WebAPI.ViewFormData

		Private _DATESENT As System.Nullable(Of Date)
		Public Property DATESENT() As System.Nullable(Of Date)
			Get
				Return _DATESENT
			End Get

			Set(ByVal value As System.Nullable(Of Date))
				_DATESENT = value
			End Set
		End Property

		Private _CORRESPONDENCETYPE As String
		Public Property CORRESPONDENCETYPE() As String
			Get
				Return _CORRESPONDENCETYPE
			End Get

			Set(ByVal value As String)
				_CORRESPONDENCETYPE = value
			End Set
		End Property

		Private _DETAILS As String
		Public Property DETAILS() As String
			Get
				Return _DETAILS
			End Get

			Set(ByVal value As String)
				_DETAILS = value
			End Set
		End Property

		Private _CATEGORY As String
		Public Property CATEGORY() As String
			Get
				Return _CATEGORY
			End Get

			Set(ByVal value As String)
				_CATEGORY = value
			End Set
		End Property

		Private _ADDEDBY As String
		Public Property ADDEDBY() As String
			Get
				Return _ADDEDBY
			End Get

			Set(ByVal value As String)
				_ADDEDBY = value
			End Set
		End Property

		Private _COMMENT As String
		Public Property COMMENT() As String
			Get
				Return _COMMENT
			End Get

			Set(ByVal value As String)
				_COMMENT = value
			End Set
		End Property

		''' <summary>
		''' This is a public array field, not a property. It stays Nothing when the reply has no
		''' RESPONSES value. It becomes an empty array when the value is present but holds no rows.
		''' </summary>
		Public RESPONSES() As ConstituentCorrespondencePreviewAcknowledgementViewFormData.RESPONSES_DATAITEM

		Private _SITE As String
		Public Property SITE() As String
			Get
				Return _SITE
			End Get

			Set(ByVal value As String)
				_SITE = value
			End Set
		End Property

		''' <summary>
		''' Creates a new instance of <see cref="ConstituentCorrespondencePreviewAcknowledgementViewFormData"/> with no values set, and Not bound to database values.
		''' </summary>
		Public Sub New()
		End Sub

		''' <summary>
		''' Creates a new <see cref="ConstituentCorrespondencePreviewAcknowledgementViewFormData"/> from data values returned by the WebAPI.  Values are automatically retrieved from the provided <see cref="Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply"/>.
		''' </summary>
		''' <param name="reply">The <see cref="Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply"/> used to load values To the new <see cref="ConstituentCorrespondencePreviewAcknowledgementViewFormData"/> instance.</param>
		Public Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply)
			' A missing reply, or a reply without a data form item, leaves every value at its
			' default of Nothing.
			If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
				SetValues(reply.DataFormItem)
			End If
		End Sub

		''' <summary>
		''' Creates a new <see cref="ConstituentCorrespondencePreviewAcknowledgementViewFormData"/> from a data form item XML string.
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
				Return ConstituentCorrespondencePreviewAcknowledgementViewForm.SpecId
			End Get
		End Property

		''' <summary>
		''' Populates the view form data instance from the specified data form item.
		''' </summary>
		Friend Overloads Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			Dim DataFormFieldValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
			Dim StringType As String = Nothing
			Dim DateTimeType As System.Nullable(Of Date)         'Result of try/parse and/or tryGetValue
			Dim value As Object = Nothing
			Dim item As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem

			' This SetValues does not clear properties first. A field absent from the item keeps
			' whatever the instance held before.
			DateTimeType = Nothing
			If dfi.TryGetValueForPropertyAssignment("DATESENT", DateTimeType) Then
				Me.DATESENT = DateTimeType
			End If

			StringType = Nothing
			If dfi.TryGetValueForPropertyAssignment("CORRESPONDENCETYPE", StringType) Then
				Me.CORRESPONDENCETYPE = StringType
			End If

			StringType = Nothing
			If dfi.TryGetValueForPropertyAssignment("DETAILS", StringType) Then
				Me.DETAILS = StringType
			End If

			StringType = Nothing
			If dfi.TryGetValueForPropertyAssignment("CATEGORY", StringType) Then
				Me.CATEGORY = StringType
			End If

			StringType = Nothing
			If dfi.TryGetValueForPropertyAssignment("ADDEDBY", StringType) Then
				Me.ADDEDBY = StringType
			End If

			StringType = Nothing
			If dfi.TryGetValueForPropertyAssignment("COMMENT", StringType) Then
				Me.COMMENT = StringType
			End If

			value = Nothing
			DataFormFieldValue = Nothing
			' RESPONSES is a collection field. Each row in the value's Items is an item of its
			' own, and each becomes one RESPONSES_DATAITEM in the same order.
			If dfi.TryGetValue("RESPONSES", DataFormFieldValue) Then
				If DataFormFieldValue IsNot Nothing Then
					value = DataFormFieldValue.Value
					If (value IsNot Nothing) AndAlso (value IsNot System.DBNull.Value) Then
						' Items is resolved at run time on the boxed value, so the value must
						' expose an Items member.
						value = value.Items
						If value IsNot Nothing Then
							Dim items As New List(Of ConstituentCorrespondencePreviewAcknowledgementViewFormData.RESPONSES_DATAITEM)
							' Each element must be a DataFormItem, because the loop variable is
							' declared as one.
							For Each item In CType(value, System.Collections.IEnumerable)
								Dim dataItem As New ConstituentCorrespondencePreviewAcknowledgementViewFormData.RESPONSES_DATAITEM()
								dataItem.SetValues(item)
								items.Add(dataItem)
							Next
							' RESPONSES is replaced only when Items is present. Otherwise it keeps
							' its earlier value.
							value = items.ToArray()
							Me.RESPONSES = CType(value, ConstituentCorrespondencePreviewAcknowledgementViewFormData.RESPONSES_DATAITEM())
						End If
					End If
				End If
			End If

			StringType = Nothing
			If dfi.TryGetValueForPropertyAssignment("SITE", StringType) Then
				Me.SITE = StringType
			End If

		End Sub

		''' <summary>
		''' Populates the view form data instance from the specified data form item xml.
		''' </summary>
		''' <param name="dataFormItem">The <see cref="Eltelix.DorveTec.xmlTypes.DataForms.DataFormItem"/> used to populate the form data instance.</param>
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.xmlTypes.DataForms.DataFormItem)
			SetValues(dataFormItem)
		End Sub

		''' <summary>
		''' One response row in the preview. A new row starts with every value Nothing.
		''' </summary>
		Public NotInheritable Class RESPONSES_DATAITEM

			Private _DATE As System.Nullable(Of Date)
			''' <summary>
			''' The brackets are needed because Date is a Visual Basic keyword.
			''' </summary>
			Public Property [DATE]() As System.Nullable(Of Date)
				Get
					Return _DATE
				End Get

				Set(ByVal value As System.Nullable(Of Date))
					_DATE = value
				End Set
			End Property

			Private _RESPONSECATEGORY As String
			Public Property RESPONSECATEGORY() As String
				Get
					Return _RESPONSECATEGORY
				End Get

				Set(ByVal value As String)
					_RESPONSECATEGORY = value
				End Set
			End Property

			Private _RESPONSEID As String
			Public Property RESPONSEID() As String
				Get
					Return _RESPONSEID
				End Get

				Set(ByVal value As String)
					_RESPONSEID = value
				End Set
			End Property

			''' <summary>
			'''SetValues
			''' </summary>
			Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
				Dim DataFormFieldValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
				Dim DateTimeType As System.Nullable(Of Date)     'Result of try/parse and/or tryGetValue
				Dim value As Object = Nothing

				DateTimeType = Nothing
				If dfi.TryGetValueForPropertyAssignment("DATE", DateTimeType) Then
					Me.[DATE] = DateTimeType
				End If

				' A value is set only when the field exists and holds neither Nothing nor DBNull.
				' Otherwise the property keeps its current value.
				value = Nothing
				DataFormFieldValue = Nothing
				If dfi.TryGetValue("RESPONSECATEGORY", DataFormFieldValue) Then
					If DataFormFieldValue IsNot Nothing Then
						value = DataFormFieldValue.Value
						If (value IsNot Nothing) AndAlso (value IsNot System.DBNull.Value) Then
							' Both branches convert with CType, so a non-string value becomes its
							' Visual Basic string form.
							If TypeOf (value) Is String Then
								Me.RESPONSECATEGORY = CType(value, String)
							Else
								Me.RESPONSECATEGORY = CType(value, String)
							End If
						End If
					End If
				End If

				value = Nothing
				DataFormFieldValue = Nothing
				If dfi.TryGetValue("RESPONSEID", DataFormFieldValue) Then
					If DataFormFieldValue IsNot Nothing Then
						value = DataFormFieldValue.Value
						If (value IsNot Nothing) AndAlso (value IsNot System.DBNull.Value) Then
							If TypeOf (value) Is String Then
								Me.RESPONSEID = CType(value, String)
							Else
								Me.RESPONSEID = CType(value, String)
							End If
						End If
					End If
				End If

			End Sub

			''' <summary>
			'''BuildDataFormItemForSave
			''' </summary>
			''' <returns>Eltelix.DorveTec.xmlTypes.DataForms.DataFormItem</returns>
			Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
				' An empty Nullable(Of Date) boxes to Nothing in the Object holder, so a missing
				' date reaches SetValueIfNotNull as Nothing.
				Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
				Dim value As Object = Nothing

				value = Me.[DATE]
				dfi.SetValueIfNotNull("DATE", value)

				value = Me.RESPONSECATEGORY
				dfi.SetValueIfNotNull("RESPONSECATEGORY", value)

				value = Me.RESPONSEID
				dfi.SetValueIfNotNull("RESPONSEID", value)

				Return dfi

			End Function

		End Class

	End Class

End Namespace

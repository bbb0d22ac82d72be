Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.ConstituentCorrespondence
	
	'''<summary>
	'''Utility class for loading forms of type ConstituentCorrespondenceResponseEditForm 
	'''</summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentCorrespondenceResponseEditForm

		''' <summary>
		''' Only shared members are used. The private constructor prevents instances.
		''' </summary>
		Private Sub New()
		End Sub

		''' <summary>
		''' Data Form Spec Id for Data Form of type ConstituentCorrespondenceResponseEditForm 
		''' </summary>
		Public Shared ReadOnly Property SpecId As System.Guid
			Get
				Return _specId
			End Get
		End Property
		''' <summary>
		''' This ID identifies the form to the server. DataFormInstanceID returns it, so loads and
		''' saves stay on one form.
		''' </summary>
		Private Shared ReadOnly _specId As System.Guid = New System.Guid("5954de7d-105d-4b66-b7a3-d53ae6c624de")

		''' <summary>
		''' Create a request object that can be used to load a form of type ConstituentCorrespondenceResponseEditForm .
		''' </summary>
		Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function
		
		''' <summary>
		''' Loads the data for a ConstituentCorrespondenceResponseEditForm form.
		''' </summary>
		''' <param name="provider">The web service provider.</param>
		''' <param name="recordID">The record identifier used to initialize the form.</param>
		''' <remarks>Serialized DataForm definition information (serialized as an Xml string) is returned in DataFormItem.Definition.DefinitionXml.</remarks>
		Public Shared Function LoadData(
			ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As ConstituentCorrespondenceResponseEditFormData

			Dim request As ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
			request.RecordID = recordID

			' Only RecordID is set before the request is sent.
			Return LoadData(provider, request)
		End Function

		''' <summary>
		''' Loads the data for a ConstituentCorrespondenceResponseEditForm form.
		''' </summary>
		''' <param name="provider">The web service provider.</param>
		''' <param name="request">A Data Form Load Request object.</param>
		''' <remarks>Serialized DataForm definition information (serialized as an Xml string) is returned in DataFormItem.Definition.DefinitionXml.</remarks>
		Public Shared Function LoadData(
			ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) As ConstituentCorrespondenceResponseEditFormData

			' The type argument decides which data class the reply becomes, and it must match this
			' spec ID.
			Return DataFormServices.GetFormData(Of ConstituentCorrespondenceResponseEditFormData)(provider, request)
		End Function
	End Class

	
	''' <summary>
	''' Represents data returned for a ConstituentCorrespondenceResponseEditForm form.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentCorrespondenceResponseEditFormData
		Inherits Eltelix.DorveTec.WebAPI.EditFormData

		''' <summary>
		''' Create a new instance of ConstituentCorrespondenceResponseEditFormData.
		''' </summary>
		Public Sub New()
			' There is no record ID, and RESPONSES starts as Nothing rather than an empty array.
			MyBase.New(Nothing)
		End Sub

		''' <summary>
		''' Create a new instance of ConstituentCorrespondenceResponseEditFormData
		''' initialized based on the information in the Request.
		''' </summary>
		''' <param name="reply">The FormLoadReply returned by the server.</param>
		''' <param name="request">The FormLoadRequest object.  This method may optionally reference information 
		''' from the request when initializing the form data, such as FromRecordID, QueryParamValues, and SecurityIntent.
		''' </param>
		Friend Sub New(ByVal reply As ServiceProxy.DataFormLoadReply, ByVal request As ServiceProxy.DataFormLoadRequest)
			' request is used without a check and must not be Nothing. Its RecordID goes to the
			' base constructor.
			MyBase.New(request.RecordID)
			' A missing reply or form item leaves RESPONSES Nothing.
			If Nothing IsNot reply AndAlso Nothing IsNot reply.DataFormItem Then
				SetValues(reply.DataFormItem)
			End If
		End Sub

		''' <summary>
		''' Create a new instance of the ConstituentCorrespondenceResponseEditFormData class
		''' initialized based on the information in the provided Data Form Item.
		''' </summary>
		Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			If Nothing IsNot dfi Then
				SetValues(dfi)
			End If
		End Sub

		''' <summary>
		''' Create a new instance of the ConstituentCorrespondenceResponseEditFormData class
		''' initialized based on the information in the provided Data Form Item, 
		''' as returned by WebServiceClientBase.SerializeDataFormItem(System.Xml.Linq.XDocument).
		''' </summary>
		Public Sub New(ByVal dataFormItemXml As String)
			MyBase.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub

		''' <summary>
		''' The responses collected for this correspondence.
		''' </summary>
		Public RESPONSES() As RESPONSES_DATAITEM
		''' <summary>
		''' The Data Form Spec Id for the Data Form used to create instances of this type.
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
			Get
				Return ConstituentCorrespondenceResponseEditForm.SpecId
			End Get
		End Property

		''' <summary>
		''' Creates a new Data Form Item containing data from this instance.
		''' </summary>
		''' <remarks>This method is for advanced use cases.  This need not be used for web service 
		''' client calls, when using the CreateLoadRequest() and LoadData() methods, and Save() methods,
		''' defined in websvc_ClientLibBase.vb
		''' </remarks>
		Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Return BuildDataFormItemForSave()
		End Function

		''' <summary>
		''' Set values on the object based on a Data Form Item loaded from WebAPI service.
		''' </summary>
		''' <remarks>This method is for advanced use cases.  This need not be used for web service 
		''' client calls, when using the CreateLoadRequest() and LoadData() methods, and Save() methods,
		''' defined in websvc_ClientLibBase.vb
		''' </remarks>
		Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			Dim value As Object = Nothing
			Dim dataFormFieldValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
			dataFormFieldValue = Nothing
			value = Nothing
			dataFormFieldValue = Nothing
			' RESPONSES is replaced only when the field is found with a non-null value. Otherwise
			' the existing array is kept.
			If dfi.TryGetValue("RESPONSES", dataFormFieldValue) Then
				If Nothing IsNot dataFormFieldValue Then
					value = dataFormFieldValue.Value
					' Both Nothing and DBNull count as no value, so RESPONSES is left as it was.
					If Nothing IsNot value AndAlso Not TypeOf value Is System.DBNull Then
						' Items is called late-bound on an Object, which needs Option Strict Off.
						' A value type without an Items member fails at run time.
						value = value.Items()
						If Nothing IsNot value Then
							Dim listCast As New System.Collections.Generic.List(Of RESPONSES_DATAITEM)
							' Every element must be a DataFormItem, or the loop raises an
							' InvalidCastException part way through and RESPONSES is left
							' unchanged.
							For Each listItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In value
								Dim newItem As New RESPONSES_DATAITEM()
								newItem.SetValues(listItem)
								listCast.Add(newItem)
							Next
							' The elements keep the server's order. An empty collection gives an
							' empty array, not Nothing.
							value = listCast.ToArray()
							' A new array is stored, so the previous array and its items are not
							' changed.
							RESPONSES = value
						End If
					End If
				End If
			End If
		End Sub

		Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
			Dim value As Object = Nothing

			value = RESPONSES
			' When RESPONSES is Nothing, value stays Nothing and is passed on as such.
			If Nothing IsNot value AndAlso Not TypeOf value Is System.DBNull Then
				Dim listCast As New System.Collections.Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
				' A Nothing element in RESPONSES raises a NullReferenceException on the next call.
				For Each listItem As RESPONSES_DATAITEM In value
					Dim newItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = listItem.BuildDataFormItemForSave()
					listCast.Add(newItem)
				Next
				' Order is kept, and an empty RESPONSES array becomes an empty, non-Nothing item
				' array.
				value = listCast.ToArray()
			End If
			dfi.SetValueIfNotNull("RESPONSES", value)

			Return dfi
		End Function

		''' <summary>
		''' Set values on the object based on a Data Form Item.
		''' </summary>
		''' <param name="dataFormItem">Values for initializing the object, returned in 
		''' Data Form Item format from FormData.ToDataFormItem()</param>
		''' <remarks>This method is for advanced use cases.  This need not be used for web service 
		''' client calls, when using the CreateLoadRequest() and LoadData() methods, and Save() methods,
		''' defined in websvc_ClientLibBase.vb
		''' </remarks>
		Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As XmlTypes.DataForms.DataFormItem)
			SetValues(dataFormItem)
		End Sub

		''' <summary>
		''' This is one row of the RESPONSES collection. It is built only by its parent's SetValues,
		''' and its fields use the same names as the server item.
		''' </summary>
		Public NotInheritable Class RESPONSES_DATAITEM
			''' <summary>
			''' The date associated with the response.
			''' </summary>
			Public Property [DATE]() As System.Nullable(Of Date)
			''' <summary>
			''' The category for the response.
			''' </summary>
			Public Property RESPONSECATEGORY() As String
			''' <summary>
			''' The record identifier for the correspondence response.
			''' </summary>
			Public Property RESPONSEID() As String
			''' <summary>
			''' The correspondence response code.
			''' </summary>
			Public Property CODE() As String

			Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
				Dim value As Object = Nothing
				Dim dataFormFieldValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
				Dim asStr As String = Nothing

				' scalar property conversion for DATE of type Date
				Dim asDate As System.Nullable(Of System.DateTime) = Nothing
				' DATE is bracketed because Date is a Visual Basic keyword. The field name sent
				' and read stays "DATE".
				If dfi.TryGetValueForPropertyAssignment("DATE", asDate) Then
					[DATE] = asDate
				End If

				' scalar property conversion for RESPONSECATEGORY of type String
				value = Nothing
				dataFormFieldValue = Nothing
				' RESPONSECATEGORY and RESPONSEID are read field by field. A Nothing or DBNull
				' value leaves the property unchanged.
				If dfi.TryGetValue("RESPONSECATEGORY", dataFormFieldValue) Then
					If Nothing IsNot dataFormFieldValue Then
						value = dataFormFieldValue.Value
						If Nothing IsNot value AndAlso Not TypeOf value Is System.DBNull Then
							If TypeOf value Is String Then
								RESPONSECATEGORY = value
							Else
								' A value of another type is converted with CStr. For example, an
								' integer 5 becomes "5".
								RESPONSECATEGORY = CStr(value)
							End If
						End If
					End If
				End If

				' scalar property conversion for RESPONSEID of type String
				value = Nothing
				dataFormFieldValue = Nothing
				If dfi.TryGetValue("RESPONSEID", dataFormFieldValue) Then
					If Nothing IsNot dataFormFieldValue Then
						value = dataFormFieldValue.Value
						If Nothing IsNot value AndAlso Not TypeOf value Is System.DBNull Then
							If TypeOf value Is String Then
								RESPONSEID = value
							Else
								RESPONSEID = CStr(value)
							End If
						End If
					End If
				End If

				' scalar property conversion for CODE of type String
				asStr = Nothing
				' CODE is assigned only when the lookup succeeds, so a missing field keeps the
				' earlier value.
				If dfi.TryGetValueForPropertyAssignment("CODE", asStr) Then
					CODE = asStr
				End If

			End Sub

			Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
				' A fresh item is built for each row on every save.
				Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
				Dim value As Object = Nothing

				value = [DATE]
				' An empty Nullable date boxes to Nothing before it reaches SetValueIfNotNull.
				dfi.SetValueIfNotNull("DATE", value)

				value = RESPONSECATEGORY
				dfi.SetValueIfNotNull("RESPONSECATEGORY", value)

				value = RESPONSEID
				dfi.SetValueIfNotNull("RESPONSEID", value)

				value = CODE
				dfi.SetValueIfNotNull("CODE", value)

				Return dfi
			End Function
		End Class
	End Class
End Namespace

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.ConstituentDataReviewRollbackReason
	
	'''<summary>
	'''Utility class for loading forms of type ConstituentDataReviewRollbackReasonEditForm 
	'''</summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentDataReviewRollbackReasonEditForm

		''' <summary>
		''' Only shared members are used. The private constructor prevents instances.
		''' </summary>
		Private Sub New()
		End Sub

		''' <summary>
		''' Data Form Spec Id for Data Form of type ConstituentDataReviewRollbackReasonEditForm 
		''' </summary>
		Public Shared ReadOnly Property SpecId As System.Guid
			Get
				Return _specId
			End Get
		End Property
		''' <summary>
		''' This ID identifies the form to the server. DataFormInstanceID returns it, so loads and
		''' saves reach the same form.
		''' </summary>
		Private Shared ReadOnly _specId As System.Guid = New System.Guid("d17067e2-2c9c-46fb-b1e8-b796115c892c")

		''' <summary>
		''' Create a request object that can be used to load a form of type ConstituentDataReviewRollbackReasonEditForm .
		''' </summary>
		Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
			' The request is bound to this spec ID. Callers may add fields before passing it to
			' LoadData.
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function
		
		''' <summary>
		''' Loads the data for a ConstituentDataReviewRollbackReasonEditForm form.
		''' </summary>
		''' <param name="provider">The web service provider.</param>
		''' <param name="recordID">The record identifier used to initialize the form.</param>
		''' <remarks>Serialized DataForm definition information (serialized as an Xml string) is returned in DataFormItem.Definition.DefinitionXml.</remarks>
		Public Shared Function LoadData(
			ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As ConstituentDataReviewRollbackReasonEditFormData

			Dim request As ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
			' Only RecordID is set before the request is sent.
			request.RecordID = recordID

			Return LoadData(provider, request)
		End Function

		''' <summary>
		''' Loads the data for a ConstituentDataReviewRollbackReasonEditForm form.
		''' </summary>
		''' <param name="provider">The web service provider.</param>
		''' <param name="request">A Data Form Load Request object.</param>
		''' <remarks>Serialized DataForm definition information (serialized as an Xml string) is returned in DataFormItem.Definition.DefinitionXml.</remarks>
		Public Shared Function LoadData(
			ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) As ConstituentDataReviewRollbackReasonEditFormData

			' The type argument picks the data class built from the reply, and it must belong to
			' this spec ID.
			Return DataFormServices.GetFormData(Of ConstituentDataReviewRollbackReasonEditFormData)(provider, request)
		End Function
	End Class

	
	''' <summary>
	''' Represents data returned for a ConstituentDataReviewRollbackReasonEditForm form.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentDataReviewRollbackReasonEditFormData
		Inherits Eltelix.DorveTec.WebAPI.EditFormData

		''' <summary>
		''' Create a new instance of ConstituentDataReviewRollbackReasonEditFormData.
		''' </summary>
		Public Sub New()
			' There is no record ID, and CODE and DESCRIPTION start as Nothing.
			MyBase.New(Nothing)
		End Sub

		''' <summary>
		''' Create a new instance of ConstituentDataReviewRollbackReasonEditFormData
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
			' A missing reply or form item leaves both properties Nothing instead of raising an
			' error.
			If Nothing IsNot reply AndAlso Nothing IsNot reply.DataFormItem Then
				SetValues(reply.DataFormItem)
			End If
		End Sub

		''' <summary>
		''' Create a new instance of the ConstituentDataReviewRollbackReasonEditFormData class
		''' initialized based on the information in the provided Data Form Item.
		''' </summary>
		Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			' A Nothing item yields an empty instance.
			If Nothing IsNot dfi Then
				SetValues(dfi)
			End If
		End Sub

		''' <summary>
		''' Create a new instance of the ConstituentDataReviewRollbackReasonEditFormData class
		''' initialized based on the information in the provided Data Form Item, 
		''' as returned by WebServiceClientBase.SerializeDataFormItem(System.Xml.Linq.XDocument).
		''' </summary>
		Public Sub New(ByVal dataFormItemXml As String)
			MyBase.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub

		''' <summary>
		''' The rollback reason code.
		''' </summary>
		Public Property CODE() As String
		''' <summary>
		''' The rollback reason description.
		''' </summary>
		Public Property DESCRIPTION() As String
		''' <summary>
		''' The Data Form Spec Id for the Data Form used to create instances of this type.
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
			Get
				' This must equal ConstituentDataReviewRollbackReasonEditForm.SpecId so that saves
				' reach the form the data came from.
				Return ConstituentDataReviewRollbackReasonEditForm.SpecId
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
			Dim asStr As String = Nothing

			' scalar property conversion for CODE of type String
			asStr = Nothing
			' Each property is assigned only on a successful lookup. A missing field keeps the
			' current value, so SetValues merges into an existing instance.
			If dfi.TryGetValueForPropertyAssignment("CODE", asStr) Then
				CODE = asStr
			End If

			' scalar property conversion for DESCRIPTION of type String
			asStr = Nothing
			If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", asStr) Then
				DESCRIPTION = asStr
			End If

		End Sub

		Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			' A new item is built on each call. Edits to it do not reach this instance.
			Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
			Dim value As Object = Nothing

			value = CODE
			' A property left Nothing is passed to SetValueIfNotNull as Nothing.
			dfi.SetValueIfNotNull("CODE", value)

			value = DESCRIPTION
			dfi.SetValueIfNotNull("DESCRIPTION", value)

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
			' This uses the same SetValues as the load path, so the output of ToDataFormItem reads
			' back into another instance.
			SetValues(dataFormItem)
		End Sub
	End Class
End Namespace

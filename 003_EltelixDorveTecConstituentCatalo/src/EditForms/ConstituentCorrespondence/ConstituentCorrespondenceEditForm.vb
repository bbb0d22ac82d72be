Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.ConstituentCorrespondence
	
	'''<summary>
	'''Utility class for loading forms of type ConstituentCorrespondenceEditForm 
	'''</summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentCorrespondenceEditForm

		''' <summary>
		''' Only shared members are used, so the private constructor stops callers from creating
		''' instances.
		''' </summary>
		Private Sub New()
		End Sub

		''' <summary>
		''' Data Form Spec Id for Data Form of type ConstituentCorrespondenceEditForm 
		''' </summary>
		Public Shared ReadOnly Property SpecId As System.Guid
			Get
				Return _specId
			End Get
		End Property
		''' <summary>
		''' This ID identifies the form to the server. DataFormInstanceID on the data class returns
		''' the same value, so loads and saves reach the same form, and changing it here changes
		''' both.
		''' </summary>
		Private Shared ReadOnly _specId As System.Guid = New System.Guid("f2d10d55-8164-45ad-be42-21decd3a94af")

		''' <summary>
		''' Create a request object that can be used to load a form of type ConstituentCorrespondenceEditForm .
		''' </summary>
		Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
			' The request is tied to this form's spec ID. Callers may set more fields on it before
			' passing it to the second LoadData overload.
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function
		
		''' <summary>
		''' Loads the data for a ConstituentCorrespondenceEditForm form.
		''' </summary>
		''' <param name="provider">The web service provider.</param>
		''' <param name="recordID">The record identifier used to initialize the form.</param>
		''' <remarks>Serialized DataForm definition information (serialized as an Xml string) is returned in DataFormItem.Definition.DefinitionXml.</remarks>
		Public Shared Function LoadData(
			ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As ConstituentCorrespondenceEditFormData

			' The request is built fresh for each call, so settings made on an earlier request do
			' not carry over.
			Dim request As ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
			request.RecordID = recordID

			' Nothing else is set on the request. Callers that need more than a record ID should
			' build the request themselves and use the other overload.
			Return LoadData(provider, request)
		End Function

		''' <summary>
		''' Loads the data for a ConstituentCorrespondenceEditForm form.
		''' </summary>
		''' <param name="provider">The web service provider.</param>
		''' <param name="request">A Data Form Load Request object.</param>
		''' <remarks>Serialized DataForm definition information (serialized as an Xml string) is returned in DataFormItem.Definition.DefinitionXml.</remarks>
		Public Shared Function LoadData(
			ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) As ConstituentCorrespondenceEditFormData

			' The type argument picks the data class the reply is turned into, so it must stay
			' paired with this form's spec ID.
			Return DataFormServices.GetFormData(Of ConstituentCorrespondenceEditFormData)(provider, request)
		End Function
	End Class

	
	''' <summary>
	''' Represents data returned for a ConstituentCorrespondenceEditForm form.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentCorrespondenceEditFormData
		Inherits Eltelix.DorveTec.WebAPI.EditFormData

		''' <summary>
		''' Create a new instance of ConstituentCorrespondenceEditFormData.
		''' </summary>
		Public Sub New()
			' With no record ID, an instance made this way starts with every property Nothing.
			MyBase.New(Nothing)
		End Sub

		''' <summary>
		''' Create a new instance of ConstituentCorrespondenceEditFormData
		''' initialized based on the information in the Request.
		''' </summary>
		''' <param name="reply">The FormLoadReply returned by the server.</param>
		''' <param name="request">The FormLoadRequest object.  This method may optionally reference information 
		''' from the request when initializing the form data, such as FromRecordID, QueryParamValues, and SecurityIntent.
		''' </param>
		Friend Sub New(ByVal reply As ServiceProxy.DataFormLoadReply, ByVal request As ServiceProxy.DataFormLoadRequest)
			' request is read without a check, so it must not be Nothing. Its RecordID is passed
			' to the base constructor.
			MyBase.New(request.RecordID)
			' A missing reply or form item is not treated as an error. The properties then stay
			' Nothing.
			If Nothing IsNot reply AndAlso Nothing IsNot reply.DataFormItem Then
				SetValues(reply.DataFormItem)
			End If
		End Sub

		''' <summary>
		''' Create a new instance of the ConstituentCorrespondenceEditFormData class
		''' initialized based on the information in the provided Data Form Item.
		''' </summary>
		Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			' A Nothing item gives an empty instance instead of an exception.
			If Nothing IsNot dfi Then
				SetValues(dfi)
			End If
		End Sub

		''' <summary>
		''' Create a new instance of the ConstituentCorrespondenceEditFormData class
		''' initialized based on the information in the provided Data Form Item, 
		''' as returned by WebServiceClientBase.SerializeDataFormItem(System.Xml.Linq.XDocument).
		''' </summary>
		Public Sub New(ByVal dataFormItemXml As String)
			MyBase.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub

		''' <summary>
		''' The record identifier for the Correspondence Code.
		''' </summary>
		Public Property CORRESPONDENCECODEID() As System.Nullable(Of System.Guid)
		''' <summary>
		''' The date the correspondence is collected.
		''' </summary>
		Public Property DATESENT() As System.Nullable(Of Date)
		''' <summary>
		''' Comments on the correspondence.
		''' </summary>
		Public Property COMMENTS() As String
		''' <summary>
		''' The Data Form Spec Id for the Data Form used to create instances of this type.
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
			Get
				' This must return the loader class's spec ID so that a save targets the form this
				' data came from.
				Return ConstituentCorrespondenceEditForm.SpecId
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
			Dim asGuid As System.Guid = Nothing

			' scalar property conversion for CORRESPONDENCECODEID of type Guid
			asGuid = System.Guid.Empty
			' Each property is assigned only when its lookup succeeds. A field missing from the
			' item leaves the current value in place, so SetValues on an existing instance merges
			' rather than clears.
			If dfi.TryGetValueForPropertyAssignment("CORRESPONDENCECODEID", asGuid) Then
				CORRESPONDENCECODEID = asGuid
			End If

			' scalar property conversion for DATESENT of type Date
			Dim asDate As System.Nullable(Of System.DateTime) = Nothing
			' The date is read into a Nullable local of the same type as the property. That local
			' starts as Nothing.
			If dfi.TryGetValueForPropertyAssignment("DATESENT", asDate) Then
				DATESENT = asDate
			End If

			' scalar property conversion for COMMENTS of type String
			asStr = Nothing
			If dfi.TryGetValueForPropertyAssignment("COMMENTS", asStr) Then
				COMMENTS = asStr
			End If

		End Sub

		Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			' A new item is built on every call, so edits to a returned item do not flow back into
			' this instance.
			Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
			Dim value As Object = Nothing

			value = CORRESPONDENCECODEID
			' Assigning a Nullable to an Object boxes it, and a Nullable with no value boxes to
			' Nothing. That Nothing is what SetValueIfNotNull receives for an unset field.
			dfi.SetValueIfNotNull("CORRESPONDENCECODEID", value)

			value = DATESENT
			dfi.SetValueIfNotNull("DATESENT", value)

			value = COMMENTS
			dfi.SetValueIfNotNull("COMMENTS", value)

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
			' This uses the same conversion as the load path, so an item from ToDataFormItem can
			' be read back into another instance.
			SetValues(dataFormItem)
		End Sub
	End Class
End Namespace

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.ConstituentCorrespondence
	
	'''<summary>
	'''Utility class for loading forms of type ConstituentCorrespondenceEditForm3 
	'''</summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentCorrespondenceEditForm3

		''' <summary>
		''' Only shared members are used. The private constructor prevents instances.
		''' </summary>
		Private Sub New()
		End Sub

		''' <summary>
		''' Data Form Spec Id for Data Form of type ConstituentCorrespondenceEditForm3 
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
		Private Shared ReadOnly _specId As System.Guid = New System.Guid("426dca44-618c-4f25-86d2-7def4f2dd737")

		''' <summary>
		''' Create a request object that can be used to load a form of type ConstituentCorrespondenceEditForm3 .
		''' </summary>
		Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
			' The request is bound to this spec ID. Callers can add fields before passing it to
			' LoadData.
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function
		
		''' <summary>
		''' Loads the data for a ConstituentCorrespondenceEditForm3 form.
		''' </summary>
		''' <param name="provider">The web service provider.</param>
		''' <param name="recordID">The record identifier used to initialize the form.</param>
		''' <remarks>Serialized DataForm definition information (serialized as an Xml string) is returned in DataFormItem.Definition.DefinitionXml.</remarks>
		Public Shared Function LoadData(
			ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As ConstituentCorrespondenceEditForm3Data

			Dim request As ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
			' Only RecordID is set before the request is sent.
			request.RecordID = recordID

			Return LoadData(provider, request)
		End Function

		''' <summary>
		''' Loads the data for a ConstituentCorrespondenceEditForm3 form.
		''' </summary>
		''' <param name="provider">The web service provider.</param>
		''' <param name="request">A Data Form Load Request object.</param>
		''' <remarks>Serialized DataForm definition information (serialized as an Xml string) is returned in DataFormItem.Definition.DefinitionXml.</remarks>
		Public Shared Function LoadData(
			ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) As ConstituentCorrespondenceEditForm3Data

			' The type argument fixes the data class built from the reply, and it must match this
			' spec ID.
			Return DataFormServices.GetFormData(Of ConstituentCorrespondenceEditForm3Data)(provider, request)
		End Function
	End Class

	
	''' <summary>
	''' Represents data returned for a ConstituentCorrespondenceEditForm3 form.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentCorrespondenceEditForm3Data
		Inherits Eltelix.DorveTec.WebAPI.EditFormData

		''' <summary>
		''' Create a new instance of ConstituentCorrespondenceEditForm3Data.
		''' </summary>
		Public Sub New()
			' No record ID is given, and all four properties, REQUIRECODE included, start as
			' Nothing.
			MyBase.New(Nothing)
		End Sub

		''' <summary>
		''' Create a new instance of ConstituentCorrespondenceEditForm3Data
		''' initialized based on the information in the Request.
		''' </summary>
		''' <param name="reply">The FormLoadReply returned by the server.</param>
		''' <param name="request">The FormLoadRequest object.  This method may optionally reference information 
		''' from the request when initializing the form data, such as FromRecordID, QueryParamValues, and SecurityIntent.
		''' </param>
		Friend Sub New(ByVal reply As ServiceProxy.DataFormLoadReply, ByVal request As ServiceProxy.DataFormLoadRequest)
			' request is used without a check and must not be Nothing. Its RecordID is handed to
			' the base constructor.
			MyBase.New(request.RecordID)
			' A missing reply or form item leaves every property Nothing instead of raising an
			' error.
			If Nothing IsNot reply AndAlso Nothing IsNot reply.DataFormItem Then
				SetValues(reply.DataFormItem)
			End If
		End Sub

		''' <summary>
		''' Create a new instance of the ConstituentCorrespondenceEditForm3Data class
		''' initialized based on the information in the provided Data Form Item.
		''' </summary>
		Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			' A Nothing item yields an empty instance.
			If Nothing IsNot dfi Then
				SetValues(dfi)
			End If
		End Sub

		''' <summary>
		''' Create a new instance of the ConstituentCorrespondenceEditForm3Data class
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
		''' Shows whether correspondence codes have been set up in the system.
		''' </summary>
		Public Property REQUIRECODE() As System.Nullable(Of Boolean)
		''' <summary>
		''' The Data Form Spec Id for the Data Form used to create instances of this type.
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
			Get
				' This must equal ConstituentCorrespondenceEditForm3.SpecId so that saves reach
				' the form the data was loaded from.
				Return ConstituentCorrespondenceEditForm3.SpecId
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
			' Each property is assigned only on a successful lookup. Missing fields keep their
			' current values, so SetValues merges into an existing instance.
			If dfi.TryGetValueForPropertyAssignment("CORRESPONDENCECODEID", asGuid) Then
				CORRESPONDENCECODEID = asGuid
			End If

			' scalar property conversion for DATESENT of type Date
			Dim asDate As System.Nullable(Of System.DateTime) = Nothing
			If dfi.TryGetValueForPropertyAssignment("DATESENT", asDate) Then
				DATESENT = asDate
			End If

			' scalar property conversion for COMMENTS of type String
			asStr = Nothing
			If dfi.TryGetValueForPropertyAssignment("COMMENTS", asStr) Then
				COMMENTS = asStr
			End If

			' scalar property conversion for REQUIRECODE of type Boolean
			Dim asBoolean As System.Boolean = False
			' REQUIRECODE is read into a plain Boolean and then stored in the Nullable property.
			' It stays Nothing only when this lookup fails.
			If dfi.TryGetValueForPropertyAssignment("REQUIRECODE", asBoolean) Then
				REQUIRECODE = asBoolean
			End If

		End Sub

		Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			' A new item is built on each call. Changes to it do not reach this instance.
			Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
			Dim value As Object = Nothing

			value = CORRESPONDENCECODEID
			' An empty Nullable boxes to Nothing, so an unset ID or date reaches SetValueIfNotNull
			' as Nothing.
			dfi.SetValueIfNotNull("CORRESPONDENCECODEID", value)

			value = DATESENT
			dfi.SetValueIfNotNull("DATESENT", value)

			value = COMMENTS
			dfi.SetValueIfNotNull("COMMENTS", value)

			' REQUIRECODE is read on load but never written here, so a value set on the client is
			' not part of a save.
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
			' This uses the same SetValues as the load path.
			SetValues(dataFormItem)
		End Sub
	End Class
End Namespace

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.ConstituentCorrespondence
	
	'''<summary>
	'''Utility class for loading forms of type ConstituentCorrespondenceEditForm2 
	'''</summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentCorrespondenceEditForm2

		''' <summary>
		''' Only shared members are used. The private constructor prevents instances.
		''' </summary>
		Private Sub New()
		End Sub

		''' <summary>
		''' Data Form Spec Id for Data Form of type ConstituentCorrespondenceEditForm2 
		''' </summary>
		Public Shared ReadOnly Property SpecId As System.Guid
			Get
				Return _specId
			End Get
		End Property
		''' <summary>
		''' This ID identifies the form to the server. DataFormInstanceID returns it too, so loads
		''' and saves through these classes stay on the same form.
		''' </summary>
		Private Shared ReadOnly _specId As System.Guid = New System.Guid("19b89b6c-9be9-42ff-bd55-2d900bf80b3b")

		''' <summary>
		''' Create a request object that can be used to load a form of type ConstituentCorrespondenceEditForm2 .
		''' </summary>
		Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
			' The request carries this form's spec ID. Further fields may be set on it before it
			' is passed to LoadData.
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function
		
		''' <summary>
		''' Loads the data for a ConstituentCorrespondenceEditForm2 form.
		''' </summary>
		''' <param name="provider">The web service provider.</param>
		''' <param name="recordID">The record identifier used to initialize the form.</param>
		''' <remarks>Serialized DataForm definition information (serialized as an Xml string) is returned in DataFormItem.Definition.DefinitionXml.</remarks>
		Public Shared Function LoadData(
			ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As ConstituentCorrespondenceEditForm2Data

			Dim request As ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
			' The record to load is chosen only by RecordID. No other request field is set here.
			request.RecordID = recordID

			Return LoadData(provider, request)
		End Function

		''' <summary>
		''' Loads the data for a ConstituentCorrespondenceEditForm2 form.
		''' </summary>
		''' <param name="provider">The web service provider.</param>
		''' <param name="request">A Data Form Load Request object.</param>
		''' <remarks>Serialized DataForm definition information (serialized as an Xml string) is returned in DataFormItem.Definition.DefinitionXml.</remarks>
		Public Shared Function LoadData(
			ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) As ConstituentCorrespondenceEditForm2Data

			' The type argument decides which data class is built from the reply, and it must
			' belong to the same spec ID.
			Return DataFormServices.GetFormData(Of ConstituentCorrespondenceEditForm2Data)(provider, request)
		End Function
	End Class

	
	''' <summary>
	''' Represents data returned for a ConstituentCorrespondenceEditForm2 form.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentCorrespondenceEditForm2Data
		Inherits Eltelix.DorveTec.WebAPI.EditFormData

		''' <summary>
		''' Create a new instance of ConstituentCorrespondenceEditForm2Data.
		''' </summary>
		Public Sub New()
			' There is no record ID and no values: every property starts as Nothing.
			MyBase.New(Nothing)
		End Sub

		''' <summary>
		''' Create a new instance of ConstituentCorrespondenceEditForm2Data
		''' initialized based on the information in the Request.
		''' </summary>
		''' <param name="reply">The FormLoadReply returned by the server.</param>
		''' <param name="request">The FormLoadRequest object.  This method may optionally reference information 
		''' from the request when initializing the form data, such as FromRecordID, QueryParamValues, and SecurityIntent.
		''' </param>
		Friend Sub New(ByVal reply As ServiceProxy.DataFormLoadReply, ByVal request As ServiceProxy.DataFormLoadRequest)
			' request is used without a null check and must not be Nothing. Its RecordID goes to
			' the base constructor.
			MyBase.New(request.RecordID)
			' If there is no reply or no form item, the instance keeps Nothing in every property
			' instead of failing.
			If Nothing IsNot reply AndAlso Nothing IsNot reply.DataFormItem Then
				SetValues(reply.DataFormItem)
			End If
		End Sub

		''' <summary>
		''' Create a new instance of the ConstituentCorrespondenceEditForm2Data class
		''' initialized based on the information in the provided Data Form Item.
		''' </summary>
		Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			If Nothing IsNot dfi Then
				' SetValues runs only for a non-Nothing item. Otherwise all properties stay
				' Nothing.
				SetValues(dfi)
			End If
		End Sub

		''' <summary>
		''' Create a new instance of the ConstituentCorrespondenceEditForm2Data class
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
				' This must equal ConstituentCorrespondenceEditForm2.SpecId, or a save would
				' address a different form.
				Return ConstituentCorrespondenceEditForm2.SpecId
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
			' The property changes only when the lookup succeeds. Absent fields keep their current
			' values, so repeated calls merge.
			If dfi.TryGetValueForPropertyAssignment("CORRESPONDENCECODEID", asGuid) Then
				CORRESPONDENCECODEID = asGuid
			End If

			' scalar property conversion for DATESENT of type Date
			Dim asDate As System.Nullable(Of System.DateTime) = Nothing
			' The local is a Nullable that starts as Nothing, matching the property type.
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
			' A fresh item is built each time. Later changes to it do not affect this instance.
			Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
			Dim value As Object = Nothing

			value = CORRESPONDENCECODEID
			' Boxing an empty Nullable into Object yields Nothing, so an unset ID or date reaches
			' SetValueIfNotNull as Nothing.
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
			' This shares SetValues with the load path, so the output of ToDataFormItem reads back
			' into an equal instance.
			SetValues(dataFormItem)
		End Sub
	End Class
End Namespace

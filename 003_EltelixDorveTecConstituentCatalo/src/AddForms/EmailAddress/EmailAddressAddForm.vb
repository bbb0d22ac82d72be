' Loads the data behind the email address add form, which is identified by one fixed spec GUID.
' CreateLoadRequest builds a load request for that GUID from the provider. The record-id overload
' of LoadData sets the record the new address belongs to, then passes the request on to
' DataFormServices.GetFormData, which returns a typed EmailAddressAddFormData. That data object
' reports the same SpecId as its DataFormInstanceID.
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.EmailAddress
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class EmailAddressAddForm
		''' <summary>
		''' All members are Shared, so the private constructor keeps callers from creating
		''' instances.
		''' </summary>
		Private Sub New()
			MyBase.New()
		End Sub

		Public Shared ReadOnly Property SpecId() As System.Guid
			Get
				Return _specId
			End Get
		End Property
		Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest

			Dim request As DataFormLoadRequest = Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
			Return request

		End Function
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As EmailAddressAddFormData

			Dim request As DataFormLoadRequest = CreateLoadRequest(provider)
			' The context record must be set after the request is created and before it is sent.
			request.ContextRecordID = contextRecordId

			Return LoadData(provider, request)

		End Function
		''' <summary>
		''' This overload lets callers adjust a request from CreateLoadRequest before loading.
		''' </summary>
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As EmailAddressAddFormData

			Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of EmailAddressAddFormData)(provider, request)

		End Function
		''' <summary>
		''' A Shared ReadOnly field is set once, before any Shared member first uses it.
		''' </summary>
		Private Shared ReadOnly _specId As Guid = New Guid("{d4c499eb-afaf-458a-8032-c9f9dd120515}")
	End Class
End Namespace

' Creates load requests for the attachment edit form and returns its loaded data.
' CreateLoadRequest binds a request to the shared spec id. The record-id overload of LoadData sets
' RecordID on that request, and the request overload passes it to DataFormServices.GetFormData for
' typed ConstituentAttachmentEditFormData.
Imports System
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace EditForms.ConstituentAttachment
	<CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentAttachmentEditForm
		Private Sub New()
		End Sub

		''' <summary>
		''' Shared read-only value used by both SpecId and CreateLoadRequest, so every request and
		''' the data class's DataFormInstanceID agree.
		''' </summary>
		Private Shared ReadOnly _specId As Guid

		Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return _specId
			End Get
		End Property

		Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function

		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As ConstituentAttachmentEditFormData
			Dim dataFormLoadRequest As DataFormLoadRequest = CreateLoadRequest(provider)
			dataFormLoadRequest.RecordID = recordID
			Return LoadData(provider, dataFormLoadRequest)
		End Function

		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As ConstituentAttachmentEditFormData
			Return DataFormServices.GetFormData(Of ConstituentAttachmentEditFormData)(provider, request)
		End Function

	End Class

End Namespace

' Provides a static entry point for loading the batch row edit form. It builds a load request
' keyed by this form's spec id and returns the result as
' ConstituentAddressUpdateBatchRowEditFormData. The record-id overload of LoadData creates the
' request, sets the id and hands it to the request overload, which calls
' DataFormServices.GetFormData.
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.ConstituentAddressUpdateBatchRow
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class ConstituentAddressUpdateBatchRowEditForm

		Private Shared ReadOnly _specId As System.Guid

		Private Sub New()
			' There is no need to create an instance of this class.
		End Sub

		''' <summary>
		''' ConstituentAddressUpdateBatchRowEditFormData returns this value as its
		''' DataFormInstanceID.
		''' </summary>
		Public Shared ReadOnly Property SpecId() As System.Guid
			Get
				Return _specId
			End Get
		End Property

		''' <summary>
		''' A caller can take this request, adjust it, and pass it to the request overload of
		''' LoadData.
		''' </summary>
		Public Shared Function CreateLoadRequest(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function

		Public Shared Function LoadData(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, recordID As String) As ConstituentAddressUpdateBatchRowEditFormData
			Dim req As ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
			' The record id must be on the request before it is sent, because the data object's
			' constructor copies its record id from the request.
			req.RecordID = recordID
			Return LoadData(provider, req)
		End Function

		Public Shared Function LoadData(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, request As ServiceProxy.DataFormLoadRequest) As ConstituentAddressUpdateBatchRowEditFormData
			Return DataFormServices.GetFormData(Of ConstituentAddressUpdateBatchRowEditFormData)(provider, request)
		End Function

	End Class

End Namespace

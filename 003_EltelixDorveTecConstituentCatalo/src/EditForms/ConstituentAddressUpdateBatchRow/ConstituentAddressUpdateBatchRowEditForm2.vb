' Provides the same static load path as the first batch row edit form, but keyed by this class's
' own spec id. It returns ConstituentAddressUpdateBatchRowEditForm2Data. LoadData by record id
' creates the request, sets the id and delegates to the request overload, which calls
' DataFormServices.GetFormData.
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.ConstituentAddressUpdateBatchRow
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class ConstituentAddressUpdateBatchRowEditForm2

		Private Shared ReadOnly _specId As System.Guid

		Private Sub New()
			' There is no need to create an instance of this class.
		End Sub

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

		Public Shared Function LoadData(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, recordID As String) As ConstituentAddressUpdateBatchRowEditForm2Data
			Dim req As ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
			' The record id is set here before the request is sent.
			req.RecordID = recordID
			Return LoadData(provider, req)
		End Function

		Public Shared Function LoadData(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, request As ServiceProxy.DataFormLoadRequest) As ConstituentAddressUpdateBatchRowEditForm2Data
			Return DataFormServices.GetFormData(Of ConstituentAddressUpdateBatchRowEditForm2Data)(provider, request)
		End Function

	End Class
End Namespace

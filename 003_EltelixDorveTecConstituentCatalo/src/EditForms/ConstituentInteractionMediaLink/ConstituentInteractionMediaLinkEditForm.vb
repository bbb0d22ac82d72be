' Loads the constituent interaction media link edit form's data. CreateLoadRequest makes a
' DataFormServices load request for the shared spec ID. LoadData by record ID fills in the
' request's RecordID and forwards the request to the other overload, which returns
' ConstituentInteractionMediaLinkEditFormData through GetFormData. The private constructor leaves
' only the shared members usable.
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.ConstituentInteractionMediaLink
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentInteractionMediaLinkEditForm
        Private Shared ReadOnly _specId As Guid
		Private Sub New()
		End Sub

		Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return _specId
			End Get
		End Property

		Public Shared Function CreateLoadRequest(provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function

		Public Shared Function LoadData(provider As DorveTecWebServiceProvider, recordID As String) As ConstituentInteractionMediaLinkEditFormData
			Dim request As ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
			request.RecordID = recordID
			Return LoadData(provider, request)
		End Function

		Public Shared Function LoadData(provider As DorveTecWebServiceProvider, request As ServiceProxy.DataFormLoadRequest) As ConstituentInteractionMediaLinkEditFormData
			Return DataFormServices.GetFormData(Of ConstituentInteractionMediaLinkEditFormData)(provider, request)
		End Function

	End Class
End Namespace

' Loads one interaction batch row edit form. Every load request built here carries a fixed form
' identifier, and the request goes through DataFormServices, which returns a filled
' InteractionBatchRowEditFormData.
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace EditForms.BatchInteraction
	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class InteractionBatchRowEditForm
		Private Sub New()
		End Sub
		
		''' <summary>
		''' This is the form identifier sent with each load request.
		''' InteractionBatchRowEditFormData.DataFormInstanceID returns the same value.
		''' </summary>
		Private Shared ReadOnly _specId As Guid = New Guid("{8c0f265f-086b-44d8-b336-ee87bed79ac3}")
		
		Public Shared ReadOnly Property SpecId As Guid
			Get
				Return _specId
			End Get
		End Property
		
		Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function
		
		''' <summary>
		''' Builds a request for the fixed form and sets the record to load. It then hands off to
		''' the request overload, so both overloads end in the same service call.
		''' </summary>
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As InteractionBatchRowEditFormData
			Dim request As DataFormLoadRequest = CreateLoadRequest(provider)
			request.RecordID = recordID
			Return LoadData(provider, request)
		End Function
		
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As InteractionBatchRowEditFormData
			Return DataFormServices.GetFormData(Of InteractionBatchRowEditFormData)(provider, request)
		End Function
		
	End Class
End Namespace

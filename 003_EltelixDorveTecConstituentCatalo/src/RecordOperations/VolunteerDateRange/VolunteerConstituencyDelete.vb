' Puts one record operation on the web service behind shared calls. Each call builds a request
' with this class's SpecId and the given record ID, then leaves execution, or retrieval of the
' prompt string, to RecordOpServices.
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.WebAPI

Namespace RecordOperations.VolunteerDateRange
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class VolunteerConstituencyDelete

		''' <summary>
		''' Private so no instance can be made; the class is used only through its shared members.
		''' </summary>
		Private Sub New()
		End Sub


		Private Shared _specId As System.Guid

		Public Shared ReadOnly Property SpecId() As System.Guid
			Get
				Return _specId
			End Get
		End Property


		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As RecordOperationPerformRequest
			Return RecordOpServices.CreateRecordOperationPerformRequest(provider, SpecId)
		End Function

		Public Shared Sub ExecuteOperation(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String)
			' Going through CreateRequest keeps SpecId applied in one place; the ID must be set
			' here because the next overload forwards the request as is.
			Dim req As RecordOperationPerformRequest = CreateRequest(provider)
			req.ID = recordID
			ExecuteOperation(provider, req)
		End Sub

		Public Shared Sub ExecuteOperation(ByVal provider As DorveTecWebServiceProvider, ByVal request As RecordOperationPerformRequest)
			RecordOpServices.ExecuteOperation(provider, request)
		End Sub

		Public Shared Function GetPrompt(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As String
			Dim req As RecordOperationGetPromptRequest = RecordOpServices.CreateGetPromptRequest(provider, SpecId)
			req.ID = recordID
			Return RecordOpServices.GetPrompt(provider, req)
		End Function
	End Class
End Namespace

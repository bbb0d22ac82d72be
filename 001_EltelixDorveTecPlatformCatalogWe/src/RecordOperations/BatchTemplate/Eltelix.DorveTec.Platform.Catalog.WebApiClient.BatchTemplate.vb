' Wraps a single record operation so that code holding a DorveTecWebServiceProvider can execute
' it, or get its prompt, for a given record ID. Both paths build a request through
' RecordOpServices with the class's SpecId, set its Id and pass it back to RecordOpServices.
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.WebAPI

Namespace RecordOperations.BatchTemplate

	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	  Public NotInheritable Class BatchTemplateDelete

		Private Sub New()
		End Sub

		Private Shared _specId As System.Guid

		''' <summary>
		''' Callers can read this value but not set it; passing it to
		''' RecordOpServices.CreateRecordOperationPerformRequest themselves makes the same call that
		''' CreateRequest makes.
		''' </summary>
		Public Shared ReadOnly Property SpecId() As Global.System.Guid
			Get
				Return _specId
			End Get
		End Property

		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As RecordOperationPerformRequest
			Return RecordOpServices.CreateRecordOperationPerformRequest(provider, BatchTemplateDelete.SpecId)
		End Function

		Public Shared Sub ExecuteOperation(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String)
			Dim request As RecordOperationPerformRequest = CreateRequest(provider)
			request.Id = recordID
			BatchTemplateDelete.ExecuteOperation(provider, request)
		End Sub

		Public Shared Sub ExecuteOperation(ByVal provider As DorveTecWebServiceProvider, ByVal request As RecordOperationPerformRequest)
			RecordOpServices.ExecuteOperation(provider, request)
		End Sub

		Public Shared Function GetPrompt(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As String
			' A prompt request carries the same SpecId as the perform request built by
			' CreateRequest.
			Dim request As RecordOperationGetPromptRequest = RecordOpServices.CreateGetPromptRequest(provider, BatchTemplateDelete.SpecId)
			request.Id = recordID
			Return RecordOpServices.GetPrompt(provider, request)
		End Function

	End Class
End Namespace

' Wraps one record operation behind Shared methods that take a provider and a record ID. Each
' method asks RecordOpServices for a request tied to SpecId, sets Id, and hands the request back
' to RecordOpServices to execute or to produce prompt text.
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.WebAPI

Namespace RecordOperations.BatchWorkflowTask

	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	  Public NotInheritable Class BatchWorkflowStepDelete

		''' <summary>
		''' There are no instances, because the private constructor leaves only the Shared members
		''' usable.
		''' </summary>
		Private Sub New()
		End Sub

		Private Shared _specId As System.Guid

		Public Shared ReadOnly Property SpecId() As Global.System.Guid
			Get
				Return _specId
			End Get
		End Property

		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As RecordOperationPerformRequest
			Return RecordOpServices.CreateRecordOperationPerformRequest(provider, BatchWorkflowStepDelete.SpecId)
		End Function

		Public Shared Sub ExecuteOperation(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String)
			Dim request As RecordOperationPerformRequest = CreateRequest(provider)
			request.Id = recordID
			BatchWorkflowStepDelete.ExecuteOperation(provider, request)
		End Sub

		Public Shared Sub ExecuteOperation(ByVal provider As DorveTecWebServiceProvider, ByVal request As RecordOperationPerformRequest)
			RecordOpServices.ExecuteOperation(provider, request)
		End Sub

		Public Shared Function GetPrompt(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As String
			Dim request As RecordOperationGetPromptRequest = RecordOpServices.CreateGetPromptRequest(provider, BatchWorkflowStepDelete.SpecId)
			request.Id = recordID
			' Nothing is cached, so a second call with the same record ID builds and sends a new
			' prompt request.
			Return RecordOpServices.GetPrompt(provider, request)
		End Function

	End Class
End Namespace

' Pairs two wrappers over record operations that run against a record ID through RecordOpServices.
' Both follow the same order: build a request with the class's SpecId, set Id to the record ID,
' then execute it or fetch its prompt. Neither class holds state beyond its shared SpecId, so
' calls can be made in any order.
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.WebAPI

Namespace RecordOperations.BatchDesign

	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	  Public NotInheritable Class BatchMakeActive

		Private Sub New()
		End Sub

		Private Shared _specId As System.Guid

		Public Shared ReadOnly Property SpecId() As Global.System.Guid
			Get
				Return _specId
			End Get
		End Property

		''' <summary>
		''' Callers who need more than an Id on the request start here and then call the request
		''' overload of ExecuteOperation.
		''' </summary>
		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As RecordOperationPerformRequest
			Return RecordOpServices.CreateRecordOperationPerformRequest(provider, BatchMakeActive.SpecId)
		End Function

		Public Shared Sub ExecuteOperation(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String)
			Dim request As RecordOperationPerformRequest = CreateRequest(provider)
			request.Id = recordID
			' ExecuteOperation is a Sub, so neither overload returns anything to the caller.
			BatchMakeActive.ExecuteOperation(provider, request)
		End Sub

		Public Shared Sub ExecuteOperation(ByVal provider As DorveTecWebServiceProvider, ByVal request As RecordOperationPerformRequest)
			RecordOpServices.ExecuteOperation(provider, request)
		End Sub

		Public Shared Function GetPrompt(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As String
			Dim request As RecordOperationGetPromptRequest = RecordOpServices.CreateGetPromptRequest(provider, BatchMakeActive.SpecId)
			request.Id = recordID
			Return RecordOpServices.GetPrompt(provider, request)
		End Function

	End Class

	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	  Public NotInheritable Class BatchMakeInactive

		Private Sub New()
		End Sub

		''' <summary>
		''' BatchMakeInactive keeps its own shared value instead of reusing BatchMakeActive's, so
		''' each class sends its own SpecId.
		''' </summary>
		Private Shared _specId As System.Guid

		Public Shared ReadOnly Property SpecId() As Global.System.Guid
			Get
				Return _specId
			End Get
		End Property

		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As RecordOperationPerformRequest
			Return RecordOpServices.CreateRecordOperationPerformRequest(provider, BatchMakeInactive.SpecId)
		End Function

		Public Shared Sub ExecuteOperation(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String)
			Dim request As RecordOperationPerformRequest = CreateRequest(provider)
			' The record ID is not validated here; it is copied onto the request as given.
			request.Id = recordID
			BatchMakeInactive.ExecuteOperation(provider, request)
		End Sub

		Public Shared Sub ExecuteOperation(ByVal provider As DorveTecWebServiceProvider, ByVal request As RecordOperationPerformRequest)
			RecordOpServices.ExecuteOperation(provider, request)
		End Sub

		Public Shared Function GetPrompt(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As String
			' Prompt requests carry the same SpecId that ExecuteOperation sends for this class.
			Dim request As RecordOperationGetPromptRequest = RecordOpServices.CreateGetPromptRequest(provider, BatchMakeInactive.SpecId)
			request.Id = recordID
			Return RecordOpServices.GetPrompt(provider, request)
		End Function

	End Class
End Namespace

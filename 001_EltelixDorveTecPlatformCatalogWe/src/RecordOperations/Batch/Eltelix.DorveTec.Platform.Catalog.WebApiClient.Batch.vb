' Wraps three record operations in the Batch namespace for callers that hold a
' DorveTecWebServiceProvider. Each class is static-only, keeps its own shared SpecId and builds
' every request through RecordOpServices with that SpecId. Which operation runs is therefore
' decided by which class is called; the caller supplies only the record ID. Execution and prompt
' retrieval are separate paths that both end in RecordOpServices.
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.WebAPI

Namespace RecordOperations.Batch

	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	  Public NotInheritable Class BatchDelete

		''' <summary>
		''' Private, so no instance can be made; the class only holds Shared members.
		''' </summary>
		Private Sub New()
		End Sub

		Private Shared _specId As System.Guid

		Public Shared ReadOnly Property SpecId() As Global.System.Guid
			Get
				Return _specId
			End Get
		End Property

		''' <summary>
		''' SpecId is read at each call, so whatever _specId holds at that moment goes into the
		''' request.
		''' </summary>
		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As RecordOperationPerformRequest
			Return RecordOpServices.CreateRecordOperationPerformRequest(provider, BatchDelete.SpecId)
		End Function

		Public Shared Sub ExecuteOperation(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String)
			Dim request As RecordOperationPerformRequest = CreateRequest(provider)
			' Setting Id on the freshly built request is the only difference between this overload
			' and calling CreateRequest and then the request overload yourself.
			request.Id = recordID
			BatchDelete.ExecuteOperation(provider, request)
		End Sub

		''' <summary>
		''' This overload is the only path to RecordOpServices.ExecuteOperation in the class; the
		''' record-ID overload ends here too.
		''' </summary>
		Public Shared Sub ExecuteOperation(ByVal provider As DorveTecWebServiceProvider, ByVal request As RecordOperationPerformRequest)
			RecordOpServices.ExecuteOperation(provider, request)
		End Sub

		Public Shared Function GetPrompt(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As String
			' CreateGetPromptRequest is used instead of CreateRequest because the prompt call
			' takes a RecordOperationGetPromptRequest.
			Dim request As RecordOperationGetPromptRequest = RecordOpServices.CreateGetPromptRequest(provider, BatchDelete.SpecId)
			request.Id = recordID
			Return RecordOpServices.GetPrompt(provider, request)
		End Function

	End Class

	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	  Public NotInheritable Class BatchDeleteDefault

		Private Sub New()
		End Sub

		''' <summary>
		''' BatchDeleteDefault has its own copy, independent of BatchDelete's _specId.
		''' </summary>
		Private Shared _specId As System.Guid

		Public Shared ReadOnly Property SpecId() As Global.System.Guid
			Get
				Return _specId
			End Get
		End Property

		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As RecordOperationPerformRequest
			Return RecordOpServices.CreateRecordOperationPerformRequest(provider, BatchDeleteDefault.SpecId)
		End Function

		Public Shared Sub ExecuteOperation(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String)
			Dim request As RecordOperationPerformRequest = CreateRequest(provider)
			request.Id = recordID
			' Qualifying the call with the class name makes it explicit that this class's own
			' request overload runs.
			BatchDeleteDefault.ExecuteOperation(provider, request)
		End Sub

		Public Shared Sub ExecuteOperation(ByVal provider As DorveTecWebServiceProvider, ByVal request As RecordOperationPerformRequest)
			RecordOpServices.ExecuteOperation(provider, request)
		End Sub

		Public Shared Function GetPrompt(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As String
			Dim request As RecordOperationGetPromptRequest = RecordOpServices.CreateGetPromptRequest(provider, BatchDeleteDefault.SpecId)
			request.Id = recordID
			Return RecordOpServices.GetPrompt(provider, request)
		End Function

	End Class

	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	  Public NotInheritable Class BatchUpdateProjectedTotals

		Private Sub New()
		End Sub

		Private Shared _specId As System.Guid

		Public Shared ReadOnly Property SpecId() As Global.System.Guid
			Get
				Return _specId
			End Get
		End Property

		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As RecordOperationPerformRequest
			Return RecordOpServices.CreateRecordOperationPerformRequest(provider, BatchUpdateProjectedTotals.SpecId)
		End Function

		Public Shared Sub ExecuteOperation(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String)
			Dim request As RecordOperationPerformRequest = CreateRequest(provider)
			request.Id = recordID
			' Id is assigned before this call, so the forwarded request already names the target
			' record.
			BatchUpdateProjectedTotals.ExecuteOperation(provider, request)
		End Sub

		Public Shared Sub ExecuteOperation(ByVal provider As DorveTecWebServiceProvider, ByVal request As RecordOperationPerformRequest)
			RecordOpServices.ExecuteOperation(provider, request)
		End Sub

		Public Shared Function GetPrompt(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As String
			Dim request As RecordOperationGetPromptRequest = RecordOpServices.CreateGetPromptRequest(provider, BatchUpdateProjectedTotals.SpecId)
			' The returned string is whatever RecordOpServices.GetPrompt returns, with no
			' formatting or null handling added here.
			request.Id = recordID
			Return RecordOpServices.GetPrompt(provider, request)
		End Function

	End Class
End Namespace

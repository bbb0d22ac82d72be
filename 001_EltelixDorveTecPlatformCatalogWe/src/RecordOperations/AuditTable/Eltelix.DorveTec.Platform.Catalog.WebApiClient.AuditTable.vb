' Provides three wrappers that differ only in the SpecId each one stamps into its requests. A
' caller either passes a record ID to ExecuteOperation, which builds, fills and forwards the
' request, or calls CreateRequest, adjusts the request and passes it to the other ExecuteOperation
' overload. GetPrompt follows the same build, set and forward path with a prompt request and
' returns the string RecordOpServices gives back.
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.WebAPI

Namespace RecordOperations.AuditTable

	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	  Public NotInheritable Class AuditTableDisable

		Private Sub New()
		End Sub

		''' <summary>
		''' This is the only per-class state, and code in this class only reads it, through SpecId.
		''' </summary>
		Private Shared _specId As System.Guid

		Public Shared ReadOnly Property SpecId() As Global.System.Guid
			Get
				Return _specId
			End Get
		End Property

		''' <summary>
		''' Construction is left entirely to RecordOpServices; the caller's provider is passed along
		''' with SpecId.
		''' </summary>
		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As RecordOperationPerformRequest
			Return RecordOpServices.CreateRecordOperationPerformRequest(provider, AuditTableDisable.SpecId)
		End Function

		Public Shared Sub ExecuteOperation(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String)
			Dim request As RecordOperationPerformRequest = CreateRequest(provider)
			' The request from CreateRequest is changed here and not kept, so each call sends a
			' fresh request.
			request.Id = recordID
			AuditTableDisable.ExecuteOperation(provider, request)
		End Sub

		''' <summary>
		''' Exceptions from RecordOpServices are not caught in this class and reach the caller.
		''' </summary>
		Public Shared Sub ExecuteOperation(ByVal provider As DorveTecWebServiceProvider, ByVal request As RecordOperationPerformRequest)
			RecordOpServices.ExecuteOperation(provider, request)
		End Sub

		Public Shared Function GetPrompt(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As String
			' GetPrompt stands on its own and need not be called before ExecuteOperation; nothing
			' in this class ties the two calls together.
			Dim request As RecordOperationGetPromptRequest = RecordOpServices.CreateGetPromptRequest(provider, AuditTableDisable.SpecId)
			request.Id = recordID
			Return RecordOpServices.GetPrompt(provider, request)
		End Function

	End Class

	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	  Public NotInheritable Class AuditTableEnable

		Private Sub New()
		End Sub

		Private Shared _specId As System.Guid

		Public Shared ReadOnly Property SpecId() As Global.System.Guid
			Get
				Return _specId
			End Get
		End Property

		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As RecordOperationPerformRequest
			Return RecordOpServices.CreateRecordOperationPerformRequest(provider, AuditTableEnable.SpecId)
		End Function

		Public Shared Sub ExecuteOperation(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String)
			Dim request As RecordOperationPerformRequest = CreateRequest(provider)
			request.Id = recordID
			' Overload resolution picks the request version because the second argument is a
			' RecordOperationPerformRequest.
			AuditTableEnable.ExecuteOperation(provider, request)
		End Sub

		Public Shared Sub ExecuteOperation(ByVal provider As DorveTecWebServiceProvider, ByVal request As RecordOperationPerformRequest)
			RecordOpServices.ExecuteOperation(provider, request)
		End Sub

		Public Shared Function GetPrompt(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As String
			Dim request As RecordOperationGetPromptRequest = RecordOpServices.CreateGetPromptRequest(provider, AuditTableEnable.SpecId)
			request.Id = recordID
			Return RecordOpServices.GetPrompt(provider, request)
		End Function

	End Class

	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	  Public NotInheritable Class AuditTablePurge

		Private Sub New()
		End Sub

		''' <summary>
		''' Each of the three classes declares its own copy, so their SpecId values are independent.
		''' </summary>
		Private Shared _specId As System.Guid

		Public Shared ReadOnly Property SpecId() As Global.System.Guid
			Get
				Return _specId
			End Get
		End Property

		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As RecordOperationPerformRequest
			Return RecordOpServices.CreateRecordOperationPerformRequest(provider, AuditTablePurge.SpecId)
		End Function

		Public Shared Sub ExecuteOperation(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String)
			Dim request As RecordOperationPerformRequest = CreateRequest(provider)
			request.Id = recordID
			AuditTablePurge.ExecuteOperation(provider, request)
		End Sub

		Public Shared Sub ExecuteOperation(ByVal provider As DorveTecWebServiceProvider, ByVal request As RecordOperationPerformRequest)
			RecordOpServices.ExecuteOperation(provider, request)
		End Sub

		Public Shared Function GetPrompt(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As String
			' A new prompt request is built on every call, and no result is cached between calls.
			Dim request As RecordOperationGetPromptRequest = RecordOpServices.CreateGetPromptRequest(provider, AuditTablePurge.SpecId)
			request.Id = recordID
			Return RecordOpServices.GetPrompt(provider, request)
		End Function

	End Class
End Namespace

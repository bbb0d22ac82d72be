' Holds two wrappers of the same shape for record operations on the web service. They differ only
' in the SpecId each reads from its own shared field, and they share no state. In either class, a
' call builds a request tagged with that SpecId, sets the record ID and passes the request to
' RecordOpServices to perform the operation or to return its prompt text.
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.WebAPI

Namespace RecordOperations.Response
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ResponseDelete

		Private Sub New()
		End Sub


		Private Shared _specId As System.Guid

		''' <summary>
		''' Every request this class builds, whether to perform or to prompt, takes its operation
		''' identity from this property.
		''' </summary>
		Public Shared ReadOnly Property SpecId() As System.Guid
			Get
				Return _specId
			End Get
		End Property


		''' <summary>
		''' Public so callers can fill further request fields before passing the result to the
		''' request overload of ExecuteOperation.
		''' </summary>
		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As RecordOperationPerformRequest
			Return RecordOpServices.CreateRecordOperationPerformRequest(provider, SpecId)
		End Function

		Public Shared Sub ExecuteOperation(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String)
			Dim req As RecordOperationPerformRequest = CreateRequest(provider)
			req.ID = recordID
			ExecuteOperation(provider, req)
		End Sub

		Public Shared Sub ExecuteOperation(ByVal provider As DorveTecWebServiceProvider, ByVal request As RecordOperationPerformRequest)
			RecordOpServices.ExecuteOperation(provider, request)
		End Sub

		''' <summary>
		''' Builds a separate prompt request rather than using CreateRequest, and reads no state
		''' left by ExecuteOperation, so the two calls may come in either order.
		''' </summary>
		Public Shared Function GetPrompt(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As String
			Dim req As RecordOperationGetPromptRequest = RecordOpServices.CreateGetPromptRequest(provider, SpecId)
			req.ID = recordID
			Return RecordOpServices.GetPrompt(provider, req)
		End Function
	End Class

	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ResponseToggleActive

		Private Sub New()
		End Sub


		Private Shared _specId As System.Guid

		Public Shared ReadOnly Property SpecId() As System.Guid
			Get
				Return _specId
			End Get
		End Property


		''' <summary>
		''' Same shape as ResponseDelete.CreateRequest; only this class's own SpecId distinguishes
		''' the request it returns.
		''' </summary>
		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As RecordOperationPerformRequest
			Return RecordOpServices.CreateRecordOperationPerformRequest(provider, SpecId)
		End Function

		Public Shared Sub ExecuteOperation(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String)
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

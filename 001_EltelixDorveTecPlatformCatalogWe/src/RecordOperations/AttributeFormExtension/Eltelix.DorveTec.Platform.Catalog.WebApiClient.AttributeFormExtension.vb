' Holds two record-operation wrappers that share one pattern but are independent. Each class keeps
' its own shared _specId and builds its perform and prompt requests through RecordOpServices,
' keyed by that value. It sets the record ID on each request and hands it back to
' RecordOpServices. Calling a member of one class never touches the other's SpecId.
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.WebAPI

Namespace RecordOperations.AttributeFormExtension

	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	  Public NotInheritable Class AttributeFormExtensionDelete

		Private Sub New()
		End Sub

		Private Shared _specId As System.Guid

		Public Shared ReadOnly Property SpecId() As Global.System.Guid
			Get
				Return _specId
			End Get
		End Property

		''' <summary>
		''' Returns a request that has its SpecId but no Id from this class; callers who use it
		''' directly must set Id and any other fields before passing it to the request overload of
		''' ExecuteOperation.
		''' </summary>
		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As RecordOperationPerformRequest
			Return RecordOpServices.CreateRecordOperationPerformRequest(provider, AttributeFormExtensionDelete.SpecId)
		End Function

		Public Shared Sub ExecuteOperation(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String)
			Dim request As RecordOperationPerformRequest = CreateRequest(provider)
			' Id is set before the request is executed, and the value is assigned as given, so
			' Nothing is passed on unchecked.
			request.Id = recordID
			AttributeFormExtensionDelete.ExecuteOperation(provider, request)
		End Sub

		Public Shared Sub ExecuteOperation(ByVal provider As DorveTecWebServiceProvider, ByVal request As RecordOperationPerformRequest)
			RecordOpServices.ExecuteOperation(provider, request)
		End Sub

		Public Shared Function GetPrompt(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As String
			' The prompt uses its own request type from CreateGetPromptRequest rather than
			' CreateRequest, but carries the same SpecId, so both kinds of request name the same
			' operation id.
			Dim request As RecordOperationGetPromptRequest = RecordOpServices.CreateGetPromptRequest(provider, AttributeFormExtensionDelete.SpecId)
			request.Id = recordID
			Return RecordOpServices.GetPrompt(provider, request)
		End Function

	End Class

	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	  Public NotInheritable Class AttributeFormExtensionToggleEnabled

		Private Sub New()
		End Sub

		''' <summary>
		''' Declared per class, so this value is distinct from AttributeFormExtensionDelete's
		''' _specId.
		''' </summary>
		Private Shared _specId As System.Guid

		Public Shared ReadOnly Property SpecId() As Global.System.Guid
			Get
				Return _specId
			End Get
		End Property

		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As RecordOperationPerformRequest
			Return RecordOpServices.CreateRecordOperationPerformRequest(provider, AttributeFormExtensionToggleEnabled.SpecId)
		End Function

		Public Shared Sub ExecuteOperation(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String)
			Dim request As RecordOperationPerformRequest = CreateRequest(provider)
			request.Id = recordID
			AttributeFormExtensionToggleEnabled.ExecuteOperation(provider, request)
		End Sub

		Public Shared Sub ExecuteOperation(ByVal provider As DorveTecWebServiceProvider, ByVal request As RecordOperationPerformRequest)
			RecordOpServices.ExecuteOperation(provider, request)
		End Sub

		Public Shared Function GetPrompt(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As String
			Dim request As RecordOperationGetPromptRequest = RecordOpServices.CreateGetPromptRequest(provider, AttributeFormExtensionToggleEnabled.SpecId)
			request.Id = recordID
			Return RecordOpServices.GetPrompt(provider, request)
		End Function

	End Class
End Namespace

' Exposes one record operation as Shared helpers that either run it for a record ID or fetch its
' prompt text. Every request is built by RecordOpServices around the class's SpecId and then sent
' back through RecordOpServices.
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.WebAPI

Namespace RecordOperations.BatchNumberingScheme

	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	  Public NotInheritable Class BatchNumberingSchemeDelete

		''' <summary>
		''' The class holds only Shared members, and its private constructor stops it from being
		''' instantiated.
		''' </summary>
		Private Sub New()
		End Sub

		''' <summary>
		''' Read only through SpecId, and every request this class builds carries it.
		''' </summary>
		Private Shared _specId As System.Guid

		Public Shared ReadOnly Property SpecId() As Global.System.Guid
			Get
				Return _specId
			End Get
		End Property

		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As RecordOperationPerformRequest
			Return RecordOpServices.CreateRecordOperationPerformRequest(provider, BatchNumberingSchemeDelete.SpecId)
		End Function

		Public Shared Sub ExecuteOperation(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String)
			Dim request As RecordOperationPerformRequest = CreateRequest(provider)
			request.Id = recordID
			BatchNumberingSchemeDelete.ExecuteOperation(provider, request)
		End Sub

		Public Shared Sub ExecuteOperation(ByVal provider As DorveTecWebServiceProvider, ByVal request As RecordOperationPerformRequest)
			RecordOpServices.ExecuteOperation(provider, request)
		End Sub

		Public Shared Function GetPrompt(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As String
			Dim request As RecordOperationGetPromptRequest = RecordOpServices.CreateGetPromptRequest(provider, BatchNumberingSchemeDelete.SpecId)
			request.Id = recordID
			' Returns the prompt string unchanged from RecordOpServices.GetPrompt.
			Return RecordOpServices.GetPrompt(provider, request)
		End Function

	End Class
End Namespace

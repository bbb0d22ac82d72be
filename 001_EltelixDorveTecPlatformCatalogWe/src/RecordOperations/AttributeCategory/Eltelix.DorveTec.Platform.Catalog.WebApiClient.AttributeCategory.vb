' Wraps a single record operation for a record ID. RecordOpServices builds the requests for
' running the operation and for getting its prompt, using the class's SpecId; the class sets the
' caller's record ID on each request and sends it back through RecordOpServices.
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.WebAPI

Namespace RecordOperations.AttributeCategory

	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	  Public NotInheritable Class AttributeCategoryDelete

		''' <summary>
		''' A private constructor together with NotInheritable means the type is never instantiated
		''' or extended, and all of its members are Shared.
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
			Return RecordOpServices.CreateRecordOperationPerformRequest(provider, AttributeCategoryDelete.SpecId)
		End Function

		Public Shared Sub ExecuteOperation(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String)
			Dim request As RecordOperationPerformRequest = CreateRequest(provider)
			request.Id = recordID
			AttributeCategoryDelete.ExecuteOperation(provider, request)
		End Sub

		''' <summary>
		''' Nothing here checks request.Id or which SpecId the request carries, so a request built
		''' elsewhere is sent as given.
		''' </summary>
		Public Shared Sub ExecuteOperation(ByVal provider As DorveTecWebServiceProvider, ByVal request As RecordOperationPerformRequest)
			RecordOpServices.ExecuteOperation(provider, request)
		End Sub

		Public Shared Function GetPrompt(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As String
			Dim request As RecordOperationGetPromptRequest = RecordOpServices.CreateGetPromptRequest(provider, AttributeCategoryDelete.SpecId)
			request.Id = recordID
			Return RecordOpServices.GetPrompt(provider, request)
		End Function

	End Class
End Namespace

Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.WebAPI

Namespace RecordOperations.CorrespondenceCode
	''' <summary>
	''' Shared-only wrapper that binds one record operation to its spec id; there is nothing to
	''' instantiate or subclass.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class CorrespondenceCodeMarkInactive
		''' <summary>
		''' CreateRequest and GetPrompt both build their requests from this id, so changing it
		''' retargets every method of the class at once.
		''' </summary>
		Private Shared _specId As Guid = New Guid("a69a4706-c64a-417d-988d-b80b0a972f99")

		''' <summary>
		''' Private so no instance can be created; every member is Shared.
		''' </summary>
		Private Sub New()
		End Sub

		Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return CorrespondenceCodeMarkInactive._specId
			End Get
		End Property

		''' <summary>
		''' Creates a new <see cref="RecordOperationPerformRequest" /> object for this service and record operation.
		''' </summary>
		''' <param name="provider">The provider instance to use for creating the request object.</param>
		''' <returns>The newly created request object, ready for populating and passing to <see cref="ExecuteOperation(Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider,Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest)" />.</returns>
		''' <remarks>Use this method if you intend to specify a schedule, reminder, or email task for the operation before performing it.</remarks>
		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As RecordOperationPerformRequest
			Return RecordOpServices.CreateRecordOperationPerformRequest(provider, SpecId)
		End Function

		''' <summary>
		''' Executes this record operation.
		''' </summary>
		''' <param name="provider">The instance of <see cref="DorveTecWebServiceProvider" /> to use to call the web service.</param>
		''' <param name="recordID">The record identifier of the record to use for this record operation.</param>
		Public Shared Sub ExecuteOperation(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String)

			' Built through CreateRequest so the request already carries SpecId; only ID is left
			' to fill.
			Dim request As RecordOperationPerformRequest = CorrespondenceCodeMarkInactive.CreateRequest(provider)
			' recordID is assigned as given, with no null or empty check at this level.
			request.ID = recordID

			ExecuteOperation(provider, request)
		End Sub

		''' <summary>
		''' Executes this record operation.
		''' </summary>
		''' <param name="provider">The instance of <see cref="DorveTecWebServiceProvider" /> to use to call the web service.</param>
		''' <param name="request">The populated request object to send to the web service. This object should have its <see cref="RecordOperationPerformRequest.ID" /> set prior to calling this method.</param>
		Public Shared Sub ExecuteOperation(ByVal provider As DorveTecWebServiceProvider, ByVal request As RecordOperationPerformRequest)
			' Forwards the request unchanged; neither its ID nor its spec id is checked here.
			RecordOpServices.ExecuteOperation(provider, request)
		End Sub

		''' <summary>
		''' Obtains the prompt for this record operation, filling in the parameters with values from the specified record.
		''' </summary>
		''' <param name="provider">The instance of <see cref="DorveTecWebServiceProvider" /> to use to call the web service.</param>
		''' <param name="recordID">The record to use to obtain the prompt.</param>
		''' <returns>The prompt to display, with parameters filled in.</returns>
		Public Shared Function GetPrompt(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As String
			' Prompt requests are a separate type, so a perform request from CreateRequest cannot
			' be reused here.
			Dim request As RecordOperationGetPromptRequest = RecordOpServices.CreateGetPromptRequest(provider, SpecId)
			request.ID = recordID

			Return RecordOpServices.GetPrompt(provider, request)
		End Function

	End Class

End Namespace

Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.WebAPI

Namespace RecordOperations.EducationalHistoryAttribute
	''' <summary>
	''' Shared-only wrapper for deleting an educational history attribute record.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class EducationalHistoryAttributeDelete
		''' <summary>
		''' Used by both CreateRequest and GetPrompt; changing it retargets the whole class.
		''' </summary>
		Private Shared _specId As Guid = New Guid("1cf1fe75-357c-4d9d-ba16-c05d3823e8e0")

		''' <summary>
		''' Private constructor; all members are Shared.
		''' </summary>
		Private Sub New()
		End Sub

		Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return EducationalHistoryAttributeDelete._specId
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

			' Routed through CreateRequest so the spec id is already present.
			Dim request As RecordOperationPerformRequest = EducationalHistoryAttributeDelete.CreateRequest(provider)
			' recordID reaches the service as given; null or empty is not rejected here.
			request.ID = recordID

			ExecuteOperation(provider, request)
		End Sub

		''' <summary>
		''' Executes this record operation.
		''' </summary>
		''' <param name="provider">The instance of <see cref="DorveTecWebServiceProvider" /> to use to call the web service.</param>
		''' <param name="request">The populated request object to send to the web service. This object should have its <see cref="RecordOperationPerformRequest.ID" /> set prior to calling this method.</param>
		Public Shared Sub ExecuteOperation(ByVal provider As DorveTecWebServiceProvider, ByVal request As RecordOperationPerformRequest)
			' No validation of the populated request; a missing ID passes through.
			RecordOpServices.ExecuteOperation(provider, request)
		End Sub

		''' <summary>
		''' Obtains the prompt for this record operation, filling in the parameters with values from the specified record.
		''' </summary>
		''' <param name="provider">The instance of <see cref="DorveTecWebServiceProvider" /> to use to call the web service.</param>
		''' <param name="recordID">The record to use to obtain the prompt.</param>
		''' <returns>The prompt to display, with parameters filled in.</returns>
		Public Shared Function GetPrompt(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As String
			' The prompt request is a separate type from the perform request, tied to the same
			' SpecId.
			Dim request As RecordOperationGetPromptRequest = RecordOpServices.CreateGetPromptRequest(provider, SpecId)
			request.ID = recordID

			Return RecordOpServices.GetPrompt(provider, request)
		End Function

	End Class

End Namespace

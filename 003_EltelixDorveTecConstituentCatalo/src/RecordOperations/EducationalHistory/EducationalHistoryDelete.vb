Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.WebAPI

Namespace RecordOperations.EducationalHistory
	''' <summary>
	''' Shared-only wrapper for deleting an educational history record.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class EducationalHistoryDelete
		''' <summary>
		''' Guid parsing ignores letter case, so this mixed-case text yields the same id as its
		''' lowercase form.
		''' </summary>
		Private Shared _specId As Guid = New Guid("1174CF95-CC26-42f2-92FF-F236F25C1569")

		''' <summary>
		''' Private so the class cannot be instantiated.
		''' </summary>
		Private Sub New()
		End Sub

		Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return EducationalHistoryDelete._specId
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

			' CreateRequest attaches SpecId; only the record identifier remains to set.
			Dim request As RecordOperationPerformRequest = EducationalHistoryDelete.CreateRequest(provider)
			' Assigned as given, with no null or empty check.
			request.ID = recordID

			ExecuteOperation(provider, request)
		End Sub

		''' <summary>
		''' Executes this record operation.
		''' </summary>
		''' <param name="provider">The instance of <see cref="DorveTecWebServiceProvider" /> to use to call the web service.</param>
		''' <param name="request">The populated request object to send to the web service. This object should have its <see cref="RecordOperationPerformRequest.ID" /> set prior to calling this method.</param>
		Public Shared Sub ExecuteOperation(ByVal provider As DorveTecWebServiceProvider, ByVal request As RecordOperationPerformRequest)
			' Sends the request unchanged; ID is not checked here.
			RecordOpServices.ExecuteOperation(provider, request)
		End Sub

		''' <summary>
		''' Obtains the prompt for this record operation, filling in the parameters with values from the specified record.
		''' </summary>
		''' <param name="provider">The instance of <see cref="DorveTecWebServiceProvider" /> to use to call the web service.</param>
		''' <param name="recordID">The record to use to obtain the prompt.</param>
		''' <returns>The prompt to display, with parameters filled in.</returns>
		Public Shared Function GetPrompt(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As String
			' Built from the same SpecId, so the prompt matches the delete that would run.
			Dim request As RecordOperationGetPromptRequest = RecordOpServices.CreateGetPromptRequest(provider, SpecId)
			request.ID = recordID

			Return RecordOpServices.GetPrompt(provider, request)
		End Function

	End Class

End Namespace

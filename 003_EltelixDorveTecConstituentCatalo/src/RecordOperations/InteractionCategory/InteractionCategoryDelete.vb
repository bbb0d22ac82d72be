Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.WebAPI

Namespace RecordOperations.InteractionCategory
	''' <summary>
	''' Deletes an interaction category; the three classes in this file differ only in their spec
	''' id.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class InteractionCategoryDelete
		''' <summary>
		''' Distinct from the mark-active and mark-inactive ids below; both request kinds here use
		''' it.
		''' </summary>
		Private Shared _specId As Guid = New Guid("bd50cf76-48ec-4b14-9fc7-28360a9ef775")

		''' <summary>
		''' Private so the class is used only through Shared members.
		''' </summary>
		Private Sub New()
		End Sub

		Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return InteractionCategoryDelete._specId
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

			' CreateRequest attaches SpecId, leaving only the record identifier to set.
			Dim request As RecordOperationPerformRequest = InteractionCategoryDelete.CreateRequest(provider)
			' No null or empty check on recordID here; the value goes to the service as is.
			request.ID = recordID

			' Resolves to the request overload, which makes the service call.
			ExecuteOperation(provider, request)
		End Sub

		''' <summary>
		''' Executes this record operation.
		''' </summary>
		''' <param name="provider">The instance of <see cref="DorveTecWebServiceProvider" /> to use to call the web service.</param>
		''' <param name="request">The populated request object to send to the web service. This object should have its <see cref="RecordOperationPerformRequest.ID" /> set prior to calling this method.</param>
		Public Shared Sub ExecuteOperation(ByVal provider As DorveTecWebServiceProvider, ByVal request As RecordOperationPerformRequest)
			' Sends the request as the caller populated it; ID is not checked.
			RecordOpServices.ExecuteOperation(provider, request)
		End Sub

		''' <summary>
		''' Obtains the prompt for this record operation, filling in the parameters with values from the specified record.
		''' </summary>
		''' <param name="provider">The instance of <see cref="DorveTecWebServiceProvider" /> to use to call the web service.</param>
		''' <param name="recordID">The record to use to obtain the prompt.</param>
		''' <returns>The prompt to display, with parameters filled in.</returns>
		Public Shared Function GetPrompt(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As String
			' Uses the same SpecId as the delete, so the prompt matches that operation.
			Dim request As RecordOperationGetPromptRequest = RecordOpServices.CreateGetPromptRequest(provider, SpecId)
			request.ID = recordID

			Return RecordOpServices.GetPrompt(provider, request)
		End Function

	End Class

	''' <summary>
	''' Reactivates an interaction category; InteractionCategoryMarkInactive reverses it with its
	''' own spec id.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class InteractionCategoryMarkActive
		''' <summary>
		''' Must stay distinct from the delete and mark-inactive ids, since each id selects its own
		''' operation.
		''' </summary>
		Private Shared _specId As Guid = New Guid("8da10d7c-0f84-4b0d-8b1f-911d1fe6c93e")

		''' <summary>
		''' Private constructor; no instance is ever created.
		''' </summary>
		Private Sub New()
		End Sub

		Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return InteractionCategoryMarkActive._specId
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

			' Gets a request already tied to this class's SpecId before ID is assigned.
			Dim request As RecordOperationPerformRequest = InteractionCategoryMarkActive.CreateRequest(provider)
			' recordID is passed through without validation.
			request.ID = recordID

			ExecuteOperation(provider, request)
		End Sub

		''' <summary>
		''' Executes this record operation.
		''' </summary>
		''' <param name="provider">The instance of <see cref="DorveTecWebServiceProvider" /> to use to call the web service.</param>
		''' <param name="request">The populated request object to send to the web service. This object should have its <see cref="RecordOperationPerformRequest.ID" /> set prior to calling this method.</param>
		Public Shared Sub ExecuteOperation(ByVal provider As DorveTecWebServiceProvider, ByVal request As RecordOperationPerformRequest)
			' No check on the request; callers using this overload must set ID themselves.
			RecordOpServices.ExecuteOperation(provider, request)
		End Sub

		''' <summary>
		''' Obtains the prompt for this record operation, filling in the parameters with values from the specified record.
		''' </summary>
		''' <param name="provider">The instance of <see cref="DorveTecWebServiceProvider" /> to use to call the web service.</param>
		''' <param name="recordID">The record to use to obtain the prompt.</param>
		''' <returns>The prompt to display, with parameters filled in.</returns>
		Public Shared Function GetPrompt(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As String
			' A prompt request built with SpecId; the perform request type cannot stand in for it.
			Dim request As RecordOperationGetPromptRequest = RecordOpServices.CreateGetPromptRequest(provider, SpecId)
			request.ID = recordID

			Return RecordOpServices.GetPrompt(provider, request)
		End Function

	End Class

	''' <summary>
	''' Deactivates an interaction category; InteractionCategoryMarkActive undoes it with a separate
	''' spec id.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class InteractionCategoryMarkInactive
		''' <summary>
		''' Selects the mark-inactive operation for every request this class builds.
		''' </summary>
		Private Shared _specId As Guid = New Guid("7d7b6934-5342-4b09-8722-4d970cb2619b")

		''' <summary>
		''' Private so the class cannot be instantiated.
		''' </summary>
		Private Sub New()
		End Sub

		Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return InteractionCategoryMarkInactive._specId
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

			' CreateRequest keeps the spec id consistent with GetPrompt and the other overload.
			Dim request As RecordOperationPerformRequest = InteractionCategoryMarkInactive.CreateRequest(provider)
			' Assigned without a null or empty check.
			request.ID = recordID

			ExecuteOperation(provider, request)
		End Sub

		''' <summary>
		''' Executes this record operation.
		''' </summary>
		''' <param name="provider">The instance of <see cref="DorveTecWebServiceProvider" /> to use to call the web service.</param>
		''' <param name="request">The populated request object to send to the web service. This object should have its <see cref="RecordOperationPerformRequest.ID" /> set prior to calling this method.</param>
		Public Shared Sub ExecuteOperation(ByVal provider As DorveTecWebServiceProvider, ByVal request As RecordOperationPerformRequest)
			' Passes the request through; ID and spec id are used as the caller left them.
			RecordOpServices.ExecuteOperation(provider, request)
		End Sub

		''' <summary>
		''' Obtains the prompt for this record operation, filling in the parameters with values from the specified record.
		''' </summary>
		''' <param name="provider">The instance of <see cref="DorveTecWebServiceProvider" /> to use to call the web service.</param>
		''' <param name="recordID">The record to use to obtain the prompt.</param>
		''' <returns>The prompt to display, with parameters filled in.</returns>
		Public Shared Function GetPrompt(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As String
			' Same SpecId as the perform path, so the prompt describes this operation.
			Dim request As RecordOperationGetPromptRequest = RecordOpServices.CreateGetPromptRequest(provider, SpecId)
			request.ID = recordID

			Return RecordOpServices.GetPrompt(provider, request)
		End Function

	End Class

End Namespace

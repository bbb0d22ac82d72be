Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.WebAPI

Namespace RecordOperations.CorrespondenceProcess
	''' <summary>
	''' Deletes a correspondence process through the service; the three classes in this file differ
	''' only in their spec id.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class CorrespondenceProcessDelete
		''' <summary>
		''' Distinct from the MarkActive and MarkInactive ids below; both the perform and prompt
		''' requests use it.
		''' </summary>
		Private Shared _specId As Guid = New Guid("d160226c-b7d1-40c3-8f38-2c5f5bee3f44")

		''' <summary>
		''' Private constructor; the class is used only through its Shared members.
		''' </summary>
		Private Sub New()
		End Sub

		Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return CorrespondenceProcessDelete._specId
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

			' CreateRequest attaches SpecId, so the caller supplies only the record identifier.
			Dim request As RecordOperationPerformRequest = CorrespondenceProcessDelete.CreateRequest(provider)
			' No validation of recordID happens here; a null or empty value goes to the service as
			' is.
			request.ID = recordID

			' Resolves to the request overload, which performs the actual call.
			ExecuteOperation(provider, request)
		End Sub

		''' <summary>
		''' Executes this record operation.
		''' </summary>
		''' <param name="provider">The instance of <see cref="DorveTecWebServiceProvider" /> to use to call the web service.</param>
		''' <param name="request">The populated request object to send to the web service. This object should have its <see cref="RecordOperationPerformRequest.ID" /> set prior to calling this method.</param>
		Public Shared Sub ExecuteOperation(ByVal provider As DorveTecWebServiceProvider, ByVal request As RecordOperationPerformRequest)
			' Sends whatever the caller populated; a missing ID is not caught at this level.
			RecordOpServices.ExecuteOperation(provider, request)
		End Sub

		''' <summary>
		''' Obtains the prompt for this record operation, filling in the parameters with values from the specified record.
		''' </summary>
		''' <param name="provider">The instance of <see cref="DorveTecWebServiceProvider" /> to use to call the web service.</param>
		''' <param name="recordID">The record to use to obtain the prompt.</param>
		''' <returns>The prompt to display, with parameters filled in.</returns>
		Public Shared Function GetPrompt(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As String
			' Uses the same SpecId as the perform request, so the prompt matches the operation
			' that would run.
			Dim request As RecordOperationGetPromptRequest = RecordOpServices.CreateGetPromptRequest(provider, SpecId)
			request.ID = recordID

			Return RecordOpServices.GetPrompt(provider, request)
		End Function

	End Class

	''' <summary>
	''' Reactivates a correspondence process; reversing it needs CorrespondenceProcessMarkInactive,
	''' which has its own spec id.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class CorrespondenceProcessMarkActive
		''' <summary>
		''' Must differ from the delete and mark-inactive ids, since each id selects its own
		''' operation.
		''' </summary>
		Private Shared _specId As Guid = New Guid("6c83ac9b-487f-4768-8ccf-27f66edf69ba")

		''' <summary>
		''' Blocks instantiation; all access goes through Shared members.
		''' </summary>
		Private Sub New()
		End Sub

		Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return CorrespondenceProcessMarkActive._specId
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

			' Obtains a request already tied to this class's SpecId before the ID is set.
			Dim request As RecordOperationPerformRequest = CorrespondenceProcessMarkActive.CreateRequest(provider)
			' recordID is passed through unchecked; null or empty values are not rejected here.
			request.ID = recordID

			ExecuteOperation(provider, request)
		End Sub

		''' <summary>
		''' Executes this record operation.
		''' </summary>
		''' <param name="provider">The instance of <see cref="DorveTecWebServiceProvider" /> to use to call the web service.</param>
		''' <param name="request">The populated request object to send to the web service. This object should have its <see cref="RecordOperationPerformRequest.ID" /> set prior to calling this method.</param>
		Public Shared Sub ExecuteOperation(ByVal provider As DorveTecWebServiceProvider, ByVal request As RecordOperationPerformRequest)
			' No check on the request's contents; callers using the other overload must set ID
			' themselves.
			RecordOpServices.ExecuteOperation(provider, request)
		End Sub

		''' <summary>
		''' Obtains the prompt for this record operation, filling in the parameters with values from the specified record.
		''' </summary>
		''' <param name="provider">The instance of <see cref="DorveTecWebServiceProvider" /> to use to call the web service.</param>
		''' <param name="recordID">The record to use to obtain the prompt.</param>
		''' <returns>The prompt to display, with parameters filled in.</returns>
		Public Shared Function GetPrompt(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As String
			' A prompt request built here carries SpecId; the perform request type cannot stand in
			' for it.
			Dim request As RecordOperationGetPromptRequest = RecordOpServices.CreateGetPromptRequest(provider, SpecId)
			request.ID = recordID

			Return RecordOpServices.GetPrompt(provider, request)
		End Function

	End Class

	''' <summary>
	''' Deactivates a correspondence process; CorrespondenceProcessMarkActive undoes it with a
	''' separate spec id.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class CorrespondenceProcessMarkInactive
		''' <summary>
		''' Selects the mark-inactive operation for every request this class builds.
		''' </summary>
		Private Shared _specId As Guid = New Guid("45bef086-f4fd-449d-8b5e-830f271e784c")

		''' <summary>
		''' Private so the class is never instantiated.
		''' </summary>
		Private Sub New()
		End Sub

		Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return CorrespondenceProcessMarkInactive._specId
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
			Dim request As RecordOperationPerformRequest = CorrespondenceProcessMarkInactive.CreateRequest(provider)
			' Assigned without any null or empty check.
			request.ID = recordID

			ExecuteOperation(provider, request)
		End Sub

		''' <summary>
		''' Executes this record operation.
		''' </summary>
		''' <param name="provider">The instance of <see cref="DorveTecWebServiceProvider" /> to use to call the web service.</param>
		''' <param name="request">The populated request object to send to the web service. This object should have its <see cref="RecordOperationPerformRequest.ID" /> set prior to calling this method.</param>
		Public Shared Sub ExecuteOperation(ByVal provider As DorveTecWebServiceProvider, ByVal request As RecordOperationPerformRequest)
			' Passes the request straight through; ID and spec id are taken as the caller left
			' them.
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

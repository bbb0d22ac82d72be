Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace RecordOperations.RelationshipConfiguration

	''' <summary>
	''' Has only shared members, so it is used through the class name and keeps no per-instance
	''' state.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class RelationshipConfigurationDelete
	''' <summary>
	''' The record operation spec ID for the RelationshipConfigurationDelete
	''' record operation.
	''' </summary>
	Private Shared _specId As Guid
		''' <summary>
		''' Private, so no instance is ever created.
		''' </summary>
		Private Sub New ()
			MyBase.New()
		End Sub

		''' <summary>
		''' Read by both CreateRequest and GetPrompt, so the prompt matches this operation and not
		''' the mark active or mark inactive ones.
		''' </summary>
		Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return _specId
			End Get
		End Property
		''' <summary>
		''' Constructs a <Link ServiceProxy.RecordOperationPerformRequest> for this record
		''' operation, supplying all required references.
		''' </summary>
		''' <param name="provider">The web service provider to use.</param>
		''' <returns>A <Link ServiceProxy.RecordOperationPerformRequest> initialized for this
		''' record operation.</returns>
		Public Shared Function CreateRequest (ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest
			' No record ID is set here; a caller using this directly must set ID before executing.
			Return RecordOpServices.CreateRecordOperationPerformRequest (provider, SpecId)
		End Function

		''' <summary>
		''' Executes the RelationshipConfigurationDelete record operation against
		''' the RelationshipConfiguration record specified by <paramref name="recordID"/>
		''' using the supplied web service provider. This convenience
		''' method constructs a <Link ServiceProxy.RecordOperationPerformRequest> using the
		''' record operation spec id, record ID, and web service provider.
		''' </summary>
		''' <param name="provider">The web service provider to use.</param>
		''' <param name="recordID"></param>
		Public Shared Sub ExecuteOperation (ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, _
		ByVal recordID As String)
			Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest

			request = CreateRequest (provider)
			' Set after CreateRequest, since each call returns a new request; the value is passed
			' on unchecked.
			request.ID = recordID

			' Reuses the request overload so both entry points share one execution path.
			ExecuteOperation (provider, request)
		End Sub

		''' <summary>
		''' Executes the RelationshipConfigurationDelete record operation using
		''' the supplied web service provider and record operation request.
		''' It is expected that the <paramref name="request"/> is fully
		''' configured.
		''' </summary>
		''' <remarks>
		''' Must be initialized through a call to 
		''' <see cref="RelationshipConfigurationDelete.CreateRequest"/>.
		''' </remarks>
		''' <param name="provider">The web service provider to use.</param>
		''' <param name="request"></param>
		Public Shared Sub ExecuteOperation (ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, _
		ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest)
			' Exceptions from the service call are not caught here and go to the caller as thrown.
			RecordOpServices.ExecuteOperation (provider, request)
		End Sub

		''' <summary>
		''' Requests the Prompt for the RelationshipConfigurationDelete record
		''' operation, which is called to present a message to the UI before the record
		''' operation is executed.
		''' </summary>
		''' <param name="provider">The web service provider to use.</param>
		''' <param name="recordID"></param>
		Public Shared Function GetPrompt (ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, _
		ByVal recordID As String) As String
			Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationGetPromptRequest

			' A prompt request is its own type, so a perform request cannot be reused for it.
			request = RecordOpServices.CreateGetPromptRequest (provider, SpecId)
			request.ID = recordID
			' Only fetches the text; the operation still runs through a separate ExecuteOperation
			' call.
			Return RecordOpServices.GetPrompt (provider, request)
		End Function

	End Class
	' Class RelationshipConfigurationDelete

	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class RelationshipConfigurationMarkActive
	''' <summary>
	''' The record operation spec ID for the RelationshipConfigurationMarkActive
	''' record operation.
	''' </summary>
	Private Shared _specId As Guid
		''' <summary>
		''' Private, and the class has only shared members, so it is never instantiated; its spec ID
		''' is its own, apart from the Delete and MarkInactive classes in this file.
		''' </summary>
		Private Sub New ()
			MyBase.New()
		End Sub

		''' <summary>
		''' Both request builders read this value, so the prompt always belongs to this operation.
		''' </summary>
		Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return _specId
			End Get
		End Property
		''' <summary>
		''' Constructs a <Link ServiceProxy.RecordOperationPerformRequest> for this record
		''' operation, supplying all required references.
		''' </summary>
		''' <param name="provider">The web service provider to use.</param>
		''' <returns>A <Link ServiceProxy.RecordOperationPerformRequest> initialized for this
		''' record operation.</returns>
		Public Shared Function CreateRequest (ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest
			' The request comes back without a record ID; callers must set ID before executing it.
			Return RecordOpServices.CreateRecordOperationPerformRequest (provider, SpecId)
		End Function

		''' <summary>
		''' Executes the RelationshipConfigurationMarkActive record operation against
		''' the RelationshipConfiguration record specified by <paramref name="recordID"/>
		''' using the supplied web service provider. This convenience
		''' method constructs a <Link ServiceProxy.RecordOperationPerformRequest> using the
		''' record operation spec id, record ID, and web service provider.
		''' </summary>
		''' <param name="provider">The web service provider to use.</param>
		''' <param name="recordID"></param>
		Public Shared Sub ExecuteOperation (ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, _
		ByVal recordID As String)
			Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest

			request = CreateRequest (provider)
			' Passed on without a check, so a null or empty ID is not caught on the client.
			request.ID = recordID

			' Hands off to the request overload so both entry points share one execution path.
			ExecuteOperation (provider, request)
		End Sub

		''' <summary>
		''' Executes the RelationshipConfigurationMarkActive record operation using
		''' the supplied web service provider and record operation request.
		''' It is expected that the <paramref name="request"/> is fully
		''' configured.
		''' </summary>
		''' <remarks>
		''' Must be initialized through a call to 
		''' <see cref="RelationshipConfigurationMarkActive.CreateRequest"/>.
		''' </remarks>
		''' <param name="provider">The web service provider to use.</param>
		''' <param name="request"></param>
		Public Shared Sub ExecuteOperation (ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, _
		ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest)
			' No error handling; any failure from the service call reaches the caller unchanged.
			RecordOpServices.ExecuteOperation (provider, request)
		End Sub

		''' <summary>
		''' Requests the Prompt for the RelationshipConfigurationMarkActive record
		''' operation, which is called to present a message to the UI before the record
		''' operation is executed.
		''' </summary>
		''' <param name="provider">The web service provider to use.</param>
		''' <param name="recordID"></param>
		Public Shared Function GetPrompt (ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, _
		ByVal recordID As String) As String
			Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationGetPromptRequest

			request = RecordOpServices.CreateGetPromptRequest (provider, SpecId)
			' Should be the same record later passed to ExecuteOperation, or the prompt will
			' describe another record.
			request.ID = recordID
			' Fetching the prompt does not run the operation; ExecuteOperation still has to be
			' called.
			Return RecordOpServices.GetPrompt (provider, request)
		End Function

	End Class
	' Class RelationshipConfigurationMarkActive

	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class RelationshipConfigurationMarkInactive
	''' <summary>
	''' The record operation spec ID for the RelationshipConfigurationMarkInactive
	''' record operation.
	''' </summary>
	Private Shared _specId As Guid
		''' <summary>
		''' Private, and the class holds only shared members, so it is never instantiated; it keeps
		''' a spec ID separate from the Delete and MarkActive classes.
		''' </summary>
		Private Sub New ()
			MyBase.New()
		End Sub

		''' <summary>
		''' CreateRequest and GetPrompt both read this value, so the prompt and the executed
		''' operation cannot drift apart.
		''' </summary>
		Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return _specId
			End Get
		End Property
		''' <summary>
		''' Constructs a <Link ServiceProxy.RecordOperationPerformRequest> for this record
		''' operation, supplying all required references.
		''' </summary>
		''' <param name="provider">The web service provider to use.</param>
		''' <returns>A <Link ServiceProxy.RecordOperationPerformRequest> initialized for this
		''' record operation.</returns>
		Public Shared Function CreateRequest (ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest
			' No record ID is set here; a caller using this directly must set ID first.
			Return RecordOpServices.CreateRecordOperationPerformRequest (provider, SpecId)
		End Function

		''' <summary>
		''' Executes the RelationshipConfigurationMarkInactive record operation against
		''' the RelationshipConfiguration record specified by <paramref name="recordID"/>
		''' using the supplied web service provider. This convenience
		''' method constructs a <Link ServiceProxy.RecordOperationPerformRequest> using the
		''' record operation spec id, record ID, and web service provider.
		''' </summary>
		''' <param name="provider">The web service provider to use.</param>
		''' <param name="recordID"></param>
		Public Shared Sub ExecuteOperation (ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, _
		ByVal recordID As String)
			Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest

			request = CreateRequest (provider)
			' Set after CreateRequest because each call builds a new request; the value is not
			' checked here.
			request.ID = recordID

			' Reuses the request overload so both entry points share one execution path.
			ExecuteOperation (provider, request)
		End Sub

		''' <summary>
		''' Executes the RelationshipConfigurationMarkInactive record operation using
		''' the supplied web service provider and record operation request.
		''' It is expected that the <paramref name="request"/> is fully
		''' configured.
		''' </summary>
		''' <remarks>
		''' Must be initialized through a call to 
		''' <see cref="RelationshipConfigurationMarkInactive.CreateRequest"/>.
		''' </remarks>
		''' <param name="provider">The web service provider to use.</param>
		''' <param name="request"></param>
		Public Shared Sub ExecuteOperation (ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, _
		ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest)
			' Exceptions from the service call are not caught and reach the caller as thrown.
			RecordOpServices.ExecuteOperation (provider, request)
		End Sub

		''' <summary>
		''' Requests the Prompt for the RelationshipConfigurationMarkInactive record
		''' operation, which is called to present a message to the UI before the record
		''' operation is executed.
		''' </summary>
		''' <param name="provider">The web service provider to use.</param>
		''' <param name="recordID"></param>
		Public Shared Function GetPrompt (ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, _
		ByVal recordID As String) As String
			Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationGetPromptRequest

			' Prompt requests are a separate type and cannot reuse a request from CreateRequest.
			request = RecordOpServices.CreateGetPromptRequest (provider, SpecId)
			request.ID = recordID
			' Returns only the prompt text; nothing is changed by this call.
			Return RecordOpServices.GetPrompt (provider, request)
		End Function

	End Class
	' Class RelationshipConfigurationMarkInactive
End Namespace
' Namespace Eltelix.DorveTec.Constituent.Catalog.WebApiClient.RecordOperations.RelationshipConfiguration

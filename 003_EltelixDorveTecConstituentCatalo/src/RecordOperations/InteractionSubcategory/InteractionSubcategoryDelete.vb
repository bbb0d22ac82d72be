Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace RecordOperations.InteractionSubcategory

	''' <summary>
	''' Has only shared members; the class is a fixed pairing of one spec ID with the request
	''' helpers.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class InteractionSubcategoryDelete
	''' <summary>
	''' The record operation spec ID for the InteractionSubcategoryDelete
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
		''' The perform and prompt requests both take this value, so the prompt and the executed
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
			' The request comes back without a record ID; callers using it directly must set ID
			' first.
			Return RecordOpServices.CreateRecordOperationPerformRequest (provider, SpecId)
		End Function

		''' <summary>
		''' Executes the InteractionSubcategoryDelete record operation against
		''' the InteractionSubcategory record specified by <paramref name="recordID"/>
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
			' The ID must be set after CreateRequest, because each call returns a new request.
			request.ID = recordID

			' Hands off to the request overload so both entry points share one execution path.
			ExecuteOperation (provider, request)
		End Sub

		''' <summary>
		''' Executes the InteractionSubcategoryDelete record operation using
		''' the supplied web service provider and record operation request.
		''' It is expected that the <paramref name="request"/> is fully
		''' configured.
		''' </summary>
		''' <remarks>
		''' Must be initialized through a call to 
		''' <see cref="InteractionSubcategoryDelete.CreateRequest"/>.
		''' </remarks>
		''' <param name="provider">The web service provider to use.</param>
		''' <param name="request"></param>
		Public Shared Sub ExecuteOperation (ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, _
		ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest)
			' Exceptions from the service call are not caught here and go straight to the caller.
			RecordOpServices.ExecuteOperation (provider, request)
		End Sub

		''' <summary>
		''' Requests the Prompt for the InteractionSubcategoryDelete record
		''' operation, which is called to present a message to the UI before the record
		''' operation is executed.
		''' </summary>
		''' <param name="provider">The web service provider to use.</param>
		''' <param name="recordID"></param>
		Public Shared Function GetPrompt (ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, _
		ByVal recordID As String) As String
			Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationGetPromptRequest

			' Prompt requests are a different type from perform requests and are built separately.
			request = RecordOpServices.CreateGetPromptRequest (provider, SpecId)
			request.ID = recordID
			' Returns the prompt text only; nothing is changed by this call.
			Return RecordOpServices.GetPrompt (provider, request)
		End Function

	End Class
	' Class InteractionSubcategoryDelete

	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class InteractionSubcategoryMarkActive
	''' <summary>
	''' The record operation spec ID for the InteractionSubcategoryMarkActive
	''' record operation.
	''' </summary>
	Private Shared _specId As Guid
		''' <summary>
		''' Private, and the class holds only shared members, so it is never instantiated; it keeps
		''' its own spec ID, separate from the Delete and MarkInactive classes in this file.
		''' </summary>
		Private Sub New ()
			MyBase.New()
		End Sub

		''' <summary>
		''' Used by both CreateRequest and GetPrompt, so the prompt matches this operation and not
		''' the other subcategory operations.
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
			' No record ID is set here; a caller must set ID before executing the returned
			' request.
			Return RecordOpServices.CreateRecordOperationPerformRequest (provider, SpecId)
		End Function

		''' <summary>
		''' Executes the InteractionSubcategoryMarkActive record operation against
		''' the InteractionSubcategory record specified by <paramref name="recordID"/>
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
			' Passed on unchecked, so a null or empty ID is not rejected on the client.
			request.ID = recordID

			ExecuteOperation (provider, request)
		End Sub

		''' <summary>
		''' Executes the InteractionSubcategoryMarkActive record operation using
		''' the supplied web service provider and record operation request.
		''' It is expected that the <paramref name="request"/> is fully
		''' configured.
		''' </summary>
		''' <remarks>
		''' Must be initialized through a call to 
		''' <see cref="InteractionSubcategoryMarkActive.CreateRequest"/>.
		''' </remarks>
		''' <param name="provider">The web service provider to use.</param>
		''' <param name="request"></param>
		Public Shared Sub ExecuteOperation (ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, _
		ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest)
			' No error handling; any failure from the service call reaches the caller as thrown.
			RecordOpServices.ExecuteOperation (provider, request)
		End Sub

		''' <summary>
		''' Requests the Prompt for the InteractionSubcategoryMarkActive record
		''' operation, which is called to present a message to the UI before the record
		''' operation is executed.
		''' </summary>
		''' <param name="provider">The web service provider to use.</param>
		''' <param name="recordID"></param>
		Public Shared Function GetPrompt (ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, _
		ByVal recordID As String) As String
			Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationGetPromptRequest

			request = RecordOpServices.CreateGetPromptRequest (provider, SpecId)
			' Should name the same record later passed to ExecuteOperation, or the prompt will
			' describe a different record.
			request.ID = recordID
			' Fetching the prompt does not run the operation; ExecuteOperation still has to be
			' called.
			Return RecordOpServices.GetPrompt (provider, request)
		End Function

	End Class
	' Class InteractionSubcategoryMarkActive

	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class InteractionSubcategoryMarkInactive
	''' <summary>
	''' The record operation spec ID for the InteractionSubcategoryMarkInactive
	''' record operation.
	''' </summary>
	Private Shared _specId As Guid
		''' <summary>
		''' Private, and the class has only shared members, so it is never instantiated; its spec ID
		''' is its own, not shared with the Delete or MarkActive classes.
		''' </summary>
		Private Sub New ()
			MyBase.New()
		End Sub

		''' <summary>
		''' Read by both request builders below, so the prompt always matches this operation.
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
			' Returns a request without a record ID; callers must set ID before executing it.
			Return RecordOpServices.CreateRecordOperationPerformRequest (provider, SpecId)
		End Function

		''' <summary>
		''' Executes the InteractionSubcategoryMarkInactive record operation against
		''' the InteractionSubcategory record specified by <paramref name="recordID"/>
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
			' Set after CreateRequest, since each call builds a new request; the value is not
			' checked here.
			request.ID = recordID

			' Reuses the request overload so both entry points share one execution path.
			ExecuteOperation (provider, request)
		End Sub

		''' <summary>
		''' Executes the InteractionSubcategoryMarkInactive record operation using
		''' the supplied web service provider and record operation request.
		''' It is expected that the <paramref name="request"/> is fully
		''' configured.
		''' </summary>
		''' <remarks>
		''' Must be initialized through a call to 
		''' <see cref="InteractionSubcategoryMarkInactive.CreateRequest"/>.
		''' </remarks>
		''' <param name="provider">The web service provider to use.</param>
		''' <param name="request"></param>
		Public Shared Sub ExecuteOperation (ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, _
		ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest)
			' Exceptions from the service call are not caught and go to the caller unchanged.
			RecordOpServices.ExecuteOperation (provider, request)
		End Sub

		''' <summary>
		''' Requests the Prompt for the InteractionSubcategoryMarkInactive record
		''' operation, which is called to present a message to the UI before the record
		''' operation is executed.
		''' </summary>
		''' <param name="provider">The web service provider to use.</param>
		''' <param name="recordID"></param>
		Public Shared Function GetPrompt (ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, _
		ByVal recordID As String) As String
			Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationGetPromptRequest

			' Built as a separate prompt request; a perform request from CreateRequest cannot
			' stand in for it.
			request = RecordOpServices.CreateGetPromptRequest (provider, SpecId)
			request.ID = recordID
			' Returns only the prompt text; no change is made by this call.
			Return RecordOpServices.GetPrompt (provider, request)
		End Function

	End Class
	' Class InteractionSubcategoryMarkInactive
End Namespace
' Namespace Eltelix.DorveTec.Constituent.Catalog.WebApiClient.RecordOperations.InteractionSubcategory

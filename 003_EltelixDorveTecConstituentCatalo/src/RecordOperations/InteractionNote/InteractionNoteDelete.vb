Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace RecordOperations.InteractionNote

	''' <summary>
	''' Has only shared members, so callers use it through the class name and no instance state
	''' carries over between calls.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class InteractionNoteDelete
	''' <summary>
	''' The record operation spec ID for the InteractionNoteDelete
	''' record operation.
	''' </summary>
	Private Shared _specId As Guid
		''' <summary>
		''' Private, so the class is never instantiated.
		''' </summary>
		Private Sub New ()
			MyBase.New()
		End Sub

		''' <summary>
		''' CreateRequest and GetPrompt both read this one value, so the prompt always belongs to
		''' the same operation that ExecuteOperation runs.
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
			' No record ID is set here; a caller using this directly must set ID before passing
			' the request to ExecuteOperation.
			Return RecordOpServices.CreateRecordOperationPerformRequest (provider, SpecId)
		End Function

		''' <summary>
		''' Executes the InteractionNoteDelete record operation against
		''' the InteractionNote record specified by <paramref name="recordID"/>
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
			' Passed on without any check, so a null or empty ID is not caught on the client side.
			request.ID = recordID

			ExecuteOperation (provider, request)
		End Sub

		''' <summary>
		''' Executes the InteractionNoteDelete record operation using
		''' the supplied web service provider and record operation request.
		''' It is expected that the <paramref name="request"/> is fully
		''' configured.
		''' </summary>
		''' <remarks>
		''' Must be initialized through a call to 
		''' <see cref="InteractionNoteDelete.CreateRequest"/>.
		''' </remarks>
		''' <param name="provider">The web service provider to use.</param>
		''' <param name="request"></param>
		Public Shared Sub ExecuteOperation (ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, _
		ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest)
			' There is no error handling here; any exception from the service call reaches the
			' caller unchanged.
			RecordOpServices.ExecuteOperation (provider, request)
		End Sub

		''' <summary>
		''' Requests the Prompt for the InteractionNoteDelete record
		''' operation, which is called to present a message to the UI before the record
		''' operation is executed.
		''' </summary>
		''' <param name="provider">The web service provider to use.</param>
		''' <param name="recordID"></param>
		Public Shared Function GetPrompt (ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, _
		ByVal recordID As String) As String
			Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationGetPromptRequest

			' A prompt request is a separate type, so a request from CreateRequest cannot be
			' reused for the prompt.
			request = RecordOpServices.CreateGetPromptRequest (provider, SpecId)
			request.ID = recordID
			' Only fetches the text; the operation still has to run through a separate
			' ExecuteOperation call.
			Return RecordOpServices.GetPrompt (provider, request)
		End Function

	End Class
	' Class InteractionNoteDelete
End Namespace
' Namespace Eltelix.DorveTec.Constituent.Catalog.WebApiClient.RecordOperations.InteractionNote

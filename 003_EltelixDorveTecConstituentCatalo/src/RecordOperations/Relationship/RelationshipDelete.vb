Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace RecordOperations.Relationship

	''' <summary>
	''' Has only shared members, so it is used through the class name and keeps no per-instance
	''' state.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class RelationshipDelete
	''' <summary>
	''' The record operation spec ID for the RelationshipDelete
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
		''' Both request builders read this value, so prompt and execution always refer to the same
		''' operation.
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
			' The returned request carries no record ID; callers must set ID before executing it.
			Return RecordOpServices.CreateRecordOperationPerformRequest (provider, SpecId)
		End Function

		''' <summary>
		''' Executes the RelationshipDelete record operation against
		''' the Relationship record specified by <paramref name="recordID"/>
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
			' Passed on unchecked, so a null or empty ID is not rejected on the client side.
			request.ID = recordID

			ExecuteOperation (provider, request)
		End Sub

		''' <summary>
		''' Executes the RelationshipDelete record operation using
		''' the supplied web service provider and record operation request.
		''' It is expected that the <paramref name="request"/> is fully
		''' configured.
		''' </summary>
		''' <remarks>
		''' Must be initialized through a call to 
		''' <see cref="RelationshipDelete.CreateRequest"/>.
		''' </remarks>
		''' <param name="provider">The web service provider to use.</param>
		''' <param name="request"></param>
		Public Shared Sub ExecuteOperation (ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, _
		ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest)
			' No error handling here; any exception from the service call reaches the caller
			' unchanged.
			RecordOpServices.ExecuteOperation (provider, request)
		End Sub

		''' <summary>
		''' Requests the Prompt for the RelationshipDelete record
		''' operation, which is called to present a message to the UI before the record
		''' operation is executed.
		''' </summary>
		''' <param name="provider">The web service provider to use.</param>
		''' <param name="recordID"></param>
		Public Shared Function GetPrompt (ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, _
		ByVal recordID As String) As String
			Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationGetPromptRequest

			' Prompt requests are a separate type, so this one is built here and not taken from
			' CreateRequest.
			request = RecordOpServices.CreateGetPromptRequest (provider, SpecId)
			request.ID = recordID
			' Returns only the prompt text; nothing is changed by this call.
			Return RecordOpServices.GetPrompt (provider, request)
		End Function

	End Class
	' Class RelationshipDelete
End Namespace
' Namespace Eltelix.DorveTec.Constituent.Catalog.WebApiClient.RecordOperations.Relationship

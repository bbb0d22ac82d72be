Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace RecordOperations.ProspectDateRange

	''' <summary>
	''' Has only shared members, so it is used through the class name and keeps no per-instance
	''' state.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ProspectConstituencyDelete
	''' <summary>
	''' The record operation spec ID for the ProspectConstituencyDelete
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
		''' Executes the ProspectConstituencyDelete record operation against
		''' the ProspectConstituency record specified by <paramref name="recordID"/>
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

			' Hands off to the request overload so both entry points share one execution path.
			ExecuteOperation (provider, request)
		End Sub

		''' <summary>
		''' Executes the ProspectConstituencyDelete record operation using
		''' the supplied web service provider and record operation request.
		''' It is expected that the <paramref name="request"/> is fully
		''' configured.
		''' </summary>
		''' <remarks>
		''' Must be initialized through a call to 
		''' <see cref="ProspectConstituencyDelete.CreateRequest"/>.
		''' </remarks>
		''' <param name="provider">The web service provider to use.</param>
		''' <param name="request"></param>
		Public Shared Sub ExecuteOperation (ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, _
		ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest)
			' Exceptions from the service call are not caught and reach the caller unchanged.
			RecordOpServices.ExecuteOperation (provider, request)
		End Sub

		''' <summary>
		''' Requests the Prompt for the ProspectConstituencyDelete record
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
			' Only fetches the text; the operation still needs its own ExecuteOperation call.
			Return RecordOpServices.GetPrompt (provider, request)
		End Function

	End Class
	' Class ProspectConstituencyDelete
End Namespace
' Namespace Eltelix.DorveTec.Constituent.Catalog.WebApiClient.RecordOperations.ProspectDateRange

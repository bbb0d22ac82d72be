' Forwards one record operation on a queue process to RecordOpServices through shared helpers, and
' each request carries the value of SpecId. ExecuteOperation by record ID builds and fills a
' perform request, then delegates to the request overload, the single place that calls the
' service. GetPrompt follows the same pattern for prompt text.
Option Strict On
Option Explicit On

Imports System
Imports System.CodeDom.Compiler
Imports System.Collections.Generic
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace RecordOperations.Queue

''' <summary>
''' This action sets the queue process current inactive and sets its queue process state to Inactive
''' </summary>
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class QueueProcessDelete
	
	''' <summary>
	''' The private constructor leaves only the Shared members usable.
	''' </summary>
	Private Sub New()
		
	End Sub
	
	Private Shared _specId As System.Guid
	
	
	Public Shared ReadOnly Property SpecId() As System.Guid
		Get
			Return _specId
		End Get
	End Property
	
	Public Shared Function CreateRequest(provider As DorveTecWebServiceProvider) As RecordOperationPerformRequest
		Return RecordOpServices.CreateRecordOperationPerformRequest(provider, SpecId)
	End Function
	
	Public Shared Sub ExecuteOperation(provider As DorveTecWebServiceProvider, recordID As String)
		Dim request As RecordOperationPerformRequest = CreateRequest(provider)
		request.ID = recordID
		ExecuteOperation(provider, request)
	End Sub
	
	''' <summary>
	''' Passes the request through unmodified, so a caller-built request must already hold its ID.
	''' </summary>
	Public Shared Sub ExecuteOperation(provider As DorveTecWebServiceProvider, request As RecordOperationPerformRequest)
		RecordOpServices.ExecuteOperation(provider, request)
	End Sub
	
	Public Shared Function GetPrompt(provider As DorveTecWebServiceProvider, recordID As String) As String
		Dim request As RecordOperationGetPromptRequest = RecordOpServices.CreateGetPromptRequest(provider, SpecId)
		request.ID = recordID
		Return RecordOpServices.GetPrompt(provider, request)
	End Function
	
End Class

End Namespace

' Wraps one record operation as shared helpers. Requests from RecordOpServices are tagged with the
' value of SpecId, given the caller's record ID and sent back to RecordOpServices. The record-ID
' overload of ExecuteOperation builds and fills a perform request before delegating to the request
' overload. GetPrompt builds a prompt request the same way and returns its text.
Option Strict On
Option Explicit On

Imports System
Imports System.CodeDom.Compiler
Imports System.Collections.Generic
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace RecordOperations.SearchList

''' <summary>
''' Deletes this search list term replacement.
''' </summary>
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class SearchListReplacementDelete
	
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
	
	''' <summary>
	''' A Sub, so the caller gets no result back from the service call.
	''' </summary>
	Public Shared Sub ExecuteOperation(provider As DorveTecWebServiceProvider, recordID As String)
		Dim request As RecordOperationPerformRequest = CreateRequest(provider)
		request.ID = recordID
		ExecuteOperation(provider, request)
	End Sub
	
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

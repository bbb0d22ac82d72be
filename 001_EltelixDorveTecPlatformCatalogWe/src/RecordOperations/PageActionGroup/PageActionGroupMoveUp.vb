' Exposes one record operation as shared helpers that pass a provider and a record ID on to
' RecordOpServices. The perform request and the prompt request are both built with the value of
' SpecId, so prompting and executing address the same operation. The record-ID overload of
' ExecuteOperation builds and fills its request, then passes it to the request overload, which is
' the only place that calls the service.
Option Strict On
Option Explicit On

Imports System
Imports System.CodeDom.Compiler
Imports System.Collections.Generic
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace RecordOperations.PageActionGroup

''' <summary>
''' Move up in the list
''' </summary>
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class PageActionGroupMoveUp
	
	''' <summary>
	''' Private so the class cannot be instantiated; every member is Shared.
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

' Holds three page tab operations, each wrapped in a non-inheritable class with a private
' constructor and only Shared members. Each class keeps its own shared operation identifier,
' exposes it through SpecId and passes it to RecordOpServices when building perform and prompt
' requests. A perform goes through CreateRequest, then the ID assignment, then
' RecordOpServices.ExecuteOperation. GetPrompt runs a parallel path through the prompt factory and
' RecordOpServices.GetPrompt and returns its string.
Option Strict On
Option Explicit On

Imports System
Imports System.CodeDom.Compiler
Imports System.Collections.Generic
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace RecordOperations.PageTab

''' <summary>
''' Deletes this page tab.  All content in the page will be lost, and page tab records will be deleted.  Are you sure you want to continue?
''' </summary>
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class PageTabDelete
	
	Private Sub New()
		
	End Sub
	
	Private Shared _specId As System.Guid
	
	
	Public Shared ReadOnly Property SpecId() As System.Guid
		Get
			Return _specId
		End Get
	End Property
	
	''' <summary>
	''' Exposed so callers can fill more request fields before calling the request overload of
	''' ExecuteOperation; the record-ID overload uses it the same way.
	''' </summary>
	Public Shared Function CreateRequest(provider As DorveTecWebServiceProvider) As RecordOperationPerformRequest
		Return RecordOpServices.CreateRecordOperationPerformRequest(provider, SpecId)
	End Function
	
	''' <summary>
	''' Two overloads share this name. This one takes a String ID and builds the request. The other
	''' takes a finished request, and this one calls it.
	''' </summary>
	Public Shared Sub ExecuteOperation(provider As DorveTecWebServiceProvider, recordID As String)
		Dim request As RecordOperationPerformRequest = CreateRequest(provider)
		request.ID = recordID
		ExecuteOperation(provider, request)
	End Sub
	
	Public Shared Sub ExecuteOperation(provider As DorveTecWebServiceProvider, request As RecordOperationPerformRequest)
		RecordOpServices.ExecuteOperation(provider, request)
	End Sub
	
	''' <summary>
	''' Does not perform the operation; it only asks the service for text tied to this operation and
	''' record, and returns that text unchanged.
	''' </summary>
	Public Shared Function GetPrompt(provider As DorveTecWebServiceProvider, recordID As String) As String
		Dim request As RecordOperationGetPromptRequest = RecordOpServices.CreateGetPromptRequest(provider, SpecId)
		request.ID = recordID
		Return RecordOpServices.GetPrompt(provider, request)
	End Function
	
End Class

''' <summary>
''' Moves this page tab to the left in the page tab list in the
''' component view.
''' </summary>
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class PageTabMoveLeft
	
	Private Sub New()
		
	End Sub
	
	''' <summary>
	''' Each move class keeps a separate field, so a request built by PageTabMoveLeft carries only
	''' PageTabMoveLeft's value.
	''' </summary>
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
	''' Example: ExecuteOperation(provider, "42") creates a perform request, sets its ID to "42" and
	''' forwards it; nothing here waits for or returns a result.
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

''' <summary>
''' Moves this page tab to the right in the page tab list in the
''' component view.
''' </summary>
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class PageTabMoveRight
	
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
	''' The request object lives only for this call; no state is kept between calls apart from the
	''' shared identifier field.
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

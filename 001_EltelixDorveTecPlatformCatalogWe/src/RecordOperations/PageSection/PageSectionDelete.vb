' Holds three classes of identical shape, one per page section operation, each a set of shared
' helpers over RecordOpServices. Each class passes the value read from its own _specId field to
' every request factory call, so the three classes differ only in which operation their requests
' name. Callers can execute by record ID in one step. They can also call CreateRequest, set the
' request's fields themselves and pass it to the request overload of ExecuteOperation. GetPrompt
' builds a separate prompt request and returns the string the service gives back.
Option Strict On
Option Explicit On

Imports System
Imports System.CodeDom.Compiler
Imports System.Collections.Generic
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace RecordOperations.PageSection

''' <summary>
''' Delete this page section.  All content in the section will be lost.  Are you sure you want to continue?
''' </summary>
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class PageSectionDelete
	
	Private Sub New()
		
	End Sub
	
	''' <summary>
	''' Shared per class, so every call on PageSectionDelete uses the same value whoever the caller
	''' is.
	''' </summary>
	Private Shared _specId As System.Guid
	
	
	Public Shared ReadOnly Property SpecId() As System.Guid
		Get
			Return _specId
		End Get
	End Property
	
	''' <summary>
	''' The returned request is not given a record ID here, so the caller must set ID before passing
	''' it to ExecuteOperation, as the record-ID overload does.
	''' </summary>
	Public Shared Function CreateRequest(provider As DorveTecWebServiceProvider) As RecordOperationPerformRequest
		Return RecordOpServices.CreateRecordOperationPerformRequest(provider, SpecId)
	End Function
	
	''' <summary>
	''' recordID is copied into the request without a check, so a null or empty ID reaches the
	''' service as it stands.
	''' </summary>
	Public Shared Sub ExecuteOperation(provider As DorveTecWebServiceProvider, recordID As String)
		Dim request As RecordOperationPerformRequest = CreateRequest(provider)
		request.ID = recordID
		ExecuteOperation(provider, request)
	End Sub
	
	''' <summary>
	''' The only call in PageSectionDelete that performs the operation; both execute paths end here.
	''' </summary>
	Public Shared Sub ExecuteOperation(provider As DorveTecWebServiceProvider, request As RecordOperationPerformRequest)
		RecordOpServices.ExecuteOperation(provider, request)
	End Sub
	
	''' <summary>
	''' Builds its request through CreateGetPromptRequest rather than CreateRequest, so the prompt
	''' request is a different type, though it carries the same SpecId and ID.
	''' </summary>
	Public Shared Function GetPrompt(provider As DorveTecWebServiceProvider, recordID As String) As String
		Dim request As RecordOperationGetPromptRequest = RecordOpServices.CreateGetPromptRequest(provider, SpecId)
		request.ID = recordID
		Return RecordOpServices.GetPrompt(provider, request)
	End Function
	
End Class

''' <summary>
''' Moves this section down in the list
''' </summary>
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class PageSectionMoveDown
	
	''' <summary>
	''' Private and empty, so PageSectionMoveDown is used only through its Shared members.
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
	
	''' <summary>
	''' Sets ID after CreateRequest returns and before the request overload sends it; reversing the
	''' order would send the request without the record ID.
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
''' Moves this section up in the list
''' </summary>
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class PageSectionMoveUp
	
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

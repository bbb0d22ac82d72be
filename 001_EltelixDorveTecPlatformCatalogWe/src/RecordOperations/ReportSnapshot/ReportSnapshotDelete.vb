' Contains two report snapshot operations, each a sealed class of Shared helpers that build
' RecordOpServices requests from the class's own identifier field. For either class, executing by
' record ID means CreateRequest, then setting ID, then the request overload that calls
' RecordOpServices.ExecuteOperation. GetPrompt takes a separate route through
' CreateGetPromptRequest and RecordOpServices.GetPrompt and returns the prompt string. The two
' classes share no state; each reads only its own _specId.
Option Strict On
Option Explicit On

Imports System
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace RecordOperations.ReportSnapshot

''' <summary>
''' Deletes this report snapshot.
''' </summary>
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ReportSnapshotDelete
	
	Private Sub New()
		
	End Sub
	
	Private Shared _specId As System.Guid
	
	
	Public Shared ReadOnly Property SpecId() As System.Guid
		Get
			Return _specId
		End Get
	End Property
	
	''' <summary>
	''' Returns whatever request the factory builds for this class's identifier; callers who use it
	''' directly must set ID before executing.
	''' </summary>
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
	
	''' <summary>
	''' The prompt request is built fresh on each call rather than taken from CreateRequest, because
	''' it is a different request type.
	''' </summary>
	Public Shared Function GetPrompt(provider As DorveTecWebServiceProvider, recordID As String) As String
		Dim request As RecordOperationGetPromptRequest = RecordOpServices.CreateGetPromptRequest(provider, SpecId)
		request.ID = recordID
		Return RecordOpServices.GetPrompt(provider, request)
	End Function
	
End Class

''' <summary>
''' Deletes this report snapshot from the report catalog and the Reporting Services report server. The report can no longer be generated, and will not be available to users when selecting reports.
''' </summary>
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ReportSnapshotDeleteFromCatalogAndReportServer
	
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
	''' Exceptions from the factory or the service are not caught here and reach the caller.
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
	''' Handles the ID as ExecuteOperation does: recordID is assigned without a null or empty check.
	''' </summary>
	Public Shared Function GetPrompt(provider As DorveTecWebServiceProvider, recordID As String) As String
		Dim request As RecordOperationGetPromptRequest = RecordOpServices.CreateGetPromptRequest(provider, SpecId)
		request.ID = recordID
		Return RecordOpServices.GetPrompt(provider, request)
	End Function
	
End Class

End Namespace

Option Strict On
Option Explicit On

Imports System
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace RecordOperations.Report

''' <summary>
''' Deletes this report from the Data Form Designer. The report will no longer render as a custom control or be available for selection when using ad hoc report management with Eltelix Reporting.
''' </summary>
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class AdHocQueryReportDelete
	
	''' <summary>
	''' The class is used only through its shared members; the constructor is private for that
	''' reason.
	''' </summary>
	Private Sub New()
		
	End Sub
	
	Private Shared _specId As System.Guid
	
	
	Public Shared ReadOnly Property SpecId() As System.Guid
		Get
			Return _specId
		End Get
	End Property
	
	''' <summary>
	''' The returned request carries the spec id and no record ID. The caller assigns ID before the
	''' request overload sends it unchanged.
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
	
	Public Shared Function GetPrompt(provider As DorveTecWebServiceProvider, recordID As String) As String
		' Prompt requests are their own type, so this builds one from the spec id instead of
		' reusing CreateRequest.
		Dim request As RecordOperationGetPromptRequest = RecordOpServices.CreateGetPromptRequest(provider, SpecId)
		request.ID = recordID
		Return RecordOpServices.GetPrompt(provider, request)
	End Function
	
End Class

End Namespace

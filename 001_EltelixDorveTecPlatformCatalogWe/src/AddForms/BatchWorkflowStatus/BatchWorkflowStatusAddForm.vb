Option Strict On
Option Explicit On

Imports System.Diagnostics.CodeAnalysis

Namespace AddForms.BatchWorkflowState
''' <summary>Wrapper for the BatchWorkflowStatusAddForm DataForm, which provides strongly-typed properties for inspecting and setting values</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class BatchWorkflowStatusAddForm

	Public Shared ReadOnly Property SpecId As System.Guid
		Get
			Return _specId
		End Get
	End Property
	''' <summary>
	''' This id ties the wrapper to one form definition on the server. Changing it sends load
	''' requests to a different form.
	''' </summary>
	Private Shared ReadOnly _specId As New System.Guid("{9f00fe66-3ed2-40ed-a15f-ec53e8b61304}")

	''' <summary>
	''' The class exposes only shared members, so no instance can be created.
	''' </summary>
	Private Sub New()
	End Sub

	''' <summary>Create a DataFormLoadRequest that defines the context for loading values for the form</summary>
	''' <param name="provider">The DorveTecWebServiceProvider for the current context</param>
	Public Shared Function CreateLoadRequest(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
		Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
	End Function

	''' <summary>Load a BatchWorkflowStatusAddFormData instance with values appropriate for the current request context</summary>
	''' <param name="provider">The DorveTecWebServiceProvider for the current context</param>
	Public Shared Function LoadData(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, contextRecordId As String) As BatchWorkflowStatusAddFormData
		Dim request = CreateLoadRequest(provider)
		' The context record is placed on the request before loading. Callers of the two-argument
		' overload must set it themselves.
		request.ContextRecordID = contextRecordId
		Return LoadData(provider, request)
	End Function

	''' <summary>Load a BatchWorkflowStatusAddFormData instance with values appropriate for the current request context</summary>
	''' <param name="provider">The DorveTecWebServiceProvider for the current context</param>
	''' <param name="request">The DataFormLoadRequest instance to use when loading the form.</param>
	''' <remarks>The request's DataFormInstanceId property must match the DataFormInstanceId of the form</remarks>
	Public Shared Function LoadData(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As BatchWorkflowStatusAddFormData
		Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of BatchWorkflowStatusAddFormData)(provider, request)
	End Function


End Class
End Namespace

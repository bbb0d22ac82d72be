Imports System
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.ConstituentBatchRow
	
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
	Public NotInheritable Class ConstituentBatchRowEditForm9
		
		''' <summary>
		''' Only shared members; the private constructor keeps the class from being instantiated.
		''' </summary>
		Private Sub New
			MyBase.New
		End Sub
		
		''' <summary>
		''' Every load request built here carries this ID, so changing it sends requests to a
		''' different form.
		''' </summary>
		Private Shared ReadOnly _specId As System.Guid = New System.Guid("7b9cba21-1629-49a0-8111-0442f3d289ed")
		
		'<summary>
		'The Data Form GUID ID for the ConstituentBatchRowEditForm9 entity.
		'</summary>
		Public Shared ReadOnly Property SpecId As System.Guid
			Get
				Return _specId
			End Get
		End Property
		
		'<summary>
		'Creates a Data Form Load Request for the ConstituentBatchRowEditForm9 entity.
		'</summary>
		Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, ConstituentBatchRowEditForm9._specId)
		End Function
		
		'<summary>
		'Loads the record data for the instance of the ConstituentBatchRowEditForm9 entity with the given record ID.
		'</summary>
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As ConstituentBatchRowEditForm9Data
			Dim request As ServiceProxy.DataFormLoadRequest = ConstituentBatchRowEditForm9.CreateLoadRequest(provider)
			' The record ID is set after the request is created, then the request-taking overload
			' does the actual load.
			request.RecordID = recordID
			Return ConstituentBatchRowEditForm9.LoadData(provider, request)
		End Function
		
		'<summary>
		'Loads the record data for the ConstituentBatchRowEditForm9 entity using the provided load request.
		'</summary>
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) As ConstituentBatchRowEditForm9Data
			Return DataFormServices.GetFormData(Of ConstituentBatchRowEditForm9Data)(provider, request)
		End Function
		
	End Class
	
End Namespace

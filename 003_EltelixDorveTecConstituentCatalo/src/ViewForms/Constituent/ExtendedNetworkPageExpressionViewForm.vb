' Static loader for the extended network page expression view form. CreateRequest tags a request
' with the form's SpecId, and LoadData sends it through DataFormServices.GetFormData, returning
' ExtendedNetworkPageExpressionViewFormData.
Option Strict On
Option Explicit On
Option Infer Off

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace ViewForms.Constituent
	
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
	Public NotInheritable Class ExtendedNetworkPageExpressionViewForm
		
		''' <summary>
		''' Private constructor: callers use only the shared members.
		''' </summary>
		Private Sub New()
			MyBase.New
		End Sub
		
		Public Shared ReadOnly Property SpecId() As System.Guid
			Get
				Return _specId
			End Get
		End Property
		
		''' <summary>
		''' Gives callers a request to adjust before passing it to the request overload of LoadData.
		''' </summary>
		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function
		
		''' <summary>
		''' Rejects a bad record ID through ValidateRecordId before building a request, then sets
		''' RecordID and delegates.
		''' </summary>
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As ExtendedNetworkPageExpressionViewFormData
			Eltelix.DorveTec.WebAPI.DataFormServices.ValidateRecordId(recordId)
			Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = ExtendedNetworkPageExpressionViewForm.CreateRequest(provider)
			request.RecordID = recordId
			Return ExtendedNetworkPageExpressionViewForm.LoadData(provider, request)
		End Function
		
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As ExtendedNetworkPageExpressionViewFormData
			Return DataFormServices.GetFormData(Of ExtendedNetworkPageExpressionViewFormData)(provider, request)
		End Function
		
		Private Shared ReadOnly _specId As Guid 
		
	End Class 
	
End Namespace

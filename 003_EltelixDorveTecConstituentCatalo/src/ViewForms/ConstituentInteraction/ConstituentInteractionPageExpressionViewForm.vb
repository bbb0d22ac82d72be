' Loads the constituent interaction page expression view form by its fixed spec id and returns
' ConstituentInteractionPageExpressionViewFormData built from the service reply. The record-id
' overload checks the id through DataFormServices.ValidateRecordId before building the request,
' then passes the request to the request overload. That overload suits callers who need to set
' more on the request first.
Imports Eltelix.DorveTec.WebAPI

Namespace ViewForms.ConstituentInteraction

<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
Public NotInheritable Class ConstituentInteractionPageExpressionViewForm

	''' <summary>
	''' The class has no instances, and all of its members are shared.
	''' </summary>
	Private Sub New()
	End Sub

	Public Shared ReadOnly Property SpecId As System.Guid
		Get
			Return _specId 
		End Get
	End Property
	Private Shared ReadOnly _specId As System.Guid  = New Guid("{2ce81d48-05cf-4037-a820-87720490e946}")

	Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
		Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
	End Function

	Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordId As System.String) As ConstituentInteractionPageExpressionViewFormData
		DataFormServices.ValidateRecordId(recordId)

		Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateRequest(provider)
		request.RecordID = recordId

		Return LoadData(provider, request)
	End Function

	Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As ConstituentInteractionPageExpressionViewFormData
		Return DataFormServices.GetFormData(Of ConstituentInteractionPageExpressionViewFormData)(provider, request)
	End Function
End Class

End Namespace

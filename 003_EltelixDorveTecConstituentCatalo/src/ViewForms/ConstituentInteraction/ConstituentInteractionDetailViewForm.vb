' Loads the constituent interaction detail view form. It holds the form's fixed spec id, builds a
' load request for that spec, and returns the reply as ConstituentInteractionDetailViewFormData.
' LoadData with a record id validates the id, sets it on a fresh request and passes the request on
' to the request overload. Callers can also use that overload directly with a request they have
' adjusted.
Imports Eltelix.DorveTec.WebAPI

Namespace ViewForms.ConstituentInteraction

<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
Public NotInheritable Class ConstituentInteractionDetailViewForm

	''' <summary>
	''' The private constructor means the class is used only through its shared members.
	''' </summary>
	Private Sub New()
	End Sub

	Public Shared ReadOnly Property SpecId As System.Guid
		Get
			Return _specId 
		End Get
	End Property
	Private Shared ReadOnly _specId As System.Guid  = New Guid("{0c7c3960-7481-4fb6-9d76-ccfe1f7061f9}")

	Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
		Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
	End Function

	Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordId As System.String) As ConstituentInteractionDetailViewFormData
		DataFormServices.ValidateRecordId(recordId)

		Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateRequest(provider)
		request.RecordID = recordId

		Return LoadData(provider, request)
	End Function

	Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As ConstituentInteractionDetailViewFormData
		Return DataFormServices.GetFormData(Of ConstituentInteractionDetailViewFormData)(provider, request)
	End Function
End Class

End Namespace

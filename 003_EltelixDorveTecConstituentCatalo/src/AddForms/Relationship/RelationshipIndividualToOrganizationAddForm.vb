' Entry point for loading the individual-to-organization relationship add form. It builds a load
' request from the shared spec ID, optionally fills in the context record, and asks
' DataFormServices for a typed RelationshipIndividualToOrganizationAddFormData.
Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.Relationship
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class RelationshipIndividualToOrganizationAddForm

	Private Shared ReadOnly _specId As System.Guid

	''' <summary>
	''' The private constructor keeps this class static-only.
	''' </summary>
	Private Sub New()
	End Sub

	Public Shared ReadOnly Property SpecId() As System.Guid
		Get
			Return RelationshipIndividualToOrganizationAddForm._specId
		End Get
	End Property

	Public Shared Function CreateLoadRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
		Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
	End Function

	''' <summary>
	''' Builds the request from the spec ID, stamps it with the context record, then defers to the
	''' request overload.
	''' </summary>
	Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As RelationshipIndividualToOrganizationAddFormData
		Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
		request.ContextRecordID = contextRecordId
		Return LoadData(provider, request)
	End Function

	''' <summary>
	''' DataFormServices performs the load and returns the typed data object.
	''' </summary>
	Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As RelationshipIndividualToOrganizationAddFormData
		Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of RelationshipIndividualToOrganizationAddFormData)(provider, request)
	End Function

End Class
End Namespace

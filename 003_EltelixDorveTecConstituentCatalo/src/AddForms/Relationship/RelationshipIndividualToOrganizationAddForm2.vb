' Entry point for loading the second individual-to-organization relationship add form. It builds a
' load request from its own shared spec ID, optionally fills in the context record, and asks
' DataFormServices for a typed RelationshipIndividualToOrganizationAddForm2Data.
Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.Relationship
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class RelationshipIndividualToOrganizationAddForm2

	Private Shared ReadOnly _specId As System.Guid

	Private Sub New()
	End Sub

	Public Shared ReadOnly Property SpecId() As System.Guid
		Get
			Return RelationshipIndividualToOrganizationAddForm2._specId
		End Get
	End Property

	Public Shared Function CreateLoadRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
		Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
	End Function

	''' <summary>
	''' Builds the request from this class's spec ID, stamps it with the context record, then defers
	''' to the request overload.
	''' </summary>
	Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As RelationshipIndividualToOrganizationAddForm2Data
		Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
		request.ContextRecordID = contextRecordId
		Return LoadData(provider, request)
	End Function

	''' <summary>
	''' DataFormServices performs the load and returns the typed data object.
	''' </summary>
	Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As RelationshipIndividualToOrganizationAddForm2Data
		Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of RelationshipIndividualToOrganizationAddForm2Data)(provider, request)
	End Function

End Class
End Namespace

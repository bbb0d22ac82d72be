' Pins one data-form spec id and builds load calls around it. CreateLoadRequest pairs the provider
' with that id. The contextRecordId overload of LoadData sets the record on a fresh request and
' passes it to the request overload, which calls DataFormServices.GetFormData typed as
' RelationshipGroupToOrganizationAddFormData.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy


Namespace AddForms.Relationship
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class RelationshipGroupToOrganizationAddForm
		''' <summary>
		''' Fixed spec identifier placed into every request built by CreateLoadRequest, and through
		''' it by the contextRecordId overload of LoadData.
		''' </summary>
		Private Shared ReadOnly _specId As System.Guid = New System.Guid("{9836158d-fc4c-4124-a73d-9ced3f88bb57}")
		''' <summary>
		''' Private constructor since this class should not be instantiated.
		''' </summary>
		Private Sub New()
		End Sub
		Public Shared ReadOnly Property SpecId() As System.Guid
			Get
				Return _specId
			End Get
		End Property
		
		''' <summary>
		''' Creates a DataFormLoadRequest instance, properly initialized with DorveTec and the desired spec.
		''' </summary>
		Public Shared Function CreateLoadRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function
		Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As RelationshipGroupToOrganizationAddFormData
			' Starting from CreateLoadRequest means the spec id is already set, so only the
			' context record needs to be filled in.
			Dim req As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
			req.ContextRecordID = contextRecordId
			Return LoadData(provider, req)
		End Function
		''' <summary>
		''' A request built elsewhere is passed through unchanged, so its spec id is whatever that
		''' caller set on it.
		''' </summary>
		Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As RelationshipGroupToOrganizationAddFormData
			Return DataFormServices.GetFormData(Of RelationshipGroupToOrganizationAddFormData)(provider, request)
		End Function
	End Class
End Namespace

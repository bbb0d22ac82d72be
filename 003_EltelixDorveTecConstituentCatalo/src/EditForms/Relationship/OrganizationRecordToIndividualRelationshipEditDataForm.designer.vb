Namespace EditForms.Relationship
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class OrganizationRecordToIndividualRelationshipEditDataForm

	Private Sub New()
	End Sub

	Public Shared ReadOnly Property SpecId() As Global.System.Guid
		Get
			Return _specId
		End Get
	End Property
	Private Shared ReadOnly _specId As New Global.System.Guid("{9d51336a-4fa7-40cb-a13e-579bb11891db}")

	Public Shared Function CreateLoadRequest(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
		Return Global.Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
	End Function

	Public Shared Function LoadData(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship.OrganizationRecordToIndividualRelationshipEditDataFormData
		Dim request = CreateLoadRequest(provider)
		request.RecordID = recordID
		Return LoadData(provider, request)
	End Function

	Public Shared Function LoadData(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship.OrganizationRecordToIndividualRelationshipEditDataFormData
		Return Global.Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship.OrganizationRecordToIndividualRelationshipEditDataFormData)(provider, request)
	End Function

End Class
End Namespace

#Region "Using directives"
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.Batch

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

#End Region

Namespace AddForms.Batch
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class BatchAddForm
		Private Shared ReadOnly _specId As System.Guid = new System.Guid("eb5793a3-a143-44c8-9d6a-1a7f44fdac34")
		Private Sub New()
			MyBase.New()
		End Sub
		
		Public Shared ReadOnly Property SpecId() As System.Guid
			Get
				Return BatchAddForm._specId
			End Get
		End Property
		
		Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, BatchAddForm.SpecId)
		End Function
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider) As BatchAddFormData
			Dim request As DataFormLoadRequest = BatchAddForm.CreateLoadRequest(provider)
			Return BatchAddForm.LoadData(provider, request)
		End Function
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As BatchAddFormData
			Return DataFormServices.GetFormData(Of BatchAddFormData)(provider, request)
		End Function
	End Class
End Namespace

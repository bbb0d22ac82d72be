' Static entry point for loading the name-format field add form. CreateLoadRequest builds a load
' request keyed by SpecId, the one-argument LoadData builds that request and passes it on, and the
' two-argument LoadData asks DataFormServices.GetFormData for a NameFormatFieldAddFormData. The
' private constructor keeps the class from being instantiated.
Namespace AddForms.NameFormatField
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class NameFormatFieldAddForm

		Public Shared ReadOnly Property SpecId() As System.Guid
			Get
				Return _specId
			End Get
		End Property
		Private Shared ReadOnly _specId As System.Guid

		Private Sub New()
		End Sub

		Public Shared Function CreateLoadRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
			Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, NameFormatFieldAddForm.SpecId)
		End Function

		Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As NameFormatFieldAddFormData
			Dim req As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = NameFormatFieldAddForm.CreateLoadRequest(provider)
			Return NameFormatFieldAddForm.LoadData(provider, req)
		End Function

		Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As NameFormatFieldAddFormData
			Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of NameFormatFieldAddFormData)(provider, request)
		End Function

	End Class
End Namespace

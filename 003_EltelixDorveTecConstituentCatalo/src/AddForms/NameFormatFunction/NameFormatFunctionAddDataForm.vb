' Static loader for the name-format function add data form, keyed by SpecId. CreateLoadRequest
' makes the request, the one-argument LoadData builds it and forwards it, and the two-argument
' LoadData returns DataFormServices.GetFormData typed as NameFormatFunctionAddDataFormData. The
' private constructor stops instances from being made.
Namespace AddForms.NameFormatFunction
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class NameFormatFunctionAddDataForm

		Public Shared ReadOnly Property SpecId() As System.Guid
			Get
				Return _specId
			End Get
		End Property
		Private Shared ReadOnly _specId As System.Guid

		Private Sub New()
		End Sub

		Public Shared Function CreateLoadRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
			Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, NameFormatFunctionAddDataForm.SpecId)
		End Function

		Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As NameFormatFunctionAddDataFormData
			Dim req As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = NameFormatFunctionAddDataForm.CreateLoadRequest(provider)
			Return NameFormatFunctionAddDataForm.LoadData(provider, req)
		End Function

		''' <summary>
		''' Callers that already hold a request, such as one from CreateLoadRequest, can use this
		''' overload directly.
		''' </summary>
		Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As NameFormatFunctionAddDataFormData
			Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of NameFormatFunctionAddDataFormData)(provider, request)
		End Function

	End Class
End Namespace

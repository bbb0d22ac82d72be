' Loads a financial institution edit form by its spec key. CreateLoadRequest builds a request for
' _specId. The recordID overload of LoadData fills in the record and passes the request to the
' request overload, which asks DataFormServices.GetFormData for typed
' FinancialInstitutionEditForm2Data. The class has only shared members.
Namespace EditForms.FinancialInstitution
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class FinancialInstitutionEditForm2

	Private Shared ReadOnly _specId As Global.System.Guid

	''' <summary>
	''' The private constructor keeps the class from being instantiated, so all access goes through
	''' the shared members.
	''' </summary>
	Private Sub New()
	End Sub

	Public Shared ReadOnly Property SpecId() As Global.System.Guid
		Get
			Return FinancialInstitutionEditForm2._specId
		End Get
	End Property

	Public Shared Function CreateLoadRequest(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
		Return Global.Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, FinancialInstitutionEditForm2._specId)
	End Function

	''' <summary>
	''' Callers who need optional parameters should call CreateLoadRequest themselves, change the
	''' request, and then use the request overload instead.
	''' </summary>
	Public Shared Function LoadData(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As [String]) As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.FinancialInstitution.FinancialInstitutionEditForm2Data
		Dim request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = FinancialInstitutionEditForm2.CreateLoadRequest(provider)
		request.RecordID = recordID
		Return FinancialInstitutionEditForm2.LoadData(provider, request)
	End Function

	Public Shared Function LoadData(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.FinancialInstitution.FinancialInstitutionEditForm2Data
		Return Global.Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.FinancialInstitution.FinancialInstitutionEditForm2Data)(provider, request)
	End Function
End Class
End Namespace

Namespace EditForms.FinancialInstitution
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class FinancialInstitutionEditForm

	''' <summary>
	''' Read-only spec identifier shared by every load request this class creates.
	''' </summary>
	Private Shared ReadOnly _specId As Global.System.Guid

	''' <summary>
	''' Private constructor. The class exposes only shared members and is never instantiated.
	''' </summary>
	Private Sub New()
	End Sub

	''' <summary>
	''' Unique identifier for the edit form.</summary>
	Public Shared ReadOnly Property SpecId() As Global.System.Guid
		Get
			Return FinancialInstitutionEditForm._specId
		End Get
	End Property

	''' <summary>
	''' Creates a new loader request that can be modified to include optional parameters.</summary>
	''' <returns>The loader request.</returns>
	Public Shared Function CreateLoadRequest(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
		' Returns the request before it is sent, so callers can add optional parameters and then
		' pass it to LoadData(provider, request).
		Return Global.Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, FinancialInstitutionEditForm._specId)
	End Function

	''' <summary>
	''' Loads and populates the data from the WebAPI for the specified parameters.</summary>
	''' <param name="provider">The current WebAPI service provider.</param>
	''' <param name="recordID">ID of the entity being edited.</param>
	''' <returns>The data form.</returns>
	Public Shared Function LoadData(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As [String]) As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.FinancialInstitution.FinancialInstitutionEditFormData
		' Convenience overload. It sets only RecordID on a fresh request and delegates to the
		' request overload.
		Dim request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = FinancialInstitutionEditForm.CreateLoadRequest(provider)
		request.RecordID = recordID
		Return FinancialInstitutionEditForm.LoadData(provider, request)
	End Function

	''' <summary>
	''' Loads and populates the data from the WebAPI for the specified parameters.</summary>
	''' <param name="provider">The current WebAPI service provider.</param>
	''' <param name="request">A data form load request.</param>
	''' <returns>The data form.</returns>
	Public Shared Function LoadData(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.FinancialInstitution.FinancialInstitutionEditFormData
		' Sends the request and returns the reply as typed form data.
		Return Global.Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.FinancialInstitution.FinancialInstitutionEditFormData)(provider, request)
	End Function
End Class
End Namespace

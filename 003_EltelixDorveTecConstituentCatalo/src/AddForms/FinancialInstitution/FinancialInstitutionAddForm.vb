' Loads the data behind the financial institution add form, identified by its own fixed spec GUID.
' It follows the same shape as the email address form: CreateLoadRequest builds the request, and
' LoadData sends it through DataFormServices.GetFormData to get FinancialInstitutionAddFormData.
' The simple LoadData overload sets no context record.
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.FinancialInstitution
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class FinancialInstitutionAddForm
		''' <summary>
		''' All members are Shared, so the private constructor keeps callers from creating
		''' instances.
		''' </summary>
		Private Sub New()
			MyBase.New()
		End Sub

		Public Shared ReadOnly Property SpecId() As System.Guid
			Get
				Return _specId
			End Get
		End Property
		Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest

			Dim request As DataFormLoadRequest = Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
			Return request

		End Function
		''' <summary>
		''' No ContextRecordID is set here. Callers that need one should build the request
		''' themselves and use the other overload.
		''' </summary>
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider) As FinancialInstitutionAddFormData

			Dim request As DataFormLoadRequest = CreateLoadRequest(provider)

			Return LoadData(provider, request)

		End Function
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As FinancialInstitutionAddFormData

			Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of FinancialInstitutionAddFormData)(provider, request)

		End Function
		''' <summary>
		''' The load requests for this form are built from this GUID.
		''' </summary>
		Private Shared ReadOnly _specId As Guid = New Guid("{e24c21c2-c8e0-4dfd-aec2-538e222964a3}")
	End Class
End Namespace

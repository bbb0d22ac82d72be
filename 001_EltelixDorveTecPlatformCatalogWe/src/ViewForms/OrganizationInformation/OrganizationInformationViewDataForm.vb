' Provides static entry points for loading the organization information view form. The record-id
' overload validates the id, builds a load request carrying the form's fixed spec id, and passes
' it to the request overload, which fetches OrganizationInformationViewDataFormData through
' DataFormServices.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports System

Namespace ViewForms.OrganizationInformation

#Region "Form Service Methods"
	
	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class OrganizationInformationViewDataForm

		Private Sub New()
		End Sub

		Private Shared ReadOnly _specId As Guid = New Guid("361cf52c-5f96-4da3-9cd3-b82d2af68e3b")
		Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return _specId
			End Get
		End Property

		Public Overloads Shared Function CreateRequest(provider As DorveTecWebServiceProvider) As DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function

		Public Overloads Shared Function LoadData(
			provider As DorveTecWebServiceProvider,
			recordId As String) As OrganizationInformationViewDataFormData

			' Validation happens before the request exists, so an invalid id fails without one
			' being built.
			DataFormServices.ValidateRecordId(recordId)
			Dim request As DataFormLoadRequest = CreateRequest(provider)
			request.RecordID = recordId

			Return LoadData(provider, request)
		End Function

		''' <summary>
		''' Accepts a caller-built request, for callers that need to set more than RecordID before
		''' loading.
		''' </summary>
		Public Overloads Shared Function LoadData(
			provider As DorveTecWebServiceProvider,
			request As DataFormLoadRequest) As OrganizationInformationViewDataFormData

			Return DataFormServices.GetFormData(Of OrganizationInformationViewDataFormData)(provider, request)

        End Function


	End Class
#End Region

End Namespace

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.ViewForms.Batch
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace ViewForms.Batch
#Region "BatchTemplateCustomizeFieldsViewForm"
	''' <summary>
	''' Loader for the template field customisation view. It has only shared members, and the
	''' private constructor keeps it from being instantiated.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class BatchTemplateCustomizeFieldsViewForm
		Private Shared ReadOnly _specId As Guid
		
		Private Sub New()
		End Sub
		
		''' <summary>
		''' The Specification ID
		''' </summary>
		Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return _specId
			End Get
		End Property
		
		''' <summary>
		''' Creates the request object used to load form data.
		''' </summary>
		''' <param name="provider">An DorveTecWebServiceProvider object pointing at the instance containing the form data.</param>
		''' <returns>DataFormLoadRequest object</returns>
		Public Shared Function CreateRequest(provider As DorveTecWebServiceProvider) As DataFormLoadRequest
			' The request carries only this form's spec ID. The record ID must be set afterwards.
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function
		
		''' <summary>
		''' Load form data from the server.
		''' </summary>
		''' <param name="provider">An DorveTecWebServiceProvider object pointing at the instance containing the form data.</param>
		''' <param name="recordId">The record Id or parent record Id used to load the form data.</param>
		''' <returns>BatchTemplateCustomizeFieldsViewFormData object</returns>
		Public Shared Function LoadData(provider As DorveTecWebServiceProvider, recordId As String) As BatchTemplateCustomizeFieldsViewFormData
			' The record ID is checked before any request is built or sent.
			DataFormServices.ValidateRecordId(recordId)
			Dim request As DataFormLoadRequest = CreateRequest(provider)
			request.RecordID = recordId
			Return LoadData(provider, request)
		End Function
		
		''' <summary>
		''' Load form data from the server.
		''' </summary>
		''' <param name="provider">An DorveTecWebServiceProvider object pointing to the instance containing the form data.</param>
		''' <param name="request">A DataFormLoadRequest object with the specified record ID.</param>
		''' <returns>BatchTemplateCustomizeFieldsViewFormData object</returns>
		Public Shared Function LoadData(provider As DorveTecWebServiceProvider, request As DataFormLoadRequest) As BatchTemplateCustomizeFieldsViewFormData
			' Both LoadData overloads end here with a result typed as
			' BatchTemplateCustomizeFieldsViewFormData.
			Return DataFormServices.GetFormData(Of BatchTemplateCustomizeFieldsViewFormData)(provider, request)
		End Function
	End Class
#End Region
	
End Namespace

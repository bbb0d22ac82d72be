' Provides the static load path for a batch-template detail view. CreateRequest tags a
' DataFormLoadRequest with this form's SpecId. LoadData validates a record ID, sets it on the
' request and has DataFormServices return a BatchTemplateDetailViewFormData.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace ViewForms.BatchType

	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class BatchTemplateDetailViewForm

		Private Shared ReadOnly _specId As Guid

    Private Sub New()
    End Sub

	Public Shared ReadOnly Property SpecId() As Guid
		 Get
				Return _specId
			End Get
  End Property

		Public Shared Function CreateRequest(ByVal provider AS DorveTecWebServiceProvider) As DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
	End Function
	
		''' <summary>
		''' Checks the record ID first, then stamps it on a request from CreateRequest before
		''' fetching.
		''' </summary>
		Public Shared Function LoadData(ByVal provider AS DorveTecWebServiceProvider _
		, ByVal recordId As String) As BatchTemplateDetailViewFormData
			DataFormServices.ValidateRecordId(recordId)
			Dim request As DataFormLoadRequest = BatchTemplateDetailViewForm.CreateRequest(provider)
			request.RecordID = recordId
			Return LoadData(provider, request)
		End Function
	
		Public Shared Function LoadData(ByVal provider AS DorveTecWebServiceProvider _
		, ByVal request As DataFormLoadRequest) As BatchTemplateDetailViewFormData
			Return DataFormServices.GetFormData(Of BatchTemplateDetailViewFormData)(provider, request)
		End Function

	End Class
	
End Namespace

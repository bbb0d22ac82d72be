Imports Eltelix.DorveTec.WebAPI


Namespace EditForms.Batch

<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class BatchCommitResumeProcessParameterEditForm

	Private Shared ReadOnly _specId As System.Guid

	Private Sub New()
	End Sub

	Public Shared ReadOnly Property SpecId() As System.Guid
		Get
			Return _specId
		End Get
	End Property

	Public Shared Function CreateLoadRequest(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
		Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
	End Function

	Public Shared Function LoadData(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, recordID As String) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Batch.BatchCommitResumeProcessParameterEditFormData
		Dim request = CreateLoadRequest(provider)
		request.RecordID = recordID
		Return LoadData(provider, request)
	End Function

	Public Shared Function LoadData(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Batch.BatchCommitResumeProcessParameterEditFormData
		Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Batch.BatchCommitResumeProcessParameterEditFormData)(provider, request)
	End Function

End Class

End Namespace

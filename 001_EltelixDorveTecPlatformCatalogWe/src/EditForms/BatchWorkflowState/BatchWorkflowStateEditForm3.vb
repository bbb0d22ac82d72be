' Supplies the spec identity and the load helpers for one batch workflow state form, paired with
' BatchWorkflowStateEditForm3Data. A caller either loads by record ID, which builds a request
' through CreateLoadRequest and fills its RecordID, or passes a prepared request; both paths reach
' DataFormServices.GetFormData, which returns the typed data object.
Option Explicit On

Namespace EditForms.BatchWorkflowState

<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class BatchWorkflowStateEditForm3

	'********************************************************************************
  ' BatchWorkflowStateEditForm3
	'********************************************************************************
  Private Shared ReadOnly _specId As System.Guid

	'********************************************************************************
  ' BatchWorkflowStateEditForm3()
	'********************************************************************************
  Private Sub New()
  End Sub

	'********************************************************************************
  ' SpecId
	'********************************************************************************
  Public Shared ReadOnly Property SpecId() As System.Guid
    Get
      ' BatchWorkflowStateEditForm3Data returns this same value as its DataFormInstanceID, which
      ' links its saved data back to this spec.
      Return _specId
    End Get
  End Property

	'********************************************************************************
  ' CreateLoadRequest
	'********************************************************************************
  Public Shared Function CreateLoadRequest(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
    ' The request is tied to this spec only; RecordID still has to be set before loading, as the
    ' record-ID overload of LoadData does.
    Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
  End Function

	'********************************************************************************
  ' LoadData
	'********************************************************************************
  Public Shared Function LoadData(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, recordID As String) As BatchWorkflowStateEditForm3Data
    Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
    ' The ID is assigned as given, with no check before the request is sent.
    request.RecordID = recordID
    Return LoadData(provider, request)
  End Function

	'********************************************************************************
  ' LoadData
	'********************************************************************************
  Public Shared Function LoadData(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As BatchWorkflowStateEditForm3Data
    ' Use this overload to adjust a request from CreateLoadRequest before loading; the type
    ' argument decides which data class GetFormData fills.
    Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of BatchWorkflowStateEditForm3Data)(provider, request)
  End Function

End Class
End Namespace

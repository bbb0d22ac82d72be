' Fetches the saved values of one data form, fixed by the GUID in _specId, for a chosen record.
' CreateLoadRequest binds a load request to that GUID. The record-ID overload of LoadData stamps
' the record on the request and hands off to the request overload, which has DataFormServices
' return the values typed as ConstituentBatchRowEditForm5Data.
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.ConstituentBatchRow
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentBatchRowEditForm5
	Private Sub New()
	End Sub
	
	Private Shared ReadOnly _specId As New Guid("72badc64-ef7f-4dbb-8b1e-2826e86dd9ab")

	Public Shared ReadOnly Property SpecId() As Guid
		Get
			Return _specId
		End Get
	End Property

	Public Shared Function CreateLoadRequest(provider As DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
		Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
	End Function

	public Shared Function LoadData(provider As DorveTecWebServiceProvider, recordID As string) As ConstituentBatchRowEditForm5Data
		Dim request as Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
		request.RecordID = recordID
		return LoadData(provider, request)
	End Function

	''' <summary>
	''' Callers can also build a request with CreateLoadRequest, adjust it themselves, and pass it
	''' here directly.
	''' </summary>
	Public Shared Function LoadData(provider As DorveTecWebServiceProvider, request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As ConstituentBatchRowEditForm5Data
		Return DataFormServices.GetFormData(Of ConstituentBatchRowEditForm5Data)(provider, request)
	End Function

End Class
End Namespace

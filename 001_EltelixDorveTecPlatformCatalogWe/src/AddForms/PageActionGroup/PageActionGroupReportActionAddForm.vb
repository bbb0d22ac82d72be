' Static loader for the report-action add form of a page action group. CreateLoadRequest builds a
' request for the shared spec ID. The context overload writes the given record ID onto that
' request and then hands off to the request overload, which passes it to
' DataFormServices.GetFormData to get a typed PageActionGroupReportActionAddFormData.
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports System
Namespace AddForms.PageActionGroup
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class PageActionGroupReportActionAddForm
	Private Shared ReadOnly _specId As System.Guid

	Private Sub New()
		MyBase.New
	End Sub


    Public Shared ReadOnly Property SpecId As Guid
        Get
            Return _specId
        End Get
    End Property


    Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
        Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function

	Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As PageActionGroupReportActionAddFormData
		Dim request As DataFormLoadRequest = AddForms.PageActionGroup.PageActionGroupReportActionAddForm.CreateLoadRequest(provider)
		' The context ID has to be on the request before it is passed on, because the two-argument
		' overload sends the request exactly as it receives it.
		request.ContextRecordID = contextRecordId
		Return AddForms.PageActionGroup.PageActionGroupReportActionAddForm.LoadData(provider, request)
	End Function


	Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As PageActionGroupReportActionAddFormData
		Return DataFormServices.GetFormData(Of PageActionGroupReportActionAddFormData)(provider, request)
	End Function

End Class
End Namespace

' Static loader for the report snapshot add form. CreateLoadRequest builds a request for the
' shared spec ID. The context overload fills in ContextRecordID and then passes the request to the
' request overload, which calls DataFormServices.GetFormData to get a typed
' ReportSnapshotAddFormData.
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports System
Namespace AddForms.ReportSnapshot
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ReportSnapshotAddForm
	Private Shared ReadOnly _specId As System.Guid

	''' <summary>
	''' Private, so no instance is ever created and all access goes through the Shared members.
	''' </summary>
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

	Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As ReportSnapshotAddFormData
		Dim request As DataFormLoadRequest = AddForms.ReportSnapshot.ReportSnapshotAddForm.CreateLoadRequest(provider)
		request.ContextRecordID = contextRecordId
		Return AddForms.ReportSnapshot.ReportSnapshotAddForm.LoadData(provider, request)
	End Function


	''' <summary>
	''' Accepts a request that is already built, so callers can set more request properties before
	''' the load.
	''' </summary>
	Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As ReportSnapshotAddFormData
        Return DataFormServices.GetFormData(Of ReportSnapshotAddFormData)(provider, request)
	End Function

End Class
End Namespace

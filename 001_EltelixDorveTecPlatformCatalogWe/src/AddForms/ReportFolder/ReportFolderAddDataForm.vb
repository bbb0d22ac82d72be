' Static loader for the report folder add form, built around a shared spec ID. CreateLoadRequest
' makes a request for that ID from the provider, and LoadData turns the request into a typed
' ReportFolderAddDataFormData through DataFormServices.GetFormData.
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports System
Namespace AddForms.ReportFolder
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ReportFolderAddDataForm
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

	''' <summary>
	''' Loads with no context record. Callers that need to change the request should call
	''' CreateLoadRequest, change it, then call the two-argument overload.
	''' </summary>
	Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider) As ReportFolderAddDataFormData
		Dim request As DataFormLoadRequest = AddForms.ReportFolder.ReportFolderAddDataForm.CreateLoadRequest(provider)
		Return AddForms.ReportFolder.ReportFolderAddDataForm.LoadData(provider, request)
	End Function


	Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As ReportFolderAddDataFormData
		Return DataFormServices.GetFormData(Of ReportFolderAddDataFormData)(provider, request)
	End Function

End Class
End Namespace

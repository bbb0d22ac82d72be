' Static loader for the queue process add form. The shared spec ID identifies the form, and
' CreateLoadRequest turns it into a request for a given provider. LoadData sends the request
' through DataFormServices.GetFormData to get a QueueProcessAddFormData.
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports System
Namespace AddForms.Queue
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class QueueProcessAddForm
	Private Shared ReadOnly _specId As System.Guid

	''' <summary>
	''' Private, so the class is used only through its Shared members.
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

	''' <summary>
	''' Loads with no context record. When the request needs changes first, call CreateLoadRequest,
	''' change the request, then call the two-argument overload.
	''' </summary>
	Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider) As QueueProcessAddFormData
		Dim request As DataFormLoadRequest = AddForms.Queue.QueueProcessAddForm.CreateLoadRequest(provider)
		Return AddForms.Queue.QueueProcessAddForm.LoadData(provider, request)
	End Function


	Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As QueueProcessAddFormData
		Return DataFormServices.GetFormData(Of QueueProcessAddFormData)(provider, request)
	End Function

End Class
End Namespace

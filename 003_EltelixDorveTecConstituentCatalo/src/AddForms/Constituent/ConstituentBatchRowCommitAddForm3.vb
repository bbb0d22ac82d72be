' Identifies one data form by a fixed GUID and loads that form's data from the web service.
' LoadData(provider) builds a request with CreateLoadRequest and passes it to the two-argument
' overload, which gives it to DataFormServices.GetFormData to get a typed
' ConstituentBatchRowCommitAddForm3Data. Callers can instead build the request themselves, change
' it, and call that overload.
Imports System
#If Not net20 Then
#End If

Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.Constituent

<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentBatchRowCommitAddForm3

    Private Sub New()
    End Sub

    Private Shared ReadOnly _specId As Guid

    ''' <summary>
    ''' The shared constructor sets _specId once, before any shared member runs, so SpecId and every
    ''' load request use the same GUID.
    ''' </summary>
    Shared Sub New()
        _specId = New Guid("cc21a2c3-5a7f-4f38-ad3f-5176b972aab3")
    End Sub

    Public Shared ReadOnly Property SpecId() As Guid
        Get
            Return _specId
        End Get
    End Property

    Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
        Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function

    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider) As ConstituentBatchRowCommitAddForm3Data
        Dim request As ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
        Return LoadData(provider, request)
    End Function

    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) As ConstituentBatchRowCommitAddForm3Data
        Return DataFormServices.GetFormData(Of ConstituentBatchRowCommitAddForm3Data)(provider, request)
    End Function

End Class

End Namespace

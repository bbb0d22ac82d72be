' Gives callers a one-step way to fetch the inactivity reason code add form's starting data.
' CreateLoadRequest builds a request for the fixed spec id, and LoadData passes it to
' DataFormServices.GetFormData to get the typed data object. Unlike the forms that take a
' contextRecordId, the short LoadData overload sets no context record on the request. The data
' class returns the same spec id as its DataFormInstanceID.
Imports Eltelix.DorveTec.WebApi
Namespace AddForms.ConstituentInactivityReasonCode
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentInactivityReasonCodeAddForm

    Private Shared ReadOnly _specId As System.Guid = New System.Guid("{79929e4c-e28f-45d5-9801-42979e2ce703}")

    Private Sub New()
    End Sub
    
    Public Shared ReadOnly Property SpecId As System.Guid
        Get
            Return _specId
        End Get
    End Property

    Public Shared Function CreateLoadRequest(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
        Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider , _specId)
    End Function

    Public Shared Function LoadData(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentInactivityReasonCode.ConstituentInactivityReasonCodeAddFormData
        Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
        ' The request goes out exactly as CreateLoadRequest built it; callers that need other
        ' settings can build their own and use the overload below.
        Return LoadData(provider, request)
    End Function

    Public Shared Function LoadData(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentInactivityReasonCode.ConstituentInactivityReasonCodeAddFormData
        Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentInactivityReasonCode.ConstituentInactivityReasonCodeAddFormData)(provider, request)
    End Function
End Class
End Namespace

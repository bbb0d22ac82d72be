' Gives callers a one-step way to fetch the financial account add form's starting data from the
' web service. CreateLoadRequest builds a request tied to the fixed spec id. The contextRecordId
' overload of LoadData puts the record id on that request, and the request overload hands it to
' DataFormServices.GetFormData, which returns the typed data object. The data class reports the
' same spec id as its DataFormInstanceID.
Imports Eltelix.DorveTec.WebApi
Namespace AddForms.ConstituentFinancialAccount
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentFinancialAccountAddForm

    Private Shared ReadOnly _specId As System.Guid = New System.Guid("{815f432f-6407-4386-b366-9a97338bc123}")

    ''' <summary>
    ''' Private constructor, because the class is only a holder for shared members.
    ''' </summary>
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

    Public Shared Function LoadData(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, contextRecordId As String) As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentFinancialAccount.ConstituentFinancialAccountAddFormData
        Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
        ' The record id is set on the request before delegating, so it reaches GetFormData inside
        ' the request.
        request.ContextRecordID = contextRecordId
        Return LoadData(provider, request)
    End Function

    Public Shared Function LoadData(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentFinancialAccount.ConstituentFinancialAccountAddFormData
        Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentFinancialAccount.ConstituentFinancialAccountAddFormData)(provider, request)
    End Function
End Class
End Namespace

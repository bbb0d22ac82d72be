' Serves as a static entry point for the organization alias add form. It holds the form's fixed
' spec id and builds load requests for that id. It fetches the form's data as
' OrganizationAliasAddFormData. The context-record overload of LoadData creates a request, sets
' its ContextRecordID and passes it to the request overload. The request overload hands the
' request to DataFormServices.GetFormData.
Imports Eltelix.DorveTec.WebApi

Namespace AddForms.Alias


    <System.CodeDom.Compiler.GeneratedCode("SyneTro", "2010.7.1.0")>
    Public NotInheritable Class OrganizationAliasAddForm

        ''' <summary>
        ''' Fixed for the life of the process. OrganizationAliasAddFormData.DataFormInstanceID reads
        ''' it back through SpecId, so loading and saving target the same spec.
        ''' </summary>
        Private Shared ReadOnly _specId As System.Guid = New System.Guid("1c6b5a83-30d0-4d62-89e5-f93f2b3e0aac")

        ''' <summary>
        ''' The private constructor blocks instances; every member is Shared.
        ''' </summary>
        Private Sub New()
        End Sub

        
        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return _specId
            End Get
        End Property

        
        Public Shared Function CreateLoadRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
            Dim loadRequest As ServiceProxy.DataFormLoadRequest = Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
            Return loadRequest
        End Function

        
        Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.[Alias].OrganizationAliasAddFormData
            ' The request carries only the spec id until ContextRecordID is set here to the
            ' caller's record.
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = OrganizationAliasAddForm.CreateLoadRequest(provider)
            request.ContextRecordID = contextRecordId
            Dim addFormData As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.[Alias].OrganizationAliasAddFormData = OrganizationAliasAddForm.LoadData(provider, request)
            Return addFormData
        End Function

        
        ''' <summary>
        ''' Callers that need more request settings can start from CreateLoadRequest, adjust the
        ''' request, and pass it here.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.[Alias].OrganizationAliasAddFormData
            Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of OrganizationAliasAddFormData)(provider, request)
        End Function

    End Class

End Namespace

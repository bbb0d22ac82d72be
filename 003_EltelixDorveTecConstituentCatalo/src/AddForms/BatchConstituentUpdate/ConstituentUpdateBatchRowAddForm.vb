' Serves as a static entry point for the constituent update batch row add form. It holds the
' form's fixed spec id and creates load requests for it. It returns loaded values as
' ConstituentUpdateBatchRowAddFormData. The context-record overload of LoadData builds a request,
' sets ContextRecordID to the given record and delegates to the request overload. The request
' overload passes the request to DataFormServices.GetFormData.
Imports Eltelix.DorveTec.WebApi

Namespace AddForms.BatchConstituentUpdate


    <System.CodeDom.Compiler.GeneratedCode("SyneTro", "2010.7.1.0")>
    Public NotInheritable Class ConstituentUpdateBatchRowAddForm

        ''' <summary>
        ''' A fixed spec id, exposed through SpecId and used for every load request this class
        ''' creates.
        ''' </summary>
        Private Shared ReadOnly _specId As System.Guid = New System.Guid("123597c7-3b56-4d4f-8f73-dafc09413f96")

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

        
        Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.BatchConstituentUpdate.ConstituentUpdateBatchRowAddFormData
            ' Creates the request for this spec and sets its context record before loading.
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = ConstituentUpdateBatchRowAddForm.CreateLoadRequest(provider)
            request.ContextRecordID = contextRecordId
            Dim addFormData As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.BatchConstituentUpdate.ConstituentUpdateBatchRowAddFormData = ConstituentUpdateBatchRowAddForm.LoadData(provider, request)
            Return addFormData
        End Function

        
        ''' <summary>
        ''' Takes a prepared request, such as one from CreateLoadRequest with further settings, and
        ''' returns the typed form data.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.BatchConstituentUpdate.ConstituentUpdateBatchRowAddFormData
            Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of ConstituentUpdateBatchRowAddFormData)(provider, request)
        End Function

    End Class

End Namespace

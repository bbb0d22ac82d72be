Namespace ViewForms.DataList
''' <summary>
''' Entry point for the Data List Page Expression view form, keyed by the spec ID below.
''' </summary>
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
Public NotInheritable Class DataListPageExpressionViewForm

    Private Shared ReadOnly _specId As Guid = New Guid("a4323a39-ee49-4982-ac9f-50f216cf6378")

    ''' <summary>
    ''' Private so the class is never instantiated; only shared members are used.
    ''' </summary>
    Private Sub New()
    End Sub
    ''' <summary>
    '''  Gets the spec ID for Data List Page Expression.
    ''' </summary>
    Public Shared ReadOnly Property SpecId() As Guid
        Get
            Return _specId
        End Get
    End Property
    ''' <summary>
    '''  Creates a load request for a new Data List Page Expression.
    ''' </summary>
    Public Shared Function CreateRequest(ByVal provider As WebAPI.DorveTecWebServiceProvider) As WebAPI.ServiceProxy.DataFormLoadRequest
        ' Only the spec ID is set here; RecordID is added by LoadData or by the caller.
        Return WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function
    ''' <summary>
    '''  Loads Data List Page Expression data from the service..
    ''' </summary>
    Public Shared Function LoadData(ByVal provider As WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As DataListPageExpressionViewFormData
        ' Runs before the request is built so an invalid record ID never reaches the service.
        WebAPI.DataFormServices.ValidateRecordId(recordId)

        Dim request As WebAPI.ServiceProxy.DataFormLoadRequest = CreateRequest(provider)

        request.RecordID = recordId

        Return LoadData(provider, request)
    End Function
    ''' <summary>
    '''  Loads Data List Page Expression data from the service using the specified custom load request..
    ''' </summary>
    Public Shared Function LoadData(ByVal provider As WebAPI.DorveTecWebServiceProvider, ByVal request As WebAPI.ServiceProxy.DataFormLoadRequest) As DataListPageExpressionViewFormData
        Return WebAPI.DataFormServices.GetFormData(Of DataListPageExpressionViewFormData)(provider, request)
    End Function

End Class
End Namespace

Namespace ViewForms.DataFormInstance
''' <summary>
''' Entry point for the Data Form Instance Api form; its data class returns the same spec ID as
''' DataFormInstanceID.
''' </summary>
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
Public NotInheritable Class DataFormInstanceApiViewDataForm

    Private Shared ReadOnly _specId As Guid = New Guid("bc651219-82fd-4a55-86fc-db6b37141a64")

    ''' <summary>
    ''' Private so the class is never instantiated.
    ''' </summary>
    Private Sub New()
    End Sub
    ''' <summary>
    '''  Gets the spec ID for Data Form Instance Api Form.
    ''' </summary>
    Public Shared ReadOnly Property SpecId() As Guid
        Get
            Return _specId
        End Get
    End Property
    ''' <summary>
    '''  Creates a load request for a new Data Form Instance Api Form.
    ''' </summary>
    Public Shared Function CreateRequest(ByVal provider As WebAPI.DorveTecWebServiceProvider) As WebAPI.ServiceProxy.DataFormLoadRequest
        ' Only the spec ID is set; the caller or LoadData adds RecordID.
        Return WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function
    ''' <summary>
    '''  Loads Data Form Instance Api Form data from the service..
    ''' </summary>
    Public Shared Function LoadData(ByVal provider As WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As DataFormInstanceApiViewDataFormData
        ' Validates first so a bad record ID fails before any request exists.
        WebAPI.DataFormServices.ValidateRecordId(recordId)

        Dim request As WebAPI.ServiceProxy.DataFormLoadRequest = CreateRequest(provider)

        request.RecordID = recordId

        Return LoadData(provider, request)
    End Function
    ''' <summary>
    '''  Loads Data Form Instance Api Form data from the service using the specified custom load request..
    ''' </summary>
    Public Shared Function LoadData(ByVal provider As WebAPI.DorveTecWebServiceProvider, ByVal request As WebAPI.ServiceProxy.DataFormLoadRequest) As DataFormInstanceApiViewDataFormData
        Return WebAPI.DataFormServices.GetFormData(Of DataFormInstanceApiViewDataFormData)(provider, request)
    End Function

End Class
End Namespace

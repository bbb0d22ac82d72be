Namespace ViewForms.DataList
''' <summary>
''' Entry point for one server-side view form, keyed by the spec ID below.
''' </summary>
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
Public NotInheritable Class DataListApiViewDataForm

    Private Shared ReadOnly _specId As Guid = New Guid("e156a4f3-3798-4fbd-a23e-428db995dd9c")

    ''' <summary>
    ''' Private so the class is never instantiated; only shared members are used.
    ''' </summary>
    Private Sub New()
    End Sub
    ''' <summary>
    '''  Gets the spec ID for Data List Api View.
    ''' </summary>
    Public Shared ReadOnly Property SpecId() As Guid
        Get
            Return _specId
        End Get
    End Property
    ''' <summary>
    '''  Creates a load request for a new Data List Api View.
    ''' </summary>
    Public Shared Function CreateRequest(ByVal provider As WebAPI.DorveTecWebServiceProvider) As WebAPI.ServiceProxy.DataFormLoadRequest
        ' The request carries the spec ID; callers may set RecordID and other fields before
        ' passing it to LoadData.
        Return WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function
    ''' <summary>
    '''  Loads Data List Api View data from the service..
    ''' </summary>
    Public Shared Function LoadData(ByVal provider As WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As DataListApiViewDataFormData
        ' Runs first so a bad record ID fails before any request is built or sent.
        WebAPI.DataFormServices.ValidateRecordId(recordId)

        Dim request As WebAPI.ServiceProxy.DataFormLoadRequest = CreateRequest(provider)

        request.RecordID = recordId

        Return LoadData(provider, request)
    End Function
    ''' <summary>
    '''  Loads Data List Api View data from the service using the specified custom load request..
    ''' </summary>
    Public Shared Function LoadData(ByVal provider As WebAPI.DorveTecWebServiceProvider, ByVal request As WebAPI.ServiceProxy.DataFormLoadRequest) As DataListApiViewDataFormData
        Return WebAPI.DataFormServices.GetFormData(Of DataListApiViewDataFormData)(provider, request)
    End Function

End Class
End Namespace

Namespace ViewForms.DataList
''' <summary>
''' Entry point for the Data List View form, keyed by the spec ID below.
''' </summary>
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
Public NotInheritable Class DataListViewForm

    Private Shared ReadOnly _specId As Guid = New Guid("6ab4819b-1929-41ce-ad19-535ff57808fc")

    ''' <summary>
    ''' Private so no instance is created; all members are shared.
    ''' </summary>
    Private Sub New()
    End Sub
    ''' <summary>
    '''  Gets the spec ID for Data List View.
    ''' </summary>
    Public Shared ReadOnly Property SpecId() As Guid
        Get
            Return _specId
        End Get
    End Property
    ''' <summary>
    '''  Creates a load request for a new Data List View.
    ''' </summary>
    Public Shared Function CreateRequest(ByVal provider As WebAPI.DorveTecWebServiceProvider) As WebAPI.ServiceProxy.DataFormLoadRequest
        ' Returns a request bearing only the spec ID, for callers who need to set more fields
        ' before LoadData.
        Return WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function
    ''' <summary>
    '''  Loads Data List View data from the service..
    ''' </summary>
    Public Shared Function LoadData(ByVal provider As WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As DataListViewFormData
        ' Validates before building the request so a bad ID fails without a service call.
        WebAPI.DataFormServices.ValidateRecordId(recordId)

        Dim request As WebAPI.ServiceProxy.DataFormLoadRequest = CreateRequest(provider)

        request.RecordID = recordId

        Return LoadData(provider, request)
    End Function
    ''' <summary>
    '''  Loads Data List View data from the service using the specified custom load request..
    ''' </summary>
    Public Shared Function LoadData(ByVal provider As WebAPI.DorveTecWebServiceProvider, ByVal request As WebAPI.ServiceProxy.DataFormLoadRequest) As DataListViewFormData
        Return WebAPI.DataFormServices.GetFormData(Of DataListViewFormData)(provider, request)
    End Function

End Class
End Namespace

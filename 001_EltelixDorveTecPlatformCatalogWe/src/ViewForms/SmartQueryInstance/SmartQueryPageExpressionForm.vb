Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace ViewForms.SmartQueryInstance

'Wrapper class for invoking the form request
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Partial Public NotInheritable Class SmartQueryPageExpressionForm
    Private Shared ReadOnly _specId As Guid

    Shared Sub New()
        ' This ID ties SmartQueryPageExpressionFormData.DataFormInstanceID to the requests built
        ' here.
        _specId = New Guid("9a5c9135-8e67-47f5-8ce8-6ede8fdf913a")
    End Sub

    ''' <summary>
    ''' The private constructor blocks instances; only the shared members are used.
    ''' </summary>
    Private Sub New()
    End Sub

    ''' <summary>
    ''' Gets the data form spec ID for this form.
    ''' </summary>
    Public Shared ReadOnly Property SpecId() As Guid
        Get
            Return _specId
        End Get
    End Property

    ''' <summary>
    ''' Creates a new <see cref="DataFormLoadRequest"/> instance for this form.
    ''' Use this with methods on <see cref="DataFormServices"/>.
    ''' </summary>
    Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
        ' Only the spec ID is set on the new request; RecordID must be filled in before loading.
        Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function

    ''' <summary>
    '''Loads a <see cref="SmartQueryPageExpressionFormData"/> from the server using the specified primary record ID.
    ''' </summary>
    ''' <param name="provider">The web service provider.</param>
    ''' <param name="recordId">The primary record ID.</param>
    ''' <returns>The requested <see cref="SmartQueryPageExpressionFormData"/> instance.</returns>
    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As SmartQueryPageExpressionFormData
        ' Validation precedes request creation, so nothing is sent for an ID that fails the check.
        DataFormServices.ValidateRecordId(recordId)

        Dim request As DataFormLoadRequest = CreateRequest(provider)
        request.RecordID = recordId
        Return LoadData(provider, request)
    End Function

    ''' <summary>
    ''' Loads a <see cref="SmartQueryPageExpressionFormData"/> from the server using the specified <see cref="DataFormLoadRequest"/>.
    ''' </summary>
    ''' <param name="provider">The web service provider.</param>
    ''' <param name="request">The request options.</param>
    ''' <returns>The requested <see cref="SmartQueryPageExpressionFormData"/> instance.</returns>
    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As SmartQueryPageExpressionFormData
        ' The request passes through unchanged; it must target this form's spec ID to fit this
        ' type.
        Return DataFormServices.GetFormData(Of SmartQueryPageExpressionFormData)(provider, request)
    End Function

End Class

End Namespace

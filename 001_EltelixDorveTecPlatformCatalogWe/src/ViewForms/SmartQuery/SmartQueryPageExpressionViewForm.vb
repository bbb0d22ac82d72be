Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace ViewForms.SmartQuery

'Wrapper class for invoking the view form request
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Partial Public NotInheritable Class SmartQueryPageExpressionViewForm
    Private Shared ReadOnly _specId As Guid

    Shared Sub New()
        ' This ID links this wrapper's requests to
        ' SmartQueryPageExpressionViewFormData.DataFormInstanceID.
        _specId = New Guid("1c95e3a9-d1a2-4c55-803f-72fd49647d9b")
    End Sub

    ''' <summary>
    ''' The private constructor keeps this class to its shared members only.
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
        ' The request carries only this form's spec ID; RecordID is left for the caller to set.
        Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function

    ''' <summary>
    '''Loads a <see cref="SmartQueryPageExpressionViewFormData"/> from the server using the specified primary record ID.
    ''' </summary>
    ''' <param name="provider">The web service provider.</param>
    ''' <param name="recordId">The primary record ID.</param>
    ''' <returns>The requested <see cref="SmartQueryPageExpressionViewFormData"/> instance.</returns>
    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As SmartQueryPageExpressionViewFormData
        ' The ID is validated before the request exists, so nothing is sent for an ID that fails
        ' the check.
        DataFormServices.ValidateRecordId(recordId)
        Dim request As DataFormLoadRequest = CreateRequest(provider)
        request.RecordID = recordId
        Return LoadData(provider, request)
    End Function

    ''' <summary>
    ''' Loads a <see cref="SmartQueryPageExpressionViewFormData"/> from the server using the specified <see cref="DataFormLoadRequest"/>.
    ''' </summary>
    ''' <param name="provider">The web service provider.</param>
    ''' <param name="request">The request options.</param>
    ''' <returns>The requested <see cref="SmartQueryPageExpressionViewFormData"/> instance.</returns>
    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As SmartQueryPageExpressionViewFormData
        ' The request is not re-stamped with this form's spec ID, so a caller-built request must
        ' already target it.
        Return DataFormServices.GetFormData(Of SmartQueryPageExpressionViewFormData)(provider, request)
    End Function

End Class

End Namespace

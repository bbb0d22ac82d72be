' Builds record operation perform and prompt requests from a provider and an operation ID, then
' sends them through the provider's service. The overloads that take IDs create the request, set
' the record ID, and hand off to the overloads that take a request, where SOAP faults become
' DorveTecWebServiceException. Creating a perform request also raises the timeout on the
' provider's shared service object, so calls made later through that provider use the longer
' timeout too.
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

''' <summary>
''' Service methods those related to record operations (ros).
''' </summary>
Public NotInheritable Class RecordOpServices

    Private Sub New()
    End Sub

    '--------------------------------------------------------------------------
    'request creation

    ''' <summary>
    ''' Creates RecordOpPerformRequest sub for provided arguments.
    ''' </summary>
    ''' <param name="provider">Service client.</param>
    ''' <param name="recordOperationID">RecordOperationsID of record operation.</param>
    Public Shared Function CreateRecordOperationPerformRequest(ByVal provider As DorveTecWebServiceProvider, ByVal recordOperationID As Guid) As RecordOperationPerformRequest

        If provider Is Nothing Then
            Throw New ArgumentNullException("provider")
        End If

        ' An empty GUID is rejected here rather than sent to the service.
        If recordOperationID = Guid.Empty Then
            Throw New ArgumentException("recordOperationID cannot be an empty guid.", "recordOperationID")
        End If

        Dim request As RecordOperationPerformRequest = provider.CreateRequest(Of RecordOperationPerformRequest)()

        'required
        request.RecordOperationID = recordOperationID

        'Add an extended timeout for running RO's.
        provider.Service.Timeout = 6000000

        Return request

    End Function

    ''' <summary>
    ''' Calls RecordOperationPerform on a record operation.
    ''' </summary>
    ''' <param name="provider">Service client.</param>
    ''' <param name="recordOperationID">RecordOperationID for operation.</param>
    ''' <param name="recordID">RecordID for operation.</param>
    Public Shared Sub ExecuteOperation(ByVal provider As DorveTecWebServiceProvider, ByVal recordOperationID As Guid, ByVal recordID As String)
        Dim request As RecordOperationPerformRequest
        request = CreateRecordOperationPerformRequest(provider, recordOperationID)

        ' The record ID is not validated, so a null or empty value is sent to the service as it
        ' is.
        request.ID = recordID

        ExecuteOperation(provider, request)
    End Sub

    ''' <summary>
    ''' Performs the record operation.
    ''' </summary>
    ''' <param name="provider">client provider</param>
    ''' <param name="request">request for record operation.</param>
    Public Shared Sub ExecuteOperation(ByVal provider As DorveTecWebServiceProvider, ByVal request As RecordOperationPerformRequest)

        If provider Is Nothing Then
            Throw New ArgumentNullException("provider")
        End If

        ' The request is not checked for null here; only SOAP faults are wrapped, and any other
        ' exception passes through.
        Try
            'by design - this is fire and forget
            Dim reply As RecordOperationPerformReply = provider.Service.RecordOperationPerform(request)

        Catch ex As System.Web.Services.Protocols.SoapException
            Throw New DorveTecWebServiceException(provider.Service.ResponseErrorHeaderValue, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Same argument checks as the perform request, but the service timeout is left unchanged.
    ''' </summary>
    Public Shared Function CreateGetPromptRequest(ByVal provider As DorveTecWebServiceProvider, ByVal recordOperationId As Guid) As RecordOperationGetPromptRequest

        If provider Is Nothing Then
            Throw New ArgumentNullException("provider")
        End If

        If recordOperationId = Guid.Empty Then
            Throw New ArgumentException("recordOperationID cannot be an empty guid.", "recordOperationID")
        End If

        Dim request As RecordOperationGetPromptRequest
        request = provider.CreateRequest(Of RecordOperationGetPromptRequest)()

        'required
        request.RecordOperationID = recordOperationId

        Return request

    End Function

    Public Shared Function GetPrompt(ByVal provider As DorveTecWebServiceProvider, ByVal request As RecordOperationGetPromptRequest) As String

        If provider Is Nothing Then
            Throw New ArgumentNullException("provider")
        End If

        Try
            Dim reply As RecordOperationGetPromptReply
            reply = provider.Service.RecordOperationGetPrompt(request)

            ' The prompt text from the reply is returned unchanged.
            Return reply.PromptText

        Catch ex As System.Web.Services.Protocols.SoapException
            Throw New DorveTecWebServiceException(provider.Service.ResponseErrorHeaderValue, ex)

        End Try

    End Function

    ''' <summary>
    ''' Builds the prompt request for the operation, sets the record ID, and returns the prompt
    ''' text.
    ''' </summary>
    Public Shared Function GetPrompt(ByVal provider As DorveTecWebServiceProvider, ByVal recordOperationID As Guid, ByVal recordID As String) As String

        Dim request As RecordOperationGetPromptRequest
        request = CreateGetPromptRequest(provider, recordOperationID)

        request.ID = recordID

        Return GetPrompt(provider, request)

    End Function

End Class

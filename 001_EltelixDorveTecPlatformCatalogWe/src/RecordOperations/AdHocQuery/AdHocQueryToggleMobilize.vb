Imports System

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace RecordOperations.AdHocQuery

    ''' <summary>Contains the definition of a web service call for record operations.</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class AdHocQueryToggleMobilize

        ''' <summary>
        ''' Read through SpecId by both CreateRequest and GetPrompt, so the operation and its prompt
        ''' address the same spec.
        ''' </summary>
        Private Shared _specId As Guid

        Private Sub New()
        End Sub

        ''' <summary>Gets the unique identifier for all web service calls.</summary>
        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property

        ''' <summary>Creates a new request.</summary>
        ''' <param name="provider">An instance of <see cref="Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider"/> through which services can be called.</param>
        ''' <returns>The request.</returns>
        Public Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest
            Return Eltelix.DorveTec.WebAPI.RecordOpServices.CreateRecordOperationPerformRequest(provider, SpecId)
        End Function

        ''' <summary>Calls the web service operation.</summary>
        ''' <param name="provider">An instance of <see cref="Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider"/> through which services can be called.</param>
        ''' <param name="recordID">The unique identifier of the record upon which to perform the operation.</param>
        Public Shared Sub ExecuteOperation(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String)
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest = Eltelix.DorveTec.Platform.Catalog.WebApiClient.RecordOperations.AdHocQuery.AdHocQueryToggleMobilize.CreateRequest(provider)
            ' recordID is copied unchanged into request.ID. The other overload leaves ID to
            ' whoever built the request.
            request.ID = recordID
            ExecuteOperation(provider, request)
        End Sub

        ''' <summary>Calls the web service operation.</summary>
        ''' <param name="provider">An instance of <see cref="Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider"/> through which services can be called.</param>
        ''' <param name="request">The request.</param>
        Public Shared Sub ExecuteOperation(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest)
            ' Sends the request as built. Nothing here checks that ID is set before the call.
            Eltelix.DorveTec.WebAPI.RecordOpServices.ExecuteOperation(provider, request)
        End Sub

        ''' <summary>Gets the prompt for a prompted record operation.</summary>
        ''' <param name="provider">An instance of <see cref="Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider"/> through which services can be called.</param>
        ''' <param name="recordID">The unique identifier of the record for which the prompt is desired.</param>
        ''' <returns>The prompt.</returns>
        Public Shared Function GetPrompt(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As String
            ' Builds a separate prompt request. GetPrompt only returns the prompt text and never
            ' calls ExecuteOperation.
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationGetPromptRequest = Eltelix.DorveTec.WebAPI.RecordOpServices.CreateGetPromptRequest(provider, SpecId)
            request.ID = recordID
            Return Eltelix.DorveTec.WebAPI.RecordOpServices.GetPrompt(provider, request)
        End Function

    End Class

End Namespace

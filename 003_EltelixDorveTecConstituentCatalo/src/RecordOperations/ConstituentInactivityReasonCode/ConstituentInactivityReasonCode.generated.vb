Namespace RecordOperations.ConstituentInactivityReasonCode

    ''' <summary>
    ''' Same members as ConstituentInactivityReasonCodeMarkActive; only SpecId tells them apart.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentInactivityReasonCodeDelete

        Private Shared _specId As Guid

        Private Sub New()
            'prevent this class from being publicly constructed
        End Sub

        Public Shared ReadOnly Property SpecId() As Guid
            Get
                'return the GUID of the operation specification
                Return _specId
            End Get
        End Property

        Public Shared Function CreateRequest(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest
            'create the base request object
            Return Eltelix.DorveTec.WebAPI.RecordOpServices.CreateRecordOperationPerformRequest(provider, SpecId)
        End Function

        ''' <summary>
        ''' One new request per call, sent at once; recordID is passed through unchecked, and errors
        ''' from RecordOpServices are not caught.
        ''' </summary>
        Public Shared Sub ExecuteOperation(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, recordID As String)
            'create the base request object
            Dim clientRequest As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest = CreateRequest(provider)
            'set the id
            clientRequest.ID = recordID
            'execute the operation
            ExecuteOperation(provider, clientRequest)
        End Sub

        ''' <summary>
        ''' The request runs under the spec it was created with, whichever class made it.
        ''' </summary>
        Public Shared Sub ExecuteOperation(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest)
            'pass the call to the Framework
            Eltelix.DorveTec.WebAPI.RecordOpServices.ExecuteOperation(provider, request)
        End Sub

        ''' <summary>
        ''' The prompt uses its own request type, so it is built from SpecId rather than through
        ''' CreateRequest.
        ''' </summary>
        Public Shared Function GetPrompt(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, recordID As String) As String
            'create the request object
            Dim clientRequest As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationGetPromptRequest = Eltelix.DorveTec.WebAPI.RecordOpServices.CreateGetPromptRequest(provider, SpecId)
            'set the record id to get a prompt for
            clientRequest.ID = recordID
            'return the result
            Return Eltelix.DorveTec.WebAPI.RecordOpServices.GetPrompt(provider, clientRequest)
        End Function

    End Class

    ''' <summary>
    ''' Sealed and never instantiated; the Shared members and SpecId are the whole class.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentInactivityReasonCodeMarkActive

        Private Shared _specId As Guid

        Private Sub New()
            'prevent this class from being publicly constructed
        End Sub

        Public Shared ReadOnly Property SpecId() As Guid
            Get
                'return the GUID of the operation specification
                Return _specId
            End Get
        End Property

        ''' <summary>
        ''' Use this when fields besides ID must be set; the returned request has SpecId but no ID.
        ''' </summary>
        Public Shared Function CreateRequest(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest
            'create the base request object
            Return Eltelix.DorveTec.WebAPI.RecordOpServices.CreateRecordOperationPerformRequest(provider, SpecId)
        End Function

        ''' <summary>
        ''' ID must be set before the send, because the request overload sends whatever it receives.
        ''' </summary>
        Public Shared Sub ExecuteOperation(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, recordID As String)
            'create the base request object
            Dim clientRequest As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest = CreateRequest(provider)
            'set the id
            clientRequest.ID = recordID
            'execute the operation
            ExecuteOperation(provider, clientRequest)
        End Sub

        Public Shared Sub ExecuteOperation(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest)
            'pass the call to the Framework
            Eltelix.DorveTec.WebAPI.RecordOpServices.ExecuteOperation(provider, request)
        End Sub

        ''' <summary>
        ''' Pass the same recordID to ExecuteOperation so the prompt and the operation refer to the
        ''' same record.
        ''' </summary>
        Public Shared Function GetPrompt(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, recordID As String) As String
            'create the request object
            Dim clientRequest As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationGetPromptRequest = Eltelix.DorveTec.WebAPI.RecordOpServices.CreateGetPromptRequest(provider, SpecId)
            'set the record id to get a prompt for
            clientRequest.ID = recordID
            'return the result
            Return Eltelix.DorveTec.WebAPI.RecordOpServices.GetPrompt(provider, clientRequest)
        End Function

    End Class

End Namespace

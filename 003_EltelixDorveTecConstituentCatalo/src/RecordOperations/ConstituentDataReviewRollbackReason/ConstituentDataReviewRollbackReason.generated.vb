Namespace RecordOperations.ConstituentDataReviewRollbackReason

    ''' <summary>
    ''' Sealed with a private constructor; the Shared members below differ from the MarkActive and
    ''' MarkInactive classes only in SpecId.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentDataReviewRollbackReasonDelete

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
        ''' Builds a new request for every call and sends it at once; recordID is neither trimmed
        ''' nor checked.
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
        ''' Sent as given; errors from RecordOpServices are not caught here.
        ''' </summary>
        Public Shared Sub ExecuteOperation(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest)
            'pass the call to the Framework
            Eltelix.DorveTec.WebAPI.RecordOpServices.ExecuteOperation(provider, request)
        End Sub

        ''' <summary>
        ''' The prompt request is separate, so give ExecuteOperation the same recordID afterwards.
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
    ''' Same members as ConstituentDataReviewRollbackReasonMarkInactive; the two differ only in
    ''' SpecId.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentDataReviewRollbackReasonMarkActive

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
        ''' The request has SpecId but no ID; set ID, and any other field, before passing it to the
        ''' request overload.
        ''' </summary>
        Public Shared Function CreateRequest(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest
            'create the base request object
            Return Eltelix.DorveTec.WebAPI.RecordOpServices.CreateRecordOperationPerformRequest(provider, SpecId)
        End Function

        Public Shared Sub ExecuteOperation(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, recordID As String)
            'create the base request object
            Dim clientRequest As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest = CreateRequest(provider)
            'set the id
            clientRequest.ID = recordID
            'execute the operation
            ExecuteOperation(provider, clientRequest)
        End Sub

        ''' <summary>
        ''' The spec the request was created with decides the operation, so a request from the
        ''' MarkInactive class would run that operation here.
        ''' </summary>
        Public Shared Sub ExecuteOperation(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest)
            'pass the call to the Framework
            Eltelix.DorveTec.WebAPI.RecordOpServices.ExecuteOperation(provider, request)
        End Sub

        ''' <summary>
        ''' Nothing links this prompt to a later ExecuteOperation call; the caller keeps track of
        ''' the recordID.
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
    ''' Holds only SpecId; calls share that field and nothing else, so no request state crosses
    ''' between calls.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentDataReviewRollbackReasonMarkInactive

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
        ''' ID has to be set after CreateRequest and before sending, or the request would reach the
        ''' service without a record.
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
        ''' The request is not checked against SpecId here.
        ''' </summary>
        Public Shared Sub ExecuteOperation(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest)
            'pass the call to the Framework
            Eltelix.DorveTec.WebAPI.RecordOpServices.ExecuteOperation(provider, request)
        End Sub

        ''' <summary>
        ''' Returns the string from RecordOpServices.GetPrompt unchanged; failures are not caught
        ''' here.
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

Namespace RecordOperations.ConstituentAttachment

    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentAttachmentDelete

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
        ''' Returns a request bound to SpecId with ID unset; fill in ID and any other fields, then
        ''' call the request overload of ExecuteOperation.
        ''' </summary>
        Public Shared Function CreateRequest(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest
            'create the base request object
            Return Eltelix.DorveTec.WebAPI.RecordOpServices.CreateRecordOperationPerformRequest(provider, SpecId)
        End Function

        ''' <summary>
        ''' ID must be set between CreateRequest and the send; reordering would send a request
        ''' without a record.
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
        ''' Builds its own request from SpecId rather than using CreateRequest, since the prompt
        ''' request is a different type.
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

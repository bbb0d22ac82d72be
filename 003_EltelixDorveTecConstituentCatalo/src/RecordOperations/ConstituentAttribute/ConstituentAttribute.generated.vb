Namespace RecordOperations.ConstituentAttribute

    ''' <summary>
    ''' Sealed and not instantiable; all calls go through the Shared members, which differ from the
    ''' other classes only in SpecId.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentAttributeDelete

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
        ''' Each call builds and sends one request; recordID is not validated, and failures from
        ''' RecordOpServices reach the caller unhandled.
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
        ''' Nothing here checks that the request came from CreateRequest, so its own spec decides
        ''' what runs.
        ''' </summary>
        Public Shared Sub ExecuteOperation(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest)
            'pass the call to the Framework
            Eltelix.DorveTec.WebAPI.RecordOpServices.ExecuteOperation(provider, request)
        End Sub

        ''' <summary>
        ''' The returned string is passed back unchanged.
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

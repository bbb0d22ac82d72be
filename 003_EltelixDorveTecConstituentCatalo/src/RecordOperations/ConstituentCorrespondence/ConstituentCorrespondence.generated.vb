Namespace RecordOperations.ConstituentCorrespondence

    ''' <summary>
    ''' Sealed, with a private constructor, so the Shared members below are the whole interface.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentCorrespondenceDelete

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
        ''' A fresh request per call means repeated calls never reuse a request; recordID is sent
        ''' unchecked.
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
        ''' The request is sent as given, so a request built by another class runs that class's
        ''' operation, not this one.
        ''' </summary>
        Public Shared Sub ExecuteOperation(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, request As Eltelix.DorveTec.WebAPI.ServiceProxy.RecordOperationPerformRequest)
            'pass the call to the Framework
            Eltelix.DorveTec.WebAPI.RecordOpServices.ExecuteOperation(provider, request)
        End Sub

        ''' <summary>
        ''' Nothing here catches errors from RecordOpServices.GetPrompt.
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

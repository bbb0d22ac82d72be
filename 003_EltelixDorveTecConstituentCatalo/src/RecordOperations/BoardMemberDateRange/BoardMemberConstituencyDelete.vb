' Puts one record operation, keyed by SpecId, behind Shared calls to RecordOpServices. A record ID
' given to ExecuteOperation turns into a perform request through CreateRequest, gets its ID and
' goes to the request overload. A caller can also take the request from CreateRequest, change it
' and send it. GetPrompt builds a matching prompt request and returns the service's text.
Imports System
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes

Namespace RecordOperations.BoardMemberDateRange

    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class BoardMemberConstituencyDelete

        ' Methods
        Private Sub New()

        End Sub

        ''' <summary>
        ''' Tying the request to SpecId here means requests from this method are always sent for
        ''' this class's spec.
        ''' </summary>
        Public Shared Function CreateRequest(provider As DorveTecWebServiceProvider) As RecordOperationPerformRequest
            Return RecordOpServices.CreateRecordOperationPerformRequest(provider, SpecId)
        End Function

        Public Shared Sub ExecuteOperation(provider As DorveTecWebServiceProvider, recordID As String)
            Dim request As RecordOperationPerformRequest = BoardMemberConstituencyDelete.CreateRequest(provider)
            ' Set after creation, so the target record overrides any ID the created request held.
            request.ID = recordID
            BoardMemberConstituencyDelete.ExecuteOperation(provider, request)
        End Sub

        Public Shared Sub ExecuteOperation(provider As DorveTecWebServiceProvider, request As RecordOperationPerformRequest)
            RecordOpServices.ExecuteOperation(provider, request)
        End Sub

        Public Shared Function GetPrompt(provider As DorveTecWebServiceProvider, recordID As String) As String
            Dim request As RecordOperationGetPromptRequest = RecordOpServices.CreateGetPromptRequest(provider, SpecId)
            request.ID = recordID
            Return RecordOpServices.GetPrompt(provider, request)
        End Function


        ' Properties
        Public Shared ReadOnly Property SpecId As Guid
            Get
                ' Read-only view of a private field fixed at type initialization.
                Return BoardMemberConstituencyDelete._specId
            End Get
        End Property


        ' Fields
        Private Shared _specId As Guid = New Guid("{340c1ed8-b8c5-4d19-9e91-d28c938fa6d7}")

    End Class

End Namespace

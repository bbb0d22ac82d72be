' Shared helpers run one record operation named by a fixed Guid. ExecuteOperation with a record ID
' uses CreateRequest to get a perform request for SpecId, sets ID and calls the request overload,
' which forwards to RecordOpServices. GetPrompt makes a prompt request for the same Guid, sets ID
' and returns the text. The class keeps no state besides the Guid.
Imports System
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes

Namespace RecordOperations.BatchInteraction

    ''' <summary>
    ''' A private constructor and Shared members mean callers use the class only by name.
    ''' </summary>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class InteractionBatchRowDelete

        ' Methods
        Private Sub New()

        End Sub

        Public Shared Function CreateRequest(provider As DorveTecWebServiceProvider) As RecordOperationPerformRequest
            Return RecordOpServices.CreateRecordOperationPerformRequest(provider, SpecId)
        End Function

        Public Shared Sub ExecuteOperation(provider As DorveTecWebServiceProvider, recordID As String)
            Dim request As RecordOperationPerformRequest = InteractionBatchRowDelete.CreateRequest(provider)
            request.ID = recordID
            InteractionBatchRowDelete.ExecuteOperation(provider, request)
        End Sub

        ''' <summary>
        ''' Does no checking of its own; whatever request the caller supplies is sent unchanged.
        ''' </summary>
        Public Shared Sub ExecuteOperation(provider As DorveTecWebServiceProvider, request As RecordOperationPerformRequest)
            RecordOpServices.ExecuteOperation(provider, request)
        End Sub

        Public Shared Function GetPrompt(provider As DorveTecWebServiceProvider, recordID As String) As String
            Dim request As RecordOperationGetPromptRequest = RecordOpServices.CreateGetPromptRequest(provider, SpecId)
            ' A new prompt request is built on each call, so ID is set on it here rather than
            ' reused from a perform request.
            request.ID = recordID
            Return RecordOpServices.GetPrompt(provider, request)
        End Function


        ' Properties
        Public Shared ReadOnly Property SpecId As Guid
            Get
                Return InteractionBatchRowDelete._specId
            End Get
        End Property


        ' Fields
        Private Shared _specId As Guid = New Guid("{064dda57-86ea-4e9b-8533-e627a3b47566}")

    End Class

End Namespace

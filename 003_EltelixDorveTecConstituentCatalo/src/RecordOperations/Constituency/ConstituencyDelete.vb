' Shared helpers run one record operation chosen by the fixed SpecId Guid. The record-ID overload
' of ExecuteOperation creates a perform request through CreateRequest, sets ID and forwards it to
' the request overload, which sends it through RecordOpServices. GetPrompt builds a prompt request
' for the same Guid, sets ID and returns the text. The class holds no state except the Guid.
Imports System
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes

Namespace RecordOperations.Constituency

    ''' <summary>
    ''' The constructor is private, so members are reached through the class name only.
    ''' </summary>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituencyDelete

        ' Methods
        Private Sub New()

        End Sub

        Public Shared Function CreateRequest(provider As DorveTecWebServiceProvider) As RecordOperationPerformRequest
            Return RecordOpServices.CreateRecordOperationPerformRequest(provider, SpecId)
        End Function

        Public Shared Sub ExecuteOperation(provider As DorveTecWebServiceProvider, recordID As String)
            Dim request As RecordOperationPerformRequest = ConstituencyDelete.CreateRequest(provider)
            ' Set after creation, so this ID replaces whatever the request carried.
            request.ID = recordID
            ConstituencyDelete.ExecuteOperation(provider, request)
        End Sub

        Public Shared Sub ExecuteOperation(provider As DorveTecWebServiceProvider, request As RecordOperationPerformRequest)
            RecordOpServices.ExecuteOperation(provider, request)
        End Sub

        Public Shared Function GetPrompt(provider As DorveTecWebServiceProvider, recordID As String) As String
            ' A separate prompt request is built on each call, stamped with the same SpecId as the
            ' perform path.
            Dim request As RecordOperationGetPromptRequest = RecordOpServices.CreateGetPromptRequest(provider, SpecId)
            request.ID = recordID
            Return RecordOpServices.GetPrompt(provider, request)
        End Function


        ' Properties
        Public Shared ReadOnly Property SpecId As Guid
            Get
                Return ConstituencyDelete._specId
            End Get
        End Property


        ' Fields
        Private Shared _specId As Guid = New Guid("{51a8c572-f403-47bc-9202-bc0060a0dd48}")

    End Class

End Namespace

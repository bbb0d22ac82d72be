' Gives callers Shared entry points for one record operation identified by SpecId. Running the
' operation goes CreateRequest, then setting ID, then the request overload of ExecuteOperation,
' which defers to RecordOpServices. GetPrompt does the same with a prompt request and returns a
' string. Apart from the Guid there is no state.
Imports System
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes

Namespace RecordOperations.Alias

    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class AliasDelete

        ' Methods
        Private Sub New()

        End Sub

        Public Shared Function CreateRequest(provider As DorveTecWebServiceProvider) As RecordOperationPerformRequest
            Return RecordOpServices.CreateRecordOperationPerformRequest(provider, SpecId)
        End Function

        Public Shared Sub ExecuteOperation(provider As DorveTecWebServiceProvider, recordID As String)
            Dim request As RecordOperationPerformRequest = AliasDelete.CreateRequest(provider)
            request.ID = recordID
            AliasDelete.ExecuteOperation(provider, request)
        End Sub

        ''' <summary>
        ''' No validation happens here; the request goes to RecordOpServices exactly as the caller
        ''' built it.
        ''' </summary>
        Public Shared Sub ExecuteOperation(provider As DorveTecWebServiceProvider, request As RecordOperationPerformRequest)
            RecordOpServices.ExecuteOperation(provider, request)
        End Sub

        Public Shared Function GetPrompt(provider As DorveTecWebServiceProvider, recordID As String) As String
            Dim request As RecordOperationGetPromptRequest = RecordOpServices.CreateGetPromptRequest(provider, SpecId)
            ' The prompt request is created fresh on each call, so the ID has to be set before
            ' GetPrompt sends it.
            request.ID = recordID
            Return RecordOpServices.GetPrompt(provider, request)
        End Function


        ' Properties
        Public Shared ReadOnly Property SpecId As Guid
            Get
                Return AliasDelete._specId
            End Get
        End Property


        ' Fields
        Private Shared _specId As Guid = New Guid("{1d6c85ff-96d0-4d24-8c28-f224e9fdf7c2}")

    End Class

End Namespace

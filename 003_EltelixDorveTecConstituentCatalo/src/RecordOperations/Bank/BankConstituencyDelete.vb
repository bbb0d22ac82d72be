' Routes one record operation, identified by SpecId, to RecordOpServices through Shared members.
' Both paths to the operation end in the request overload of ExecuteOperation: one starts from a
' record ID, the other from a request the caller got from CreateRequest and possibly changed.
' GetPrompt builds a prompt request with the same Guid and returns the text.
Imports System
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes

Namespace RecordOperations.Bank

    ''' <summary>
    ''' Sealed and never instantiated; its only state is the private Guid field.
    ''' </summary>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class BankConstituencyDelete

        ' Methods
        Private Sub New()

        End Sub

        Public Shared Function CreateRequest(provider As DorveTecWebServiceProvider) As RecordOperationPerformRequest
            Return RecordOpServices.CreateRecordOperationPerformRequest(provider, SpecId)
        End Function

        Public Shared Sub ExecuteOperation(provider As DorveTecWebServiceProvider, recordID As String)
            Dim request As RecordOperationPerformRequest = BankConstituencyDelete.CreateRequest(provider)
            ' ID is written after CreateRequest returns, so this value wins over anything the
            ' request carried.
            request.ID = recordID
            BankConstituencyDelete.ExecuteOperation(provider, request)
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
                Return BankConstituencyDelete._specId
            End Get
        End Property


        ' Fields
        Private Shared _specId As Guid = New Guid("{ece0da12-649a-4f8f-849d-d252301a6734}")

    End Class

End Namespace

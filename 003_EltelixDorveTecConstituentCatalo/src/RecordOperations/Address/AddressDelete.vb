' Shared helpers run one record operation on the service, picked out by the fixed SpecId Guid. A
' caller with only a record ID calls ExecuteOperation, which builds a perform request stamped with
' SpecId, sets its ID and passes it to the request overload. A caller who must adjust the request
' first calls CreateRequest and then that overload. GetPrompt follows the same steps with a prompt
' request and returns its text.
Imports System
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes

Namespace RecordOperations.Address

    ''' <summary>
    ''' No instance can exist: the constructor is private and every member is Shared, so the Guid
    ''' field is the only state.
    ''' </summary>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class AddressDelete

        ' Methods
        Private Sub New()

        End Sub

        Public Shared Function CreateRequest(provider As DorveTecWebServiceProvider) As RecordOperationPerformRequest
            Return RecordOpServices.CreateRecordOperationPerformRequest(provider, SpecId)
        End Function

        Public Shared Sub ExecuteOperation(provider As DorveTecWebServiceProvider, recordID As String)
            Dim request As RecordOperationPerformRequest = AddressDelete.CreateRequest(provider)
            ' ID is assigned after creation, so it replaces whatever the created request held.
            request.ID = recordID
            AddressDelete.ExecuteOperation(provider, request)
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
                Return AddressDelete._specId
            End Get
        End Property


        ' Fields
        Private Shared _specId As Guid = New Guid("{633e8bde-186b-4912-a98d-5af517d93e21}")

    End Class

End Namespace

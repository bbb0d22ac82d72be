' Two sealed classes each bind one record operation to a fixed spec Guid and expose it through
' Shared members. Running an operation means building a perform request for SpecId, setting ID to
' the target record and passing it to RecordOpServices.ExecuteOperation, either via the record-ID
' overload or by calling CreateRequest and the request overload directly. GetPrompt builds a
' prompt request for the same Guid and returns the service's string.
Imports System
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes

Namespace RecordOperations.Configuration

    ''' <summary>
    ''' No instance can be created; the private Guid field is the class's only state.
    ''' </summary>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class FirstNamesDelete

        ' Methods
        Private Sub New()

        End Sub

        ''' <summary>
        ''' The request comes back unsent, so callers can fill in more fields before executing it.
        ''' </summary>
        Public Shared Function CreateRequest(provider As DorveTecWebServiceProvider) As RecordOperationPerformRequest
            Return RecordOpServices.CreateRecordOperationPerformRequest(provider, SpecId)
        End Function

        Public Shared Sub ExecuteOperation(provider As DorveTecWebServiceProvider, recordID As String)
            Dim request As RecordOperationPerformRequest = FirstNamesDelete.CreateRequest(provider)
            ' ID is assigned after creation and so overrides any value already on the request.
            request.ID = recordID
            FirstNamesDelete.ExecuteOperation(provider, request)
        End Sub

        ''' <summary>
        ''' Forwards the request unchanged, without validating ID or any other field.
        ''' </summary>
        Public Shared Sub ExecuteOperation(provider As DorveTecWebServiceProvider, request As RecordOperationPerformRequest)
            RecordOpServices.ExecuteOperation(provider, request)
        End Sub

        Public Shared Function GetPrompt(provider As DorveTecWebServiceProvider, recordID As String) As String
            ' Built fresh per call with the same SpecId, so the prompt matches the operation.
            Dim request As RecordOperationGetPromptRequest = RecordOpServices.CreateGetPromptRequest(provider, SpecId)
            request.ID = recordID
            Return RecordOpServices.GetPrompt(provider, request)
        End Function


        ' Properties
        Public Shared ReadOnly Property SpecId As Guid
            Get
                ' Wraps a private field initialized once; nothing in the class writes it later.
                Return FirstNamesDelete._specId
            End Get
        End Property


        ' Fields
        Private Shared _specId As Guid = New Guid("{b932d204-e051-424c-860c-3c05a990b93a}")

    End Class


    ''' <summary>
    ''' Delete operation for removing a title code.
    ''' </summary>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class TitleCodeDelete

        ' Methods
        Private Sub New()

        End Sub

        Public Shared Function CreateRequest(provider As DorveTecWebServiceProvider) As RecordOperationPerformRequest
            Return RecordOpServices.CreateRecordOperationPerformRequest(provider, SpecId)
        End Function

        Public Shared Sub ExecuteOperation(provider As DorveTecWebServiceProvider, recordID As String)
            ' recordID is passed through unchecked; an empty or Nothing value reaches the service.
            Dim request As RecordOperationPerformRequest = TitleCodeDelete.CreateRequest(provider)
            request.ID = recordID
            TitleCodeDelete.ExecuteOperation(provider, request)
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
                ' The only state in the class; each request it builds carries this Guid.
                Return TitleCodeDelete._specId
            End Get
        End Property


        ' Fields
        Private Shared _specId As Guid = New Guid("{f8291d17-7f15-4a3b-86f2-8888d127c01c}")

    End Class

End Namespace

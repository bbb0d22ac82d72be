' Two sealed classes each tie one record operation to its own fixed spec Guid and send it through
' RecordOpServices. In both, the record-ID overload of ExecuteOperation builds a perform request
' with CreateRequest, sets ID and calls the request overload, which forwards it unchanged.
' GetPrompt follows the same steps with a prompt request and returns the string. The classes
' differ only in the Guid.
Imports System
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes

Namespace RecordOperations.Constituent

    ''' <summary>
    ''' Never instantiated: a private constructor and Shared members, with the Guid as the only
    ''' state.
    ''' </summary>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentDelete

        ' Methods
        Private Sub New()

        End Sub

        ''' <summary>
        ''' Returns the request unsent so a caller can adjust it before ExecuteOperation(provider,
        ''' request).
        ''' </summary>
        Public Shared Function CreateRequest(provider As DorveTecWebServiceProvider) As RecordOperationPerformRequest
            Return RecordOpServices.CreateRecordOperationPerformRequest(provider, SpecId)
        End Function

        Public Shared Sub ExecuteOperation(provider As DorveTecWebServiceProvider, recordID As String)
            Dim request As RecordOperationPerformRequest = ConstituentDelete.CreateRequest(provider)
            ' ID is assigned after creation, so this value overrides anything already set.
            request.ID = recordID
            ConstituentDelete.ExecuteOperation(provider, request)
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
                Return ConstituentDelete._specId
            End Get
        End Property


        ' Fields
        Private Shared _specId As Guid = New Guid("{ae4d2c69-3084-4c5e-9839-bc2cfb0427a6}")

    End Class


    ''' <summary>
    ''' Same shape as the class above but with its own Guid, so its requests reach a different
    ''' operation.
    ''' </summary>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentMarkActive

        ' Methods
        Private Sub New()

        End Sub

        Public Shared Function CreateRequest(provider As DorveTecWebServiceProvider) As RecordOperationPerformRequest
            Return RecordOpServices.CreateRecordOperationPerformRequest(provider, SpecId)
        End Function

        Public Shared Sub ExecuteOperation(provider As DorveTecWebServiceProvider, recordID As String)
            Dim request As RecordOperationPerformRequest = ConstituentMarkActive.CreateRequest(provider)
            ' recordID is not checked; empty or Nothing values go to the service as given.
            request.ID = recordID
            ConstituentMarkActive.ExecuteOperation(provider, request)
        End Sub

        Public Shared Sub ExecuteOperation(provider As DorveTecWebServiceProvider, request As RecordOperationPerformRequest)
            RecordOpServices.ExecuteOperation(provider, request)
        End Sub

        Public Shared Function GetPrompt(provider As DorveTecWebServiceProvider, recordID As String) As String
            ' The prompt request uses this class's SpecId, so the prompt matches this operation
            ' and not the one above.
            Dim request As RecordOperationGetPromptRequest = RecordOpServices.CreateGetPromptRequest(provider, SpecId)
            request.ID = recordID
            Return RecordOpServices.GetPrompt(provider, request)
        End Function


        ' Properties
        Public Shared ReadOnly Property SpecId As Guid
            Get
                Return ConstituentMarkActive._specId
            End Get
        End Property


        ' Fields
        Private Shared _specId As Guid = New Guid("{7f11adbe-c30d-4eb8-b405-3032a7ccaa4d}")

    End Class

End Namespace

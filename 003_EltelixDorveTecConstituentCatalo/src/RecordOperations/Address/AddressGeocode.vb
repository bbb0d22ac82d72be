' Shared helpers send the record operation named by SpecId to RecordOpServices, either straight
' from a record ID or from a request the caller prepared. The string overload of ExecuteOperation
' builds the request with CreateRequest, sets ID and forwards to the request overload. GetPrompt
' builds a separate prompt request with the same Guid and returns the service's answer, so the
' prompt and the operation refer to the same spec.
Imports System
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes

Namespace RecordOperations.Address

    ''' <summary>
    ''' The constructor is private, so the members are reached only through the class name.
    ''' </summary>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class AddressGeocode

        ' Methods
        Private Sub New()

        End Sub

        Public Shared Function CreateRequest(provider As DorveTecWebServiceProvider) As RecordOperationPerformRequest
            Return RecordOpServices.CreateRecordOperationPerformRequest(provider, SpecId)
        End Function

        Public Shared Sub ExecuteOperation(provider As DorveTecWebServiceProvider, recordID As String)
            Dim request As RecordOperationPerformRequest = AddressGeocode.CreateRequest(provider)
            ' recordID is not checked here, so an empty string or Nothing reaches the service
            ' unchanged.
            request.ID = recordID
            AddressGeocode.ExecuteOperation(provider, request)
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
                Return AddressGeocode._specId
            End Get
        End Property


        ' Fields
        Private Shared _specId As Guid = New Guid("{4ab314c4-b4d6-494a-b6bd-0a1799a45c49}")

    End Class

End Namespace

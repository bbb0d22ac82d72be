' Exposes one record operation, tied to a fixed Guid, as Shared calls on RecordOpServices.
' ExecuteOperation with a record ID creates the request through CreateRequest, assigns ID and
' forwards to the overload taking a request. GetPrompt builds its own prompt request with the same
' SpecId, sets ID and returns the service's string. The class holds nothing but the Guid.
Imports System
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes

Namespace RecordOperations.AlternateLookupID

    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class AlternateLookupIdDelete

        ' Methods
        Private Sub New()

        End Sub

        Public Shared Function CreateRequest(provider As DorveTecWebServiceProvider) As RecordOperationPerformRequest
            Return RecordOpServices.CreateRecordOperationPerformRequest(provider, SpecId)
        End Function

        ''' <summary>
        ''' Convenience overload; passing a request built by CreateRequest to the other overload
        ''' gives the same result once ID is set.
        ''' </summary>
        Public Shared Sub ExecuteOperation(provider As DorveTecWebServiceProvider, recordID As String)
            Dim request As RecordOperationPerformRequest = AlternateLookupIdDelete.CreateRequest(provider)
            request.ID = recordID
            AlternateLookupIdDelete.ExecuteOperation(provider, request)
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
                ' Every request built in this class is stamped with this value, so all calls
                ' target one spec.
                Return AlternateLookupIdDelete._specId
            End Get
        End Property


        ' Fields
        Private Shared _specId As Guid = New Guid("{eb6cfe21-5acc-403c-adbf-fa3d4cfc07c1}")

    End Class

End Namespace

' Shared wrapper around one record operation whose spec Guid is SpecId. To run it, a perform
' request is built for that Guid, its ID set to the target record and the request passed to
' RecordOpServices.ExecuteOperation. GetPrompt repeats those steps with a prompt request and
' returns the string the service gives back. No instance can be made and no state changes.
Imports System
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes

Namespace RecordOperations.BatchConstituentUpdate

    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentUpdateBatchRowDelete

        ' Methods
        Private Sub New()

        End Sub

        ''' <summary>
        ''' The returned request has no ID set by this class; callers going this way must fill it in
        ''' before executing.
        ''' </summary>
        Public Shared Function CreateRequest(provider As DorveTecWebServiceProvider) As RecordOperationPerformRequest
            Return RecordOpServices.CreateRecordOperationPerformRequest(provider, SpecId)
        End Function

        Public Shared Sub ExecuteOperation(provider As DorveTecWebServiceProvider, recordID As String)
            Dim request As RecordOperationPerformRequest = ConstituentUpdateBatchRowDelete.CreateRequest(provider)
            ' recordID is forwarded without checks; empty or Nothing values reach the service as
            ' given.
            request.ID = recordID
            ConstituentUpdateBatchRowDelete.ExecuteOperation(provider, request)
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
                ' The Guid comes from a private Shared field initialized once; nothing in the
                ' class writes it afterwards.
                Return ConstituentUpdateBatchRowDelete._specId
            End Get
        End Property


        ' Fields
        Private Shared _specId As Guid = New Guid("{99a52713-4084-4005-8b25-ba24a89072b0}")

    End Class

End Namespace

' Wraps one record operation, fixed by a Guid, in Shared calls to RecordOpServices. CreateRequest
' yields an unsent perform request tied to SpecId. The record-ID overload of ExecuteOperation
' fills in ID and hands the request to the request overload, which forwards it unchanged.
' GetPrompt sets ID on a prompt request built from the same Guid and returns the text.
Imports System
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes

Namespace RecordOperations.AddressAttribute

    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class AddressAttributeDelete

        ' Methods
        Private Sub New()

        End Sub

        ''' <summary>
        ''' The request comes back unsent, so callers can set extra fields before passing it to
        ''' ExecuteOperation(provider, request).
        ''' </summary>
        Public Shared Function CreateRequest(provider As DorveTecWebServiceProvider) As RecordOperationPerformRequest
            Return RecordOpServices.CreateRecordOperationPerformRequest(provider, SpecId)
        End Function

        Public Shared Sub ExecuteOperation(provider As DorveTecWebServiceProvider, recordID As String)
            Dim request As RecordOperationPerformRequest = AddressAttributeDelete.CreateRequest(provider)
            request.ID = recordID
            AddressAttributeDelete.ExecuteOperation(provider, request)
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
                ' SpecId exposes a private field set once when the type initializes; nothing in
                ' the class reassigns it.
                Return AddressAttributeDelete._specId
            End Get
        End Property


        ' Fields
        Private Shared _specId As Guid = New Guid("{76aaab48-a95f-40a8-81c2-ef52162a3eb7}")

    End Class

End Namespace

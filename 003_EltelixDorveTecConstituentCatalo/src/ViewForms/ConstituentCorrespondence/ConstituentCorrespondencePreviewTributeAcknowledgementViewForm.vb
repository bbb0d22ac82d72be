' Loads the tribute acknowledgement preview view form from the web service under a fixed spec ID
' and returns it as its typed data class. The record-ID overload validates the ID, builds a
' request and delegates to the request overload. Callers can also call that overload directly with
' a request from CreateRequest.
Option Strict On
Option Explicit On

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace ViewForms.ConstituentCorrespondence

    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentCorrespondencePreviewTributeAcknowledgementViewForm

        ''' <summary>
        ''' The private constructor keeps this class a holder of shared members only.
        ''' </summary>
        Private Sub New()
            'Intentionally blank.
        End Sub

        Private Shared ReadOnly _specId As New Guid("913AB848-3983-466E-867E-A470BF5C5F32")
        Public Shared ReadOnly Property SpecId As Guid
            Get
                Return _specId
            End Get
        End Property

        Public Overloads Shared Function CreateRequest(provider As DorveTecWebServiceProvider) As DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function

        Public Overloads Shared Function LoadData(provider As DorveTecWebServiceProvider, recordId As String) As ConstituentCorrespondencePreviewTributeAcknowledgementViewFormData

            ' Validation runs before any request is built, so an ID that ValidateRecordId rejects
            ' never reaches the service.
            DataFormServices.ValidateRecordId(recordId)

            Dim request As DataFormLoadRequest = CreateRequest(provider)
            request.RecordID = recordId

            Return LoadData(provider, request)

        End Function

        Public Overloads Shared Function LoadData(provider As DorveTecWebServiceProvider, request As DataFormLoadRequest) As ConstituentCorrespondencePreviewTributeAcknowledgementViewFormData

            Return DataFormServices.GetFormData(Of ConstituentCorrespondencePreviewTributeAcknowledgementViewFormData)(provider, request)

        End Function

    End Class

End Namespace

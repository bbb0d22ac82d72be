' Loads data for the planned gift acknowledgement preview form on the constituent correspondence
' record. `CreateRequest` builds a request for the form's `SpecId`, and either `LoadData` overload
' sends it through `DataFormServices.GetFormData`, the record-id one after validating the id. The
' private constructor leaves only shared members.
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace ViewForms.ConstituentCorrespondence

    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentCorrespondencePreviewPlannedGiftAcknowledgementViewForm

        Private Shared ReadOnly _specId As Guid

        Private Sub New()
        End Sub

        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property

        ''' <summary>
        ''' Gives callers an unsent request they can change before calling the request overload of
        ''' `LoadData`.
        ''' </summary>
        Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function

        ''' <summary>
        ''' Rejects an invalid record id before building anything, then sets `RecordID` and hands
        ''' off to the request overload.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As ConstituentCorrespondencePreviewPlannedGiftAcknowledgementViewFormData
            DataFormServices.ValidateRecordId(recordId)
            Dim request As DataFormLoadRequest = CreateRequest(provider)
            request.RecordID = recordId
            Return LoadData(provider, request)
        End Function

        ''' <summary>
        ''' Sends the request and maps the reply to the typed acknowledgement preview data.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As ConstituentCorrespondencePreviewPlannedGiftAcknowledgementViewFormData
            Return DataFormServices.GetFormData(Of ConstituentCorrespondencePreviewPlannedGiftAcknowledgementViewFormData)(provider, request)
        End Function

    End Class

End Namespace

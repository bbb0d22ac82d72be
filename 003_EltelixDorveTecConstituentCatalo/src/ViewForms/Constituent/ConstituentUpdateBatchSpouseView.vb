' Builds and sends load requests for the spouse view form. The class keeps its spec id, and
' CreateRequest binds a new request to it. The record-id LoadData checks the id, sets RecordID and
' hands off to the request overload. That overload lets DataFormServices.GetFormData produce a
' ConstituentUpdateBatchSpouseViewData.
Option Explicit On
Option Strict On

Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace ViewForms.Constituent
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentUpdateBatchSpouseView
    Private Shared ReadOnly _specId As Guid = Guid.Parse("d2dda23f-c442-4785-a0e5-1c839e9acaa7")

    Private Sub New()
    End Sub

    Public Shared ReadOnly Property SpecId() As Guid
        Get
            Return _specId
        End Get
    End Property

    Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
        Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function

    ''' <summary>
    ''' The id is checked before the request exists. RecordID has to be set before the hand-off,
    ''' because the request overload sends the request exactly as it is given.
    ''' </summary>
    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As ConstituentUpdateBatchSpouseViewData
        DataFormServices.ValidateRecordId(recordId)

        Dim request As DataFormLoadRequest = CreateRequest(provider)
        request.RecordID = recordId
        Return LoadData(provider, request)
    End Function

    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As ConstituentUpdateBatchSpouseViewData
        Return DataFormServices.GetFormData(Of ConstituentUpdateBatchSpouseViewData)(provider, request)
    End Function

End Class
End Namespace

' Fetches the data for one data form spec through DataFormServices. CreateLoadRequest builds a
' request tied to the shared spec identifier. The contextRecordId overload sets which record to
' load and passes the request to the request overload, which returns the typed form data.
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace AddForms.Address
<GeneratedCode("BBMetalWeb", "2010.7.1.0")>
Public NotInheritable Class ConstituentDataReviewAddressAddDataForm

    Private Shared ReadOnly _specId As Guid

    ''' <summary>
    ''' The private constructor blocks instances, so callers use the shared members only.
    ''' </summary>
    Private Sub New()
    End Sub

    Public Shared ReadOnly Property SpecId() As Guid
        Get
            Return _specId
        End Get
    End Property

    Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
        Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function

    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As ConstituentDataReviewAddressAddDataFormData
        Dim req As DataFormLoadRequest = CreateLoadRequest(provider)
        ' The context record tells the service which record the form loads for.
        req.ContextRecordID = contextRecordId
        Return LoadData(provider, req)
    End Function

    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As ConstituentDataReviewAddressAddDataFormData
        ' The generic call shapes the service response into the typed form data class.
        Return DataFormServices.GetFormData(Of ConstituentDataReviewAddressAddDataFormData)(provider, request)
    End Function

End Class
End Namespace

' Fetches the household-and-spouse view form for a record and returns its typed data object. A
' record-ID call first validates the ID. It then builds a request through CreateRequest, which
' carries the shared spec ID, and assigns the record. Finally it forwards to the request overload.
' That overload hands the provider and request to DataFormServices, which sends the request and
' builds the data object from the reply.
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI

Namespace ViewForms.Constituent

    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentGetHouseholdAndSpouseViewForm

        Private Shared ReadOnly _specId As Guid

        Private Sub New()
            ' no instances, ever
            MyBase.New()
        End Sub

        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property

        ''' <summary>
        ''' Callers may adjust this request and send it through the request overload of LoadData.
        ''' </summary>
        Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function

        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As ConstituentGetHouseholdAndSpouseViewFormData

            ' Validation runs before a request is built for the ID.
            DataFormServices.ValidateRecordId(recordId)

            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateRequest(provider)
            request.RecordID = recordId
            Return LoadData(provider, request)
        End Function

        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As ConstituentGetHouseholdAndSpouseViewFormData
            ' The type argument selects the data class DataFormServices builds from the reply.
            Return DataFormServices.GetFormData(Of ConstituentGetHouseholdAndSpouseViewFormData)(provider, request)
        End Function

    End Class

End Namespace

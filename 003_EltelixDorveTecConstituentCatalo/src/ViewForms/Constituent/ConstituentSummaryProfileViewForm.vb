' Loads the constituent summary profile view form through DataFormServices, keyed by a fixed spec
' ID that the shared constructor sets once. The record-ID overload of LoadData first validates the
' ID. It then builds a request with CreateRequest, sets the request's RecordID, and delegates to
' the request overload, which returns the typed form data.
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace ViewForms.Constituent

    <CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentSummaryProfileViewForm

        Private Shared ReadOnly _specId As Guid

        Shared Sub New()
            _specId = New Guid("92821859-558f-4231-ad93-def4a12e8af9")
        End Sub

        ''' <summary>
        ''' The constructor is private, so the class cannot be instantiated from outside and is used
        ''' only through its shared members.
        ''' </summary>
        Private Sub New()

        End Sub

        Public Shared ReadOnly Property SpecId As Guid
            Get
                Return _specId
            End Get
        End Property

        Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest

            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function

        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As ConstituentSummaryProfileViewFormData

            ' The record ID is checked before any request is built.
            DataFormServices.ValidateRecordId(recordId)
            Dim request As DataFormLoadRequest = CreateRequest(provider)
            request.RecordID = recordId

            Return LoadData(provider, request)
        End Function

        ''' <summary>
        ''' Callers who need to set other request fields can build a request with CreateRequest and
        ''' pass it here directly.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As ConstituentSummaryProfileViewFormData

            Return DataFormServices.GetFormData(Of ConstituentSummaryProfileViewFormData)(provider, request)
        End Function

    End Class

End Namespace

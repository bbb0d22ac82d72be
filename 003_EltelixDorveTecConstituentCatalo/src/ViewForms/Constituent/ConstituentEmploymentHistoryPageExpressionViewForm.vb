Option Strict On
Option Explicit On
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.WebAPI

Namespace ViewForms.Constituent

    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentEmploymentHistoryPageExpressionViewForm

        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return _specId
            End Get
        End Property
        ''' <summary>
        ''' Every request built here names this spec; changing it loads a different form into the
        ''' same data type.
        ''' </summary>
        Private Shared ReadOnly _specId As Guid = New Guid("6dc35f56-2aad-468d-9ab3-9ff6113cb5da")


        ''' <summary>
        ''' Private so the class cannot be created from outside; unlike the documentation form, this
        ''' constructor does not throw.
        ''' </summary>
        Private Sub New()
        End Sub

        ''' <summary>
        ''' Create request object to load a record
        ''' </summary>
        ''' <param name="provider">Service provider</param>
        ''' <returns>Data form load request object</returns>
        Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) _
                 As DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function

        ''' <summary>
        ''' Loads a record using the specified record id.
        ''' </summary>
        ''' <param name="provider">The DorveTec web service provider.</param>
        ''' <param name="recordId">The string version of the record id for the record to load.</param>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, _
            ByVal recordId As String) As ConstituentEmploymentHistoryPageExpressionViewFormData

            ' An invalid id is rejected here, before any request is built or sent.
            DataFormServices.ValidateRecordId(recordId)

            Dim request As DataFormLoadRequest = ConstituentEmploymentHistoryPageExpressionViewForm.CreateRequest(provider)
            request.RecordID = recordId

            Return LoadData(provider, request)
        End Function

        ''' <summary>
        ''' Loads a record using specified load request object.
        ''' </summary>
        ''' <param name="provider">The DorveTec web service provider.</param>
        ''' <param name="request">The data form load request.</param>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, _
            ByVal request As DataFormLoadRequest) As ConstituentEmploymentHistoryPageExpressionViewFormData

            ' The result type comes from the generic argument, so this class and its data type
            ' must describe the same form.
            Return DataFormServices.GetFormData(Of ConstituentEmploymentHistoryPageExpressionViewFormData)(provider, request)
        End Function
    End Class

End Namespace

Option Strict On
Option Explicit On

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace ViewForms.PhoneAudit

    ''' <summary>
    ''' Loads the original audited version of a phone record for data review. It lives in the
    ''' PhoneAudit namespace, apart from the other phone forms.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class PhoneDataReviewAuditOriginalViewForm

        Private Shared ReadOnly _specId As Guid = New Guid("C8EB8902-865C-439D-9FAD-B947A615CDC5")

        Private Sub New()
            MyBase.New()
        End Sub

        '''<summary>
        '''Gets the ID of the spec from which the form is created.
        '''</summary>
        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property

        '''<summary>
        '''Creates a load request for the form.
        '''</summary>
        Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
            ' Every request created here carries this form's spec ID.
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function

        '''<summary>
        '''Loads data for the form.
        '''</summary>
        '''<param name="recordId">ID of the record for which to load data for the form.</param>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As PhoneDataReviewAuditOriginalViewFormData
            ' Only this overload validates the record ID. The request overload below uses its
            ' request as given.
            DataFormServices.ValidateRecordId(recordId)

            Dim request As ServiceProxy.DataFormLoadRequest = CreateRequest(provider)
            request.RecordID = recordId
            Return LoadData(provider, request)
        End Function

        '''<summary>
        '''Loads data for the form.
        '''</summary>
        '''<param name="request">A request created by calling CreateRequest and setting any parameters needed.</param>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) As PhoneDataReviewAuditOriginalViewFormData
            Return DataFormServices.GetFormData(Of PhoneDataReviewAuditOriginalViewFormData)(provider, request)
        End Function

    End Class

End Namespace

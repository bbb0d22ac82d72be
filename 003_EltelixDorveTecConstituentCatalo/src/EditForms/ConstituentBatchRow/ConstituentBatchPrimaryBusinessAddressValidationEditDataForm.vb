Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.ConstituentBatchRow
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentBatchPrimaryBusinessAddressValidationEditDataForm

        ''' <summary>
        ''' The constructor is private, so the class cannot be instantiated from outside. It serves
        ''' only as a holder of shared load helpers.
        ''' </summary>
        Private Sub New()
            MyBase.New()
        End Sub

        Private Shared ReadOnly _specId As Guid

        ''' <summary>
        ''' Gets the data form ID.
        ''' </summary>
        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property

        ''' <summary>
        '''   Creates a standard <see cref = "DataFormLoadRequest">DataFormLoadRequest</see>
        ''' for the ConstituentBatchRow.PrimaryBusinessAddressValidationEditDataForm
        '''  data form using the given provider.
        ''' </summary>
        Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function

        ''' <summary>
        ''' Fully loads an ConstituentBatchRow.PrimaryBusinessAddressValidationEditDataForm with the given provider for
        ''' the given record ID.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As ConstituentBatchPrimaryBusinessAddressValidationEditDataFormData
            ' A fresh request is built for every call and given recordID, so calls never share a
            ' request.
            Dim rq As DataFormLoadRequest = CreateLoadRequest(provider)
            CType(rq, DataFormLoadRequest).RecordID = recordID
            Return LoadData(provider, rq)
        End Function

        ''' <summary>
        ''' Fully loads an ConstituentBatchRow.PrimaryBusinessAddressValidationEditDataForm with the given provider for
        ''' the given data form load request.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As ConstituentBatchPrimaryBusinessAddressValidationEditDataFormData
            ' The caller's request is passed on unchanged, so its RecordID decides which row is
            ' loaded.
            Return DataFormServices.GetFormData(Of ConstituentBatchPrimaryBusinessAddressValidationEditDataFormData)(provider, request)
        End Function

    End Class

End Namespace

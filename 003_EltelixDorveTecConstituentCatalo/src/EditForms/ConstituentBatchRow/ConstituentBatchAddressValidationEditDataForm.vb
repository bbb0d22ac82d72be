Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.ConstituentBatchRow
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentBatchAddressValidationEditDataForm

        ''' <summary>
        ''' The constructor is private, so the class cannot be instantiated from outside and is used
        ''' only through its shared members.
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
        ''' for the ConstituentBatchRow.AddressValidationEditDataForm
        '''  data form using the given provider.
        ''' </summary>
        Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function

        ''' <summary>
        ''' Fully loads an ConstituentBatchRow.AddressValidationEditDataForm with the given provider for
        ''' the given record ID.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As ConstituentBatchAddressValidationEditDataFormData
            ' Each call builds its own request and places recordID on it, so no request is shared
            ' between calls.
            Dim rq As DataFormLoadRequest = CreateLoadRequest(provider)
            CType(rq, DataFormLoadRequest).RecordID = recordID
            Return LoadData(provider, rq)
        End Function

        ''' <summary>
        ''' Fully loads an ConstituentBatchRow.AddressValidationEditDataForm with the given provider for
        ''' the given data form load request.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As ConstituentBatchAddressValidationEditDataFormData
            ' The caller's request is passed on as given, including its RecordID.
            Return DataFormServices.GetFormData(Of ConstituentBatchAddressValidationEditDataFormData)(provider, request)
        End Function

    End Class

End Namespace

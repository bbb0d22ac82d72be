Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace ViewForms.Interaction
    ''' <summary>
    ''' Static entry point for the interaction preview form: it builds the load request for a record
    ''' id.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentInteractionPreviewViewForm
        ' unique identifier for the data form
        Private Shared ReadOnly _specId As System.Guid = New Guid("be0b11ba-81b2-4a58-9b14-e44cdd43e68c")

        ' prevent this class from being instantiated.
        Private Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' CreateRequest sends this id, so changing it loads a different form.
        ''' </summary>
        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return _specId
            End Get
        End Property

        ''' <summary>Creates a data form load request for the specified record identifier.</summary>
        ''' <param name='provider'>DorveTecWebServiceProvider for the current request</param>
        Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, ConstituentInteractionPreviewViewForm._specId)
        End Function

        ''' <summary>Loads the form data for the specified form record id.</summary>
        ''' <param name='provider'>DorveTecWebServiceProvider for the current request</param>
        ''' <param name='recordId'>Identifier of the record to load.</param>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As ConstituentInteractionPreviewViewFormData
            ' Checked before any request exists, so a rejected id is never sent.
            DataFormServices.ValidateRecordId(recordId)

            Dim request As DataFormLoadRequest = ConstituentInteractionPreviewViewForm.CreateRequest(provider)
            request.RecordID = recordId

            Return ConstituentInteractionPreviewViewForm.LoadData(provider, request)
        End Function

        ''' <summary>Loads the data form data</summary>
        ''' <param name='provider'>DorveTecWebServiceProvider for the current request</param>
        ''' <param name='request'>A dataform load request</param>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As ConstituentInteractionPreviewViewFormData
            ' RecordID is not checked on this path; callers must have set it.
            Return DataFormServices.GetFormData(Of ConstituentInteractionPreviewViewFormData)(provider, request)
        End Function
    End Class
End Namespace

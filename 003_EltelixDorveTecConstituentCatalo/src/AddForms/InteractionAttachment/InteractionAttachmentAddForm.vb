' Loads data for the interaction attachment add form. CreateLoadRequest builds a request for
' SpecId, and every LoadData overload ends in DataFormServices.GetFormData, which returns an
' InteractionAttachmentAddFormData. One overload first sets a context record on the request.
Imports Eltelix.DorveTec.WebAPI
Namespace AddForms.InteractionAttachment
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")>  _
    Public NotInheritable Class InteractionAttachmentAddForm
        
        Private Shared ReadOnly _specId As System.Guid
        
        Private Sub New()
            MyBase.New
        End Sub
        
        Public Shared ReadOnly Property SpecId As System.Guid
            Get
                Return _specId
            End Get
        End Property
        
        Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, InteractionAttachmentAddForm._specId)
        End Function
        
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As InteractionAttachmentAddFormData
            Dim request As ServiceProxy.DataFormLoadRequest = InteractionAttachmentAddForm.CreateLoadRequest(provider)
            ' Sets the context record id exactly as given, with no check for Nothing or empty
            ' text, before the shared load path runs.
            request.ContextRecordID = contextRecordId
            Return InteractionAttachmentAddForm.LoadData(provider, request)
        End Function
        
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider) As InteractionAttachmentAddFormData
            ' Loads without a context record, going through the same request-based overload.
            Return InteractionAttachmentAddForm.LoadData(provider, InteractionAttachmentAddForm.CreateLoadRequest(provider))
        End Function
        
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) As InteractionAttachmentAddFormData
            Return DataFormServices.GetFormData(Of InteractionAttachmentAddFormData)(provider, request)
        End Function
    End Class
End Namespace

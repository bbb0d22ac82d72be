' Gives callers a one-step way to fetch the interaction attachment add form's starting data for a
' given context record. CreateLoadRequest builds a request for the fixed spec id. The
' contextRecordId overload of LoadData sets the record id on it, and the request overload passes
' it to DataFormServices.GetFormData to get the typed data object. The data class reports the same
' spec id as its DataFormInstanceID.
Imports Eltelix.DorveTec.WebApi
Namespace AddForms.ConstituentInteractionAttachment
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentInteractionAttachmentAddForm

    Private Shared ReadOnly _specId As System.Guid = New System.Guid("{6abb76f4-e626-407b-af4a-e50684e39d90}")

    ''' <summary>
    ''' Private constructor, since only the shared members are used.
    ''' </summary>
    Private Sub New()
    End Sub
    
    Public Shared ReadOnly Property SpecId As System.Guid
        Get
            Return _specId
        End Get
    End Property

    Public Shared Function CreateLoadRequest(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
        Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider , _specId)
    End Function

    Public Shared Function LoadData(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, contextRecordId As String) As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentInteractionAttachment.ConstituentInteractionAttachmentAddFormData
        Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
        ' The record id is set on the request before delegating, so it reaches GetFormData with
        ' the request.
        request.ContextRecordID = contextRecordId
        Return LoadData(provider, request)
    End Function

    Public Shared Function LoadData(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentInteractionAttachment.ConstituentInteractionAttachmentAddFormData
        Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentInteractionAttachment.ConstituentInteractionAttachmentAddFormData)(provider, request)
    End Function
End Class
End Namespace

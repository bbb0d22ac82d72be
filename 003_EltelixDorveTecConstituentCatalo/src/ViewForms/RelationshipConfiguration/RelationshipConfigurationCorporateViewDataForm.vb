Namespace ViewForms.RelationshipConfiguration

''' <summary>
''' Enables strongly-typed loading of the <b>RELATIONSHIPCONFIGURATIONCORPORATEVIEW</b> form.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class RelationshipConfigurationCorporateViewDataForm

    Private Shared ReadOnly _specId As System.Guid

    ''' <summary>
    ''' Private so that no instance can be created; the class only exposes shared members.
    ''' </summary>
    Private Sub New()
    End Sub

    ''' <summary>
    ''' Gets the <b>DataFormInstanceID</b> for this form.
    ''' </summary>
    ''' <value>The <see cref="System.Guid" />.</value>
    Public Shared ReadOnly Property SpecId() As System.Guid
        Get
            Return _specId
        End Get
    End Property

    ''' <summary>
    ''' Creates a <see cref="Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest" /> object to be used to retrieve the <b>RELATIONSHIPCONFIGURATIONCORPORATEVIEW</b> form data.
    ''' </summary>
    ''' <param name="provider">The <see cref="Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider" /> instance.</param>
    Public Shared Function CreateRequest(Byval provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
        ' Binds the request to this form's SpecId. RecordID is left for the caller to set.
        Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, SpecId)
    End Function
 
    ''' <summary>
    ''' Retrieves the <b>RELATIONSHIPCONFIGURATIONCORPORATEVIEW</b> form data with the specified <paramref name="recordId" />.
    ''' </summary>
    ''' <param name="provider">The <see cref="Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider" /> instance.</param>
    ''' <param name="recordId">The record identifier.</param>
    Public Shared Function LoadData(Byval provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, Byval recordId As String) As RelationshipConfigurationCorporateViewDataFormData
        ' The record id is checked before any request is built or sent.
        Eltelix.DorveTec.WebAPI.DataFormServices.ValidateRecordId(recordId)
        Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateRequest(provider)
        request.RecordID = recordId
        Return LoadData(provider, request)
    End Function

    ''' <summary>
    ''' Retrieves the <b>RELATIONSHIPCONFIGURATIONCORPORATEVIEW</b> form data.
    ''' </summary>
    ''' <param name="provider">The <see cref="Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider" /> instance.</param>
    Public Shared Function LoadData(Byval provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, Byval request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As RelationshipConfigurationCorporateViewDataFormData
        ' Use this overload to send a request from CreateRequest after the caller has adjusted it.
        ' The reply comes back as the typed data class.
        Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of RelationshipConfigurationCorporateViewDataFormData)(provider, request)
    End Function
End Class

End Namespace

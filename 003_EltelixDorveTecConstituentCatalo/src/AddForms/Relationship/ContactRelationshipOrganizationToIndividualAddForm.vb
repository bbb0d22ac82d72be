' Provides a static entry point for loading an organization-to-individual contact relationship add
' form, identified by a shared spec ID. CreateLoadRequest builds a request for that spec. The
' LoadData overloads then fetch the form data through DataFormServices as a typed data object. The
' private constructor keeps the class from being instantiated.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace AddForms.Relationship
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class ContactRelationshipOrganizationToIndividualAddForm

    Private Shared ReadOnly _specId As Guid

    Private Sub New()
    End Sub

    Public Shared ReadOnly Property SpecId As Guid
      Get
        Return _specId
      End Get
    End Property

    Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
      Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function

    ''' <summary>
    ''' The context record ID is set on a new request before it is passed to the request-based
    ''' overload.
    ''' </summary>
    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As ContactRelationshipOrganizationToIndividualAddFormData
      Dim request As DataFormLoadRequest = CreateLoadRequest(provider)
      request.ContextRecordID = contextRecordId
      Return LoadData(provider, request)
    End Function

    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As ContactRelationshipOrganizationToIndividualAddFormData
      Return DataFormServices.GetFormData(Of ContactRelationshipOrganizationToIndividualAddFormData)(provider, request)
    End Function

  End Class
End Namespace

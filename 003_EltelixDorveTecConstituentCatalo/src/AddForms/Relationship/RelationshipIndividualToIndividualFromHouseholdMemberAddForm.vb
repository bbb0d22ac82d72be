' Static entry point for loading a relationship add form's data, identified by its own shared spec
' ID. CreateLoadRequest builds a request from that ID. The context-record overload of LoadData
' stamps ContextRecordID on the request. Both overloads end in DataFormServices.GetFormData, which
' returns RelationshipIndividualToIndividualFromHouseholdMemberAddFormData.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace AddForms.Relationship
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class RelationshipIndividualToIndividualFromHouseholdMemberAddForm
    Private Shared ReadOnly _specId As Guid

    Private Sub New()
      'private, never creates instance
    End Sub

    Public Shared ReadOnly Property SpecId() As Guid
      Get
        Return _specId
      End Get
    End Property

    Public Shared Function CreateLoadRequest( _
        ByVal provider As DorveTecWebServiceProvider _
        ) As DataFormLoadRequest
      Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function

    Public Shared Function LoadData( _
          ByVal provider As DorveTecWebServiceProvider, _
          ByVal contextRecordId As String) As RelationshipIndividualToIndividualFromHouseholdMemberAddFormData
      ' Sets ContextRecordID before delegating, so both overloads fetch through the same call.
      Dim req As DataFormLoadRequest = CreateLoadRequest(provider)
      req.ContextRecordID = contextRecordId
      Return LoadData(provider, req)
    End Function

    Public Shared Function LoadData( _
          ByVal provider As DorveTecWebServiceProvider, _
          ByVal request As DataFormLoadRequest) As RelationshipIndividualToIndividualFromHouseholdMemberAddFormData
      Return DataFormServices.GetFormData(Of RelationshipIndividualToIndividualFromHouseholdMemberAddFormData)(provider, request)
    End Function

  End Class
End Namespace

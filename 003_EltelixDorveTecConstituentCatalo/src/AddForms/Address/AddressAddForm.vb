Namespace AddForms.Address

''' <summary>
''' Provides methods for creating a data form load request or loading the data associated with the add form (Eltelix.DorveTec.Constituent.Address.AddForm).
''' AddressAddFormData names this class for its spec ID; the loader was missing from the first commit and is written after AddressAddForm2.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class AddressAddForm

  Private Sub New()
  End Sub

  Private Shared ReadOnly _specId As Guid

  Public Shared ReadOnly Property SpecId() As System.Guid
    Get
      Return _specId
    End Get
  End Property

  Public Shared Function CreateLoadRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
    Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
  End Function

  Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As AddressAddFormData
    Dim req As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
    req.ContextRecordID = contextRecordId
    Return LoadData(provider, req)
  End Function

  Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As AddressAddFormData
    Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of AddressAddFormData)(provider, request)
  End Function

End Class

End Namespace

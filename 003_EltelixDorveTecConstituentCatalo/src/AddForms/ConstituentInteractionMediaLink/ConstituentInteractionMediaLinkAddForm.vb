' Builds a load request for this form's id with CreateLoadRequest, lets the string overload of
' LoadData set the context record on it, and hands the request to the other overload, which
' returns the reply as a typed ConstituentInteractionMediaLinkAddFormData whose DataFormInstanceID
' reads the same SpecId.
Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.ConstituentInteractionMediaLink
  ''' <summary>
  ''' This class is used to load the add data form for media link interactions.
  ''' </summary>
  <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class ConstituentInteractionMediaLinkAddForm
    Private Shared ReadOnly _specId As Guid

    ''' <summary>
    ''' Private so the class cannot be instantiated; all of its members are shared.
    ''' </summary>
    Private Sub New()

    End Sub

    Public Shared ReadOnly Property SpecId() As Guid
      Get
        Return _specId
      End Get
    End Property

    Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
      Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function

    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As ConstituentInteractionMediaLinkAddFormData
      Dim req As ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
      ' Set before loading so the form loads in the context of the given record.
      req.ContextRecordID = contextRecordId
      Return LoadData(provider, req)
    End Function

    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) As ConstituentInteractionMediaLinkAddFormData
      Return DataFormServices.GetFormData(Of ConstituentInteractionMediaLinkAddFormData)(provider, request)
    End Function
  End Class
End Namespace

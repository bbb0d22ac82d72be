' Loading takes two steps: CreateLoadRequest makes a request for this form's id, and LoadData with
' a string puts the context record on that request and passes it to the overload that takes a
' request, which returns typed ConstituentInterestAddFormData.
Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.ConstituentInterest
  ''' <summary>
  ''' Class used to load the add data form for constituent interests
  ''' </summary>
  <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class ConstituentInterestAddForm
    Private Shared ReadOnly _specId As Guid

    ''' <summary>
    ''' Private constructor, so callers use only the shared members.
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

    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As ConstituentInterestAddFormData
      Dim req As ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
      ' The context record must be on the request before it reaches the request overload.
      req.ContextRecordID = contextRecordId
      Return LoadData(provider, req)
    End Function

    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) As ConstituentInterestAddFormData
      Return DataFormServices.GetFormData(Of ConstituentInterestAddFormData)(provider, request)
    End Function
  End Class
End Namespace

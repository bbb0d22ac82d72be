' Static loader for ConstituentSitesEditFormData. CreateLoadRequest makes a request for this
' form's spec ID. LoadData with a record ID fills RecordID on that request and defers to the
' request overload, which returns whatever DataFormServices.GetFormData builds. No instances can
' be created; the only state is the shared read-only spec ID, which the data class also reports as
' its DataFormInstanceID.
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Server


Namespace EditForms.Constituent

  <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class ConstituentSitesEditForm

    ' Do not allow instances to be created
    Private Sub New()

    End Sub

    Private Shared ReadOnly _specId As System.Guid

    Public Shared ReadOnly Property SpecId() As System.Guid
      Get
        Return _specId
      End Get
    End Property

    Public Shared Function CreateLoadRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
      Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function

    ''' <summary>
    ''' Builds a fresh request on each call, so nothing set on an earlier request carries over.
    ''' </summary>
    Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As EditForms.Constituent.ConstituentSitesEditFormData
      Dim req As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
      req.RecordID = recordID
      Return LoadData(provider, req)
    End Function

    Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As EditForms.Constituent.ConstituentSitesEditFormData
      Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of EditForms.Constituent.ConstituentSitesEditFormData)(provider, request)
    End Function
  End Class
End Namespace

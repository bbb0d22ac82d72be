' Static entry point for loading ConstituentOriginEditFormData. CreateLoadRequest builds a request
' keyed by the form's spec ID. The record-ID overload of LoadData fills in RecordID and hands off
' to the request overload, which returns what DataFormServices.GetFormData builds. The class
' cannot be instantiated and holds no state besides the shared spec ID.
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Server


Namespace EditForms.Constituent

  <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class ConstituentOriginEditForm

    ' Do not allow instances to be created
    Private Sub New()

    End Sub

    ''' <summary>
    ''' Shared and read-only, so every request built here and the data class's DataFormInstanceID
    ''' use one value.
    ''' </summary>
    Private Shared ReadOnly _specId As System.Guid

    Public Shared ReadOnly Property SpecId() As System.Guid
      Get
        Return _specId
      End Get
    End Property

    Public Shared Function CreateLoadRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
      Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function

    Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As EditForms.Constituent.ConstituentOriginEditFormData
      Dim req As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
      req.RecordID = recordID
      Return LoadData(provider, req)
    End Function

    ''' <summary>
    ''' Use this overload to set request options other than RecordID before loading; the record-ID
    ''' overload is a shortcut to it.
    ''' </summary>
    Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As EditForms.Constituent.ConstituentOriginEditFormData
      Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of EditForms.Constituent.ConstituentOriginEditFormData)(provider, request)
    End Function
  End Class
End Namespace

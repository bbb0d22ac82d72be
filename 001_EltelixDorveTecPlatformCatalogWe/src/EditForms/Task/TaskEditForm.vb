' Shared entry point for loading TaskEditFormData. CreateLoadRequest ties a request to SpecId, and
' the record-id overload of LoadData sets RecordId on that request before the request overload
' passes it to DataFormServices.GetFormData. The only constructor is private, so the class cannot
' be instantiated from outside.
#If Not BBCoreClient Then

Namespace EditForms.Task

  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class TaskEditForm
    Private Shared ReadOnly _specId As System.Guid
    Private Sub New()
    End Sub
   
    Public Shared ReadOnly Property SpecId() As System.Guid
      Get
        Return _specId
      End Get
    End Property

    Public Shared Function CreateLoadRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
      Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function
		''' <summary>
		''' Replaces whatever RecordId the new request had with the caller's key before delegating.
		''' </summary>
		Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As TaskEditFormData
      Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
      request = CreateLoadRequest(provider)
      request.RecordId = recordID
      Return LoadData(provider, request)
    End Function
    Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As TaskEditFormData
      Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of TaskEditFormData)(provider, request)
    End Function

  End Class

End Namespace
#End If

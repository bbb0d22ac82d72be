Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace EditForms.BatchDesign

''' <summary>
''' Static loader for the third batch design form. It is never instantiated, and every request it
''' builds carries SpecId.
''' </summary>
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class BatchDesignEditForm3

  Private Sub New()
  End Sub

  Private Shared ReadOnly _specId As Guid

  Public Shared ReadOnly Property SpecId As Guid
    Get
      Return _specId
    End Get
  End Property

  Public Shared Function CreateLoadRequest(provider As DorveTecWebServiceProvider) As DataFormLoadRequest
    ' Builds a request bound to _specId; both LoadData overloads reach the service through this
    ' spec.
    Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
  End Function

  Public Shared Function LoadData(provider As DorveTecWebServiceProvider, recordID As String) As BatchDesignEditForm3Data
    Dim request As DataFormLoadRequest = CreateLoadRequest(provider)
    ' Only RecordID is added here. A caller who needs other request settings can call
    ' CreateLoadRequest, adjust the request and pass it to the second overload.
    request.RecordID = recordID
    Return LoadData(provider, request)
  End Function

  Public Shared Function LoadData(provider As DorveTecWebServiceProvider, request As DataFormLoadRequest) As BatchDesignEditForm3Data
    ' The reply is typed as BatchDesignEditForm3Data by the generic argument.
    Return DataFormServices.GetFormData(Of BatchDesignEditForm3Data)(provider, request)
  End Function

End Class

End Namespace

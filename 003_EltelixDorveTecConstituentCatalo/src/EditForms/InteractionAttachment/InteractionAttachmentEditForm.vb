' Gives access to an interaction attachment edit form through its spec GUID. The shared
' constructor sets the GUID once; CreateLoadRequest builds a request for it, and LoadData either
' fills in a record ID first or takes a prepared request, then returns the typed
' InteractionAttachmentEditFormData.
#If Not EXCLUDE_EDIT_FORMS Then

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.InteractionAttachment

  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class InteractionAttachmentEditForm

    Private Shared ReadOnly _specId As System.Guid

    Shared Sub New()
      _specId = New Guid("4907f17c-1719-42ce-9813-cf845c4f2d81")
    End Sub

    Private Sub New()
    End Sub

    Public Shared ReadOnly Property SpecId() As Guid
    	Get
    		Return _specId
    	End Get
    End Property

    Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
    	Return DataFormServices.CreateDataFormLoadRequest(provider, InteractionAttachmentEditForm._specId)
    End Function

    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As InteractionAttachmentEditFormData
      Dim req As DataFormLoadRequest = CreateLoadRequest(provider)
      ' The record ID must be set before the request goes to the overload that sends it.
      req.RecordID = recordID
      Return LoadData(provider, req)
    End Function

    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As InteractionAttachmentEditFormData
      Return DataFormServices.GetFormData(Of InteractionAttachmentEditFormData)(provider, request)
    End Function

  End Class

End Namespace

#End If

' Static loader for the batch status form. It builds a DataFormLoadRequest keyed by its SpecId,
' sets the record ID, and has DataFormServices.GetFormData return a BatchStatusEditFormData.
Option Strict On
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.Batch

  '''<summary>
  '''Edit form user control related members.
  '''</summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
   Public NotInheritable Class BatchStatusEditForm

    Private Sub New()
    End Sub

    ''' <summary>
    ''' Shared, read-only form identifier that every load request from this class carries.
    ''' </summary>
    Private Shared ReadOnly _specId As System.Guid

    Public Shared ReadOnly Property SpecId As System.Guid
      Get
        Return _specId
      End Get
    End Property

    Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
      Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function

    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As System.String) As BatchStatusEditFormData
      Dim request As DataFormLoadRequest = BatchStatusEditForm.CreateLoadRequest(provider)
      ' The ID is assigned to the fresh request before delegating, because the request overload
      ' sends it unchanged.
      request.RecordID = recordID
      Return LoadData(provider, request)
    End Function

    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As BatchStatusEditFormData
      Return DataFormServices.GetFormData(Of BatchStatusEditFormData)(provider, request)
    End Function

  End Class

End Namespace

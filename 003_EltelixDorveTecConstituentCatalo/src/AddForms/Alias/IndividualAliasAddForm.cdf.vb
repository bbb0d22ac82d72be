' Gives shared access to one add form spec, which a fixed identifier selects. CreateLoadRequest
' builds a request for it, and both LoadData overloads end in DataFormServices.GetFormData typed
' as IndividualAliasAddFormData. The class keeps no state.
#If Not FORMDV_OMIT_EXTENSIONS Then
Option Strict Off
Option Explicit On

Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy


Namespace AddForms.Alias

  <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class IndividualAliasAddForm

    Private Sub New()
      MyBase.New()
    End Sub

    Public Shared ReadOnly Property SpecId() As System.Guid
      Get
        Return _specId
      End Get
    End Property
    Private Shared ReadOnly _specId As System.Guid = New System.Guid("{dbe010f7-0212-4aa7-a75d-815b736b89bd}")

    Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
      Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function

    ''' <summary>
    ''' Sets ContextRecordID on a fresh request before delegating, so both overloads reach the same
    ''' service call.
    ''' </summary>
    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As IndividualAliasAddFormData
      Dim req As DataFormLoadRequest = CreateLoadRequest(provider)
      req.ContextRecordID = contextRecordId

      Return LoadData(provider, req)
    End Function

    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As IndividualAliasAddFormData
      Return DataFormServices.GetFormData(Of IndividualAliasAddFormData)(provider, request)
    End Function

  End Class

End Namespace
#End If

' Loads the stored values of one edit form for a batch row record from the web service, tied to a
' fixed spec Guid. CreateLoadRequest builds a request for that spec. The string overload of
' LoadData fills in the record ID and passes the request on. The request overload asks
' DataFormServices to return the result as the typed data class.
Imports System
Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.ConstituentBatchRow
   <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
   Public NotInheritable Class ConstituentBatchRowEditForm7
      ''' <summary>
      ''' Private so that the class is used only through its shared members.
      ''' </summary>
      Private Sub New()
      End Sub
      Private Shared ReadOnly _specId As Guid = New Guid("3fc7999b-f312-4c78-9676-5bd6e09bdefa")

      Public Shared ReadOnly Property SpecId() As Guid
         Get
            Return _specId
         End Get
      End Property

      Public Shared Function CreateLoadRequest(provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
         Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
      End Function

      Public Shared Function LoadData(provider As DorveTecWebServiceProvider, recordID As String) As ConstituentBatchRowEditForm7Data
         Dim request As ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
         request.RecordID = recordID

         Return LoadData(provider, request)
      End Function

      Public Shared Function LoadData(provider As DorveTecWebServiceProvider, request As ServiceProxy.DataFormLoadRequest) As ConstituentBatchRowEditForm7Data
         Return DataFormServices.GetFormData(Of ConstituentBatchRowEditForm7Data)(provider, request)
      End Function

   End Class
End Namespace

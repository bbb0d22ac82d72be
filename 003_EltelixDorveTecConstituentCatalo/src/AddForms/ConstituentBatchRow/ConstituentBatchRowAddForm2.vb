' Builds and runs load requests for one data form identified by the shared spec id, and returns
' the result as ConstituentBatchRowAddForm2Data. CreateLoadRequest builds the request from the
' provider and spec id. The context-id overload of LoadData sets ContextRecordID on that request,
' then passes it to the request overload, which fetches through DataFormServices.GetFormData and
' casts the result.
Option Explicit On
Option Strict On

Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.ConstituentBatchRow

   <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
   Public NotInheritable Class ConstituentBatchRowAddForm2

      Public Shared ReadOnly Property SpecId As Guid
         Get
            Return _specId
         End Get
      End Property
      Private Shared ReadOnly _specId As Guid

      ''' <summary>
      ''' The private constructor blocks instances, so callers reach only the Shared members.
      ''' </summary>
      Private Sub New()
      End Sub

      Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
         Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
      End Function

      ''' <summary>
      ''' This overload sets ContextRecordID on a new request, then reuses the request overload, so
      ''' both paths share one fetch.
      ''' </summary>
      Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As ConstituentBatchRowAddForm2Data
         Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
         request.ContextRecordID = contextRecordId

         Return LoadData(provider, request)
      End Function

      Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As ConstituentBatchRowAddForm2Data
         Return DirectCast(DataFormServices.GetFormData(Of ConstituentBatchRowAddForm2Data)(provider, request), ConstituentBatchRowAddForm2Data)
      End Function

   End Class

End Namespace

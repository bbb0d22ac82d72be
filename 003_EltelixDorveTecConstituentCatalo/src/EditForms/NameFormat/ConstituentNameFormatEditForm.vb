' Loads the constituent name format edit form's data. CreateLoadRequest builds a request for the
' form's spec ID. The record-ID LoadData overload sets the record ID on that request and passes it
' to the request overload. The request overload has DataFormServices.GetFormData return a
' ConstituentNameFormatEditFormData.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace EditForms.NameFormat

   <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
   Public NotInheritable Class ConstituentNameFormatEditForm
      Private Shared ReadOnly _specId As System.Guid

      ''' <summary>
      ''' The constructor is private, so the class is used only through its shared members.
      ''' </summary>
      Private Sub New()
         MyBase.New()
      End Sub

      Public Shared ReadOnly Property SpecId() As System.Guid
         Get
            Return _specId
         End Get
      End Property

      Public Shared Function CreateLoadRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
         Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
      End Function

      ''' <summary>
      ''' Builds a fresh request on each call, so no state carries over between loads.
      ''' </summary>
      Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As ConstituentNameFormatEditFormData

         Dim loadRequest As DataFormLoadRequest = CreateLoadRequest(provider)
         loadRequest.RecordID = recordID
         Return LoadData(provider, loadRequest)

      End Function

      Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As ConstituentNameFormatEditFormData
         Return DataFormServices.GetFormData(Of ConstituentNameFormatEditFormData)(provider, request)
      End Function

   End Class

End Namespace

' Loads one view data form's data, identified by a fixed spec GUID, through a web service
' provider. The record-ID overload validates the ID, builds a request for the spec, sets the
' record on it, then hands it to the request overload, which returns typed form data. All members
' are shared, and the private constructor blocks instances.
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.WebAPI

Namespace ViewForms.Constituent
   
   <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
   Public NotInheritable Class RelationshipPageExpressionViewForm
      
      
      'Private backing fields
      '-------------------------
      Private Shared ReadOnly _specId As Guid
      
      
      'Static initialization
      '-------------------------
      Shared Sub New()
            ' Set once here, so every request this class builds targets the same form.
            _specId = New Guid("78A5BEDF-C46B-4d98-95B1-905C56FB44B0")
      End Sub
      
      Private Sub New()
         MyBase.New
      End Sub
      
      
      'Public properties
      '--------------------
      Public Shared ReadOnly Property SpecId() As Guid
         Get
            Return _specId
         End Get
      End Property
      
      
      'Public methods
      '------------------
      Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
         Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
      End Function
      
      Public Overloads Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As RelationshipPageExpressionViewFormData
         ' Validation comes before any request is built.
         DataFormServices.ValidateRecordId(recordId)
         Dim request As DataFormLoadRequest
         request = RelationshipPageExpressionViewForm.CreateRequest(provider)
         ' The record ID is set before the request goes to the other overload.
         request.RecordID = recordId
         Return RelationshipPageExpressionViewForm.LoadData(provider, request)
      End Function
      
      ''' <summary>
      ''' Callers needing other request settings can build one with CreateRequest and call this
      ''' overload directly.
      ''' </summary>
      Public Overloads Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As RelationshipPageExpressionViewFormData
         Return DataFormServices.GetFormData(Of RelationshipPageExpressionViewFormData)(provider, request)
      End Function
      
   End Class
   
End Namespace

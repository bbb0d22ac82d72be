Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace EditForms.CorrespondenceProcess
  ''' <summary>
  ''' Information needed to construct integration client requests for form
  ''' CorrespondenceProcessEditForm3
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class CorrespondenceProcessEditForm3
    ''' <summary>
    ''' Every request built by this class carries this fixed form identifier.
    ''' </summary>
    Private Shared ReadOnly _specId As System.Guid = New System.Guid("{8451bc1f-6c57-44c8-b442-8c1a3dcb45ea}")
    
    ''' <summary>
    ''' Private so the class, which has only shared members, is never instantiated.
    ''' </summary>
    Private Sub New()
    End Sub
    
    ''' <summary>
    ''' Returns SpecId of CorrespondenceProcessEditForm3 form
    ''' </summary>
    Public Shared ReadOnly Property SpecId() As System.Guid
      Get
        Return _specId
      End Get
    End Property
    
    ''' <summary>
    ''' Creates DataFormLoadRequest for form CorrespondenceProcessEditForm3
    ''' </summary>
    Public Shared Function CreateLoadRequest(provider As DorveTecWebServiceProvider) As DataFormLoadRequest
      Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function
    
    ''' <summary>
    ''' Loads form CorrespondenceProcessEditForm3 using the integration API
    ''' </summary>
    Public Shared Function LoadData(provider As DorveTecWebServiceProvider, recordID As String) As CorrespondenceProcessEditForm3Data
      Dim request As DataFormLoadRequest = CreateLoadRequest(provider)
      ' The record ID is copied onto the request unchecked, so whatever the caller passes,
      ' including Nothing or an empty string, is what the service receives.
      request.RecordID = recordID
      Return LoadData(provider, request)
    End Function
    
    ''' <summary>
    ''' Loads form CorrespondenceProcessEditForm3 using the integration API
    ''' </summary>
    Public Shared Function LoadData(provider As DorveTecWebServiceProvider, request As DataFormLoadRequest) As CorrespondenceProcessEditForm3Data
      ' The request is sent as given; nothing here checks that its spec ID is this form's.
      Return DataFormServices.GetFormData(Of CorrespondenceProcessEditForm3Data)(provider, request)
    End Function
  End Class
End Namespace

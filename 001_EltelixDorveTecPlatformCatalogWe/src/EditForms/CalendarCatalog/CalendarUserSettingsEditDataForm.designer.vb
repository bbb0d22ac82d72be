Namespace EditForms.CalendarCatalog

  '''<Summary>
  ''' Generated class to aid in communication with specs that are of type
  ''' 'EditForm'. This class is useful for calling the server-based specs
  ''' from your own custom client-based code.
  '''</Summary>
  <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class CalendarUserSettingsEditDataForm

    Private Sub New()
    End Sub

    ''' <Summary>
    ''' The specId that uniquely identifies the 'CalendarUserSettingsEditDataForm' spec.
    ''' </Summary>
    Public Shared ReadOnly Property SpecId() As System.Guid
    Get
      Return _specId
    End Get
    End Property
    Private Shared ReadOnly _specId As System.Guid

    ''' <summary>
    ''' Creates a request object that can be used to retrieve the form's data 
    ''' </summary>
    ''' <param name="provider">The <see cref="Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider"/> that is used to talk to the server.</param>
    Public Shared Function CreateLoadRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
      Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function

    ''' <param name="provider">The <see cref="Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider"/> that is used to talk to the server.</param>
    Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As System.String) As CalendarUserSettingsEditDataFormData
      '' Create a DataFormLoadRequest for this form's spec
      Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CalendarUserSettingsEditDataForm.CreateLoadRequest(provider)

      request.RecordID = recordID

      Return LoadData(provider, request)

    End Function

    ''' <param name="provider">The <see cref="Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider"/> that is used to talk to the server.</param>
    ''' <param name="request">A <see cref="Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest"/> that contains the necessary values for a form load.</param>
    Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As CalendarUserSettingsEditDataFormData
      Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of CalendarUserSettingsEditDataFormData)(provider, request)
    End Function

  End Class
End Namespace

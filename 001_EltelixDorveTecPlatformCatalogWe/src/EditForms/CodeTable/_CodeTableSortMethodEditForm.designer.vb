Namespace EditForms.CodeTable

  '''<Summary>
  ''' Provides enumeration of the choices from constant enums. The values are intended to be used 
  ''' to populate the properties of in-memory form data items when doing a save action.
  '''</Summary>
  Public NotInheritable Class CodeTableSortMethodEditFormCodes

    Private Sub New()
    End Sub

      '''<Summary>
      ''' Gets the descriptions of the choices in the constant enum called 'SORTMETHODVALUES'
      '''</Summary>
      Public Shared Function SORTMETHODVALUES_GetList() As System.String()
        Return New System.String() {"Alpha", "User-defined"}
      End Function

      '''<Summary>
      ''' Gets the id that corresponds to the description of a choice in the constant enum called 'SORTMETHODVALUES'
      '''</Summary>
      Public Shared Function SORTMETHODVALUES_GetId(ByVal description As String) As CodeTableSortMethodEditFormData.SORTMETHODVALUES
        Select Case description
          Case "Alpha" : Return CodeTableSortMethodEditFormData.SORTMETHODVALUES.Alpha
          Case "User-defined" : Return CodeTableSortMethodEditFormData.SORTMETHODVALUES.UserDefined
          Case Else : Throw New System.ArgumentOutOfRangeException("description")
        End Select
      End Function

      '''<Summary>
      ''' Gets the description of the choice that corresponds to the specified id in the constant enum called 'SORTMETHODVALUES'
      '''</Summary>
      Public Shared Function SORTMETHODVALUES_GetDescription(ByVal id As CodeTableSortMethodEditFormData.SORTMETHODVALUES) As String
        Select Case id
          Case CodeTableSortMethodEditFormData.SORTMETHODVALUES.Alpha : Return "Alpha"
          Case CodeTableSortMethodEditFormData.SORTMETHODVALUES.UserDefined : Return "User-defined"
          Case Else : Return System.String.Empty
        End Select
      End Function

  End Class

  '''<Summary>
  ''' Generated class to aid in communication with specs that are of type
  ''' 'EditForm'. This class is useful for calling the server-based specs
  ''' from your own custom client-based code.
  '''</Summary>
  <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class CodeTableSortMethodEditForm

    Private Sub New()
    End Sub

    ''' <Summary>
    ''' The specId that uniquely identifies the 'CodeTableSortMethodEditForm' spec.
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
    Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As System.String) As CodeTableSortMethodEditFormData
      '' Create a DataFormLoadRequest for this form's spec
      Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CodeTableSortMethodEditForm.CreateLoadRequest(provider)

      request.RecordID = recordID

      Return LoadData(provider, request)

    End Function

    ''' <param name="provider">The <see cref="Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider"/> that is used to talk to the server.</param>
    ''' <param name="request">A <see cref="Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest"/> that contains the necessary values for a form load.</param>
    Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As CodeTableSortMethodEditFormData
      Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of CodeTableSortMethodEditFormData)(provider, request)
    End Function

  End Class
End Namespace

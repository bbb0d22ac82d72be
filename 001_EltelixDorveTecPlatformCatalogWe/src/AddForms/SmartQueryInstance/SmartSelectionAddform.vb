Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.SmartQueryInstance
  ''' <summary>
  ''' Shared helper that maps the selection-type and security-level codes to and from their display
  ''' text. The private constructor stops instances from being created.
  ''' </summary>
  Public NotInheritable Class SmartQueryInstanceAddDataFormCodes
    Private Sub New()
    End Sub
    ''' <summary>
    ''' Return all of the descriptions
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function SELECTION_TYPEVALUES_GetList() As String()
      ' These strings must match the Case labels in SELECTION_TYPEVALUES_GetId and
      ' SELECTION_TYPEVALUES_GetDescription exactly, or a listed description will not round-trip.
      Dim results As String() = {"Create a dynamic selection", _
                                 "Create a static selection"}
      Return results
    End Function
    ''' <summary>
    ''' Get the id given a description.  Will throw an exception if the description isn't valid
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function SELECTION_TYPEVALUES_GetId(ByVal description As String) As SmartQueryInstanceAddDataFormData.SELECTION_TYPEVALUES
      ' Any text not listed here, Nothing included, throws ArgumentOutOfRangeException naming the
      ' description parameter.
      Select Case description
        Case "Create a dynamic selection" : Return SmartQueryInstanceAddDataFormData.SELECTION_TYPEVALUES.Create_A_Dynamic_Selection
        Case "Create a static selection" : Return SmartQueryInstanceAddDataFormData.SELECTION_TYPEVALUES.Create_A_Static_Selection
        Case Else : Throw New ArgumentOutOfRangeException("description")
      End Select
    End Function
    ''' <summary>
    ''' Get the description given an id
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function SELECTION_TYPEVALUES_GetDescription(ByVal id As SmartQueryInstanceAddDataFormData.SELECTION_TYPEVALUES) As String
      Select Case id
        Case SmartQueryInstanceAddDataFormData.SELECTION_TYPEVALUES.Create_A_Dynamic_Selection : Return "Create a dynamic selection"
        Case SmartQueryInstanceAddDataFormData.SELECTION_TYPEVALUES.Create_A_Static_Selection : Return "Create a static selection"
        ' An enum value with no case here returns an empty string instead of throwing, unlike the
        ' GetId direction.
        Case Else : Return String.Empty
      End Select
    End Function
    ''' <summary>
    ''' Return all of the descriptions
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function SECURITYLEVELVALUES_GetList() As String()
      ' These strings must match the Case labels in SECURITYLEVELVALUES_GetId and
      ' SECURITYLEVELVALUES_GetDescription exactly.
      Dim results As String() = {"All roles", _
                                 "Selected roles"}
      Return results
    End Function
    ''' <summary>
    ''' Get the id given a description.  Will throw an exception if the description isn't valid
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function SECURITYLEVELVALUES_GetId(ByVal description As String) As SmartQueryInstanceAddDataFormData.SECURITYLEVELVALUES
      Select Case description
        Case "All roles" : Return SmartQueryInstanceAddDataFormData.SECURITYLEVELVALUES.All_Roles
        Case "Selected roles" : Return SmartQueryInstanceAddDataFormData.SECURITYLEVELVALUES.Selected_Roles
        ' Any other text, Nothing included, throws rather than falling back to a default level.
        Case Else : Throw New ArgumentOutOfRangeException("description")
      End Select
    End Function
    ''' <summary>
    ''' Get the description given an id
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function SECURITYLEVELVALUES_GetDescription(ByVal id As SmartQueryInstanceAddDataFormData.SECURITYLEVELVALUES) As String
      Select Case id
        Case SmartQueryInstanceAddDataFormData.SECURITYLEVELVALUES.All_Roles : Return "All roles"
        Case SmartQueryInstanceAddDataFormData.SECURITYLEVELVALUES.Selected_Roles : Return "Selected roles"
        ' An unmapped level gives an empty string, so callers cannot tell it apart from a blank
        ' description.
        Case Else : Return String.Empty
      End Select
    End Function
  End Class 'SmartQueryInstanceAddDataFormCodes
End Namespace

Namespace AddForms.SmartQueryInstance

  ''' <summary>
  ''' Strongly-typed data form class.
  ''' </summary>
  <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class SmartQueryInstanceAddDataForm

    ''' <summary>
    ''' This fixed id selects the form spec on the server. Changing it makes every load request
    ''' target a different form.
    ''' </summary>
    Private Shared ReadOnly _specId As Guid = New Guid("{c471957a-9394-4b85-a9ac-b9d61c8d9a56}")

    ''' <summary>The DataFormID from QueryDataForm's Id property</summary>
    Public Shared ReadOnly Property SpecId() As Guid
      Get
        Return _specId
      End Get
    End Property

    ''' <summary>
    ''' Only shared members are used, so instances are not allowed.
    ''' </summary>
    Private Sub New()
      MyBase.New()
    End Sub

    ''' <summary>
    ''' Creates a new loadrequest that can be passed to LoadData(provider, request)
    ''' </summary>
    Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As WebAPI.ServiceProxy.DataFormLoadRequest
      Return WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function

    ''' <summary>
    ''' This is the default LoadData that loads the form based a recordId.  The record Id is used to lookup the record
    ''' to use with a parameter.  This parameter is specified when loading a form for a record.
    ''' </summary>
    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As SmartQueryInstanceAddDataFormData
      Dim request As WebAPI.ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
      ' The context record must be set on the request before it is sent, because the shared
      ' LoadData overload sends the request as it is.
      request.ContextRecordID = contextRecordId
      Return LoadData(provider, request)
    End Function

    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As WebAPI.ServiceProxy.DataFormLoadRequest) As SmartQueryInstanceAddDataFormData
      ' The reply is deserialized into the typed data class named in the generic argument.
      Return WebAPI.DataFormServices.GetFormData(Of SmartQueryInstanceAddDataFormData)(provider, request)
    End Function

  End Class 'SmartQueryInstanceAddDataForm

End Namespace

' Maps the constituent-type and gender codes of ConstituentUpdateBatchRowCommitAddFormData to and
' from display text, and provides the static loader for that form's data. For each code set,
' GetList returns the descriptions in an array indexed by code, GetId turns a description back
' into its code, and GetDescription turns a code into its description. The three functions repeat
' the same strings, so changing a label means changing it in all three.
' ConstituentUpdateBatchRowCommitAddForm builds a load request from its shared spec id and fetches
' the typed form data through DataFormServices.
Namespace AddForms.Constituent

  ''' <summary>
  ''' Holds only Shared lookup functions; the private constructor prevents instances.
  ''' </summary>
  Public NotInheritable Class ConstituentUpdateBatchRowCommitAddFormCodes
    Private Sub New()
      MyBase.New
    End Sub

    ''' <summary>
    ''' New String(3) makes four slots, indices 0 to 3, and each description goes into the slot
    ''' numbered by its code, so list(code) gives the text for that code. A code outside 0 to 3
    ''' would raise IndexOutOfRangeException here.
    ''' </summary>
    Public Shared Function CONSTITUENTTYPECODEVALUES_GetList() As String()
      Dim list As String() = New String(3) {}
      list(ConstituentUpdateBatchRowCommitAddFormData.CONSTITUENTTYPECODEVALUES.Individual) = "Individual"
      list(ConstituentUpdateBatchRowCommitAddFormData.CONSTITUENTTYPECODEVALUES.Organization) = "Organization"
      list(ConstituentUpdateBatchRowCommitAddFormData.CONSTITUENTTYPECODEVALUES.Household) = "Household"
      list(ConstituentUpdateBatchRowCommitAddFormData.CONSTITUENTTYPECODEVALUES.Constituent_Group) = "Constituent group"
      Return list
    End Function

    ''' <summary>
    ''' Inverse of GetList and GetDescription, matching the exact description text under the default
    ''' binary comparison. For example, "Constituent group" with a lowercase g and a space gives
    ''' Constituent_Group, while "Constituent Group" or Nothing falls to Case Else and throws
    ''' ArgumentOutOfRangeException.
    ''' </summary>
    Public Shared Function CONSTITUENTTYPECODEVALUES_GetId(ByVal description As String) As ConstituentUpdateBatchRowCommitAddFormData.CONSTITUENTTYPECODEVALUES
      Select description
        Case "Individual"
          Return ConstituentUpdateBatchRowCommitAddFormData.CONSTITUENTTYPECODEVALUES.Individual
        Case "Organization"
          Return ConstituentUpdateBatchRowCommitAddFormData.CONSTITUENTTYPECODEVALUES.Organization
        Case "Household"
          Return ConstituentUpdateBatchRowCommitAddFormData.CONSTITUENTTYPECODEVALUES.Household
        Case "Constituent group"
          Return ConstituentUpdateBatchRowCommitAddFormData.CONSTITUENTTYPECODEVALUES.Constituent_Group
        Case Else
          Throw New System.ArgumentOutOfRangeException("description")
      End Select
    End Function

    ''' <summary>
    ''' Unlike GetId, an unmatched code does not throw but returns String.Empty, so a code cast from
    ''' an unexpected number yields blank text.
    ''' </summary>
    Public Shared Function CONSTITUENTTYPECODEVALUES_GetDescription(ByVal id As ConstituentUpdateBatchRowCommitAddFormData.CONSTITUENTTYPECODEVALUES) As String
      Select Case id
        Case ConstituentUpdateBatchRowCommitAddFormData.CONSTITUENTTYPECODEVALUES.Individual
          Return "Individual"
        Case ConstituentUpdateBatchRowCommitAddFormData.CONSTITUENTTYPECODEVALUES.Organization
          Return "Organization"
        Case ConstituentUpdateBatchRowCommitAddFormData.CONSTITUENTTYPECODEVALUES.Household
          Return "Household"
        Case ConstituentUpdateBatchRowCommitAddFormData.CONSTITUENTTYPECODEVALUES.Constituent_Group
          Return "Constituent group"
        Case Else
          Return String.Empty
      End Select
    End Function

    ''' <summary>
    ''' Three slots, indices 0 to 2, each filled at the position of its gender code's numeric value.
    ''' </summary>
    Public Shared Function GENDERCODEVALUES_GetList() As String()
      Dim list As String() = New String(2) {}
      list(ConstituentUpdateBatchRowCommitAddFormData.GENDERCODEVALUES.Unknown) = "Unknown"
      list(ConstituentUpdateBatchRowCommitAddFormData.GENDERCODEVALUES.Male) = "Male"
      list(ConstituentUpdateBatchRowCommitAddFormData.GENDERCODEVALUES.Female) = "Female"
      Return list
    End Function

    ''' <summary>
    ''' Uses the same exact-match rule as CONSTITUENTTYPECODEVALUES_GetId: "Female" gives Female,
    ''' and any other text throws ArgumentOutOfRangeException.
    ''' </summary>
    Public Shared Function GENDERCODEVALUES_GetId(ByVal description As String) As ConstituentUpdateBatchRowCommitAddFormData.GENDERCODEVALUES
      Select description
        Case "Unknown"
          Return ConstituentUpdateBatchRowCommitAddFormData.GENDERCODEVALUES.Unknown
        Case "Male"
          Return ConstituentUpdateBatchRowCommitAddFormData.GENDERCODEVALUES.Male
        Case "Female"
          Return ConstituentUpdateBatchRowCommitAddFormData.GENDERCODEVALUES.Female
        Case Else
          Throw New System.ArgumentOutOfRangeException("description")
      End Select
    End Function

    ''' <summary>
    ''' Returns String.Empty for any value outside the three named codes.
    ''' </summary>
    Public Shared Function GENDERCODEVALUES_GetDescription(ByVal id As ConstituentUpdateBatchRowCommitAddFormData.GENDERCODEVALUES) As String
      Select Case id
        Case ConstituentUpdateBatchRowCommitAddFormData.GENDERCODEVALUES.Unknown
          Return "Unknown"
        Case ConstituentUpdateBatchRowCommitAddFormData.GENDERCODEVALUES.Male
          Return "Male"
        Case ConstituentUpdateBatchRowCommitAddFormData.GENDERCODEVALUES.Female
          Return "Female"
        Case Else
          Return String.Empty
      End Select
    End Function

    ''' <summary>
    ''' Spouse gender has the same three labels but its own enum type, so every lookup in this group
    ''' takes and returns SPOUSE_GENDERCODEVALUES rather than GENDERCODEVALUES.
    ''' </summary>
    Public Shared Function SPOUSE_GENDERCODEVALUES_GetList() As String()
      Dim list As String() = New String(2) {}
      list(ConstituentUpdateBatchRowCommitAddFormData.SPOUSE_GENDERCODEVALUES.Unknown) = "Unknown"
      list(ConstituentUpdateBatchRowCommitAddFormData.SPOUSE_GENDERCODEVALUES.Male) = "Male"
      list(ConstituentUpdateBatchRowCommitAddFormData.SPOUSE_GENDERCODEVALUES.Female) = "Female"
      Return list
    End Function

    ''' <summary>
    ''' Maps "Unknown", "Male" and "Female" to the spouse codes; any other text throws.
    ''' </summary>
    Public Shared Function SPOUSE_GENDERCODEVALUES_GetId(ByVal description As String) As ConstituentUpdateBatchRowCommitAddFormData.SPOUSE_GENDERCODEVALUES
      Select description
        Case "Unknown"
          Return ConstituentUpdateBatchRowCommitAddFormData.SPOUSE_GENDERCODEVALUES.Unknown
        Case "Male"
          Return ConstituentUpdateBatchRowCommitAddFormData.SPOUSE_GENDERCODEVALUES.Male
        Case "Female"
          Return ConstituentUpdateBatchRowCommitAddFormData.SPOUSE_GENDERCODEVALUES.Female
        Case Else
          Throw New System.ArgumentOutOfRangeException("description")
      End Select
    End Function

    ''' <summary>
    ''' Falls back to String.Empty, like the other GetDescription functions.
    ''' </summary>
    Public Shared Function SPOUSE_GENDERCODEVALUES_GetDescription(ByVal id As ConstituentUpdateBatchRowCommitAddFormData.SPOUSE_GENDERCODEVALUES) As String
      Select Case id
        Case ConstituentUpdateBatchRowCommitAddFormData.SPOUSE_GENDERCODEVALUES.Unknown
          Return "Unknown"
        Case ConstituentUpdateBatchRowCommitAddFormData.SPOUSE_GENDERCODEVALUES.Male
          Return "Male"
        Case ConstituentUpdateBatchRowCommitAddFormData.SPOUSE_GENDERCODEVALUES.Female
          Return "Female"
        Case Else
          Return String.Empty
      End Select
    End Function
  End Class

  <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")>
  Public NotInheritable Class ConstituentUpdateBatchRowCommitAddForm
    ''' <summary>
    ''' The private constructor prevents instances; only the Shared members are used.
    ''' </summary>
    Private Sub New()
      MyBase.New
    End Sub

    Private Shared ReadOnly _specId As System.Guid


    ''' <summary>
    ''' CreateLoadRequest passes this same id into every request it builds.
    ''' </summary>
    Public Shared ReadOnly Property SpecId() As System.Guid
      Get
        Return _specId
      End Get
    End Property


    ''' <summary>
    ''' Creates a load request for this form through DataFormServices, keyed by the shared spec id.
    ''' </summary>
    Public Shared Function CreateLoadRequest(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
      Return Global.Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function


    ''' <summary>
    ''' Builds the default request and delegates to the two-argument overload.
    ''' </summary>
    Public Shared Function LoadData(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As ConstituentUpdateBatchRowCommitAddFormData
      Dim request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
      Return LoadData(provider, request)
    End Function


    ''' <summary>
    ''' Lets the caller pass a prepared request; GetFormData sends it and returns a
    ''' ConstituentUpdateBatchRowCommitAddFormData.
    ''' </summary>
    Public Shared Function LoadData(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As ConstituentUpdateBatchRowCommitAddFormData
      Return Global.Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of ConstituentUpdateBatchRowCommitAddFormData)(provider, request)
    End Function
  End Class

End Namespace

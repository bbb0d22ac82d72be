' Converts between display text and enum values for two code fields of an education individual
' record add form, and loads that form's data from the web service. The GetList functions supply
' the choices a caller can show. GetId turns a chosen string into its enum value, and
' GetDescription turns the enum value back into text. LoadData builds a load request keyed by the
' form's spec id and fetches typed form data through the data form services.
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace AddForms.Constituent
  ''' <summary>
  ''' Has only shared members, and the private constructor stops anyone from creating an instance.
  ''' </summary>
  Public NotInheritable Class EducationIndividualRecordAddDataFormCodes

    Private Sub New()
    End Sub

    ' NOTE: Original DB Code Category GENDER: Gender
    Public Shared Function GENDERCODEVALUES_GetList() As String()
      ' Each entry here matches a GetId case, so every list item converts to an enum value and
      ' back to the same text.
      Return New String() {"Unknown", "Male", "Female"}
    End Function

    ''' <summary>
    ''' The text must match one list entry, and any other value, including Nothing, throws
    ''' ArgumentOutOfRangeException naming the parameter.
    ''' </summary>
    Public Shared Function GENDERCODEVALUES_GetId(ByVal description As String) As EducationIndividualRecordAddDataFormData.GENDERCODEVALUES
      Select Case description
        Case "Unknown"
          Return EducationIndividualRecordAddDataFormData.GENDERCODEVALUES.Unknown
        Case "Male"
          Return EducationIndividualRecordAddDataFormData.GENDERCODEVALUES.Male
        Case "Female"
          Return EducationIndividualRecordAddDataFormData.GENDERCODEVALUES.Female
        Case Else
          Throw New ArgumentOutOfRangeException("description")
      End Select
    End Function

    ''' <summary>
    ''' An enum value outside the three named members skips every case and returns an empty string,
    ''' whereas GetId throws on bad input.
    ''' </summary>
    Public Shared Function GENDERCODEVALUES_GetDescription(ByVal id As EducationIndividualRecordAddDataFormData.GENDERCODEVALUES) As String
      Select Case id
        Case EducationIndividualRecordAddDataFormData.GENDERCODEVALUES.Unknown
          Return "Unknown"
        Case EducationIndividualRecordAddDataFormData.GENDERCODEVALUES.Male
          Return "Male"
        Case EducationIndividualRecordAddDataFormData.GENDERCODEVALUES.Female
          Return "Female"
      End Select
      Return String.Empty
    End Function

    ' NOTE: Original DB Code Category SPOUSE_GENDER: Spouse Gender
    Public Shared Function SPOUSE_GENDERCODEVALUES_GetList() As String()
      ' These are the same three entries as the gender list but map to a separate enum, so a
      ' change to one list does not carry over to the other.
      Return New String() {"Unknown", "Male", "Female"}
    End Function

    ''' <summary>
    ''' Follows the same exact-match rule as GENDERCODEVALUES_GetId and throws on any other text.
    ''' </summary>
    Public Shared Function SPOUSE_GENDERCODEVALUES_GetId(ByVal description As String) As EducationIndividualRecordAddDataFormData.SPOUSE_GENDERCODEVALUES
      Select Case description
        Case "Unknown"
          Return EducationIndividualRecordAddDataFormData.SPOUSE_GENDERCODEVALUES.Unknown
        Case "Male"
          Return EducationIndividualRecordAddDataFormData.SPOUSE_GENDERCODEVALUES.Male
        Case "Female"
          Return EducationIndividualRecordAddDataFormData.SPOUSE_GENDERCODEVALUES.Female
        Case Else
          Throw New ArgumentOutOfRangeException("description")
      End Select
    End Function

    ''' <summary>
    ''' An unnamed enum value skips every case and returns an empty string, just as the gender
    ''' version does.
    ''' </summary>
    Public Shared Function SPOUSE_GENDERCODEVALUES_GetDescription(ByVal id As EducationIndividualRecordAddDataFormData.SPOUSE_GENDERCODEVALUES) As String
      Select Case id
        Case EducationIndividualRecordAddDataFormData.SPOUSE_GENDERCODEVALUES.Unknown
          Return "Unknown"
        Case EducationIndividualRecordAddDataFormData.SPOUSE_GENDERCODEVALUES.Male
          Return "Male"
        Case EducationIndividualRecordAddDataFormData.SPOUSE_GENDERCODEVALUES.Female
          Return "Female"
      End Select
      Return String.Empty
    End Function

  End Class

  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class EducationIndividualRecordAddDataForm

    Private Shared ReadOnly _specId As Guid


    Private Sub New()
    End Sub

    Public Shared ReadOnly Property SpecId() As Guid
      Get
        Return _specId
      End Get
    End Property

    ''' <summary>
    ''' The request carries the spec id, which tells the service which form's data to load.
    ''' </summary>
    Public Shared Function CreateLoadRequest(ByVal provider As WebAPI.DorveTecWebServiceProvider) As DataFormLoadRequest
      Return WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function

    ''' <summary>
    ''' Builds the default request and passes it to the two-argument overload.
    ''' </summary>
    Public Shared Function LoadData(ByVal provider As WebAPI.DorveTecWebServiceProvider) As EducationIndividualRecordAddDataFormData
      Dim request As DataFormLoadRequest = CreateLoadRequest(provider)
      Return EducationIndividualRecordAddDataForm.LoadData(provider, request)
    End Function

    ''' <summary>
    ''' Lets a caller adjust the request before sending it, and the service's reply comes back as
    ''' typed form data.
    ''' </summary>
    Public Shared Function LoadData(ByVal provider As WebAPI.DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As EducationIndividualRecordAddDataFormData
      Return WebAPI.DataFormServices.GetFormData(Of EducationIndividualRecordAddDataFormData)(provider, request)
    End Function

  End Class
End Namespace

' Gives typed access to the constituent data review phone add form. The codes class maps the
' origin code enumeration to and from its display text. The form class holds the spec id and loads
' data through DataFormServices: LoadData with a context record id builds a request from the spec
' id, sets the record on it, and passes it to the request overload, which returns the typed form
' data.
Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.Phone

Public NotInheritable Class ConstituentDataReviewPhoneAddDataFormCodes

  Private Sub New()
  End Sub

  ''' <summary>
  ''' Returns the two descriptions in enumeration order. The array is declared with upper bound 1,
  ''' which gives two slots.
  ''' </summary>
  Public Shared Function ORIGINCODEVALUES_GetList() As String()
    Dim ret(1) As String
    ret(0) = "User"
    ret(1) = "Web Forms"
    Return ret
  End Function

  ''' <summary>
  ''' Inverse of ORIGINCODEVALUES_GetDescription. Any text other than the two listed descriptions
  ''' throws ArgumentOutOfRangeException naming description.
  ''' </summary>
  Public Shared Function ORIGINCODEVALUES_GetId(description As String) As ConstituentDataReviewPhoneAddDataFormData.ORIGINCODEVALUES
    Select Case description
      Case "User"
        Return ConstituentDataReviewPhoneAddDataFormData.ORIGINCODEVALUES.User
      Case "Web Forms"
        Return ConstituentDataReviewPhoneAddDataFormData.ORIGINCODEVALUES.Web_Forms
      Case Else
        Throw New ArgumentOutOfRangeException("description")
    End Select
  End Function

  ''' <summary>
  ''' An unknown enumeration value gives an empty string rather than an exception, unlike the
  ''' reverse lookup.
  ''' </summary>
  Public Shared Function ORIGINCODEVALUES_GetDescription(id As ConstituentDataReviewPhoneAddDataFormData.ORIGINCODEVALUES) As String
    Select Case id
      Case ConstituentDataReviewPhoneAddDataFormData.ORIGINCODEVALUES.User
        Return "User"
      Case ConstituentDataReviewPhoneAddDataFormData.ORIGINCODEVALUES.Web_Forms
        Return "Web Forms"
      Case Else
        Return String.Empty
    End Select
  End Function

End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
Public NotInheritable Class ConstituentDataReviewPhoneAddDataForm

  Private Shared ReadOnly _specId As Guid = New Guid("20355B8C-6BAB-48b5-96AE-E869A4A5BCB5")

  Private Sub New()
  End Sub

  Public Shared ReadOnly Property SpecId As Guid
    Get
      Return _specId
    End Get
  End Property

  Public Shared Function CreateLoadRequest(provider As DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
    Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
  End Function

  Public Shared Function LoadData(provider As DorveTecWebServiceProvider, contextRecordId As String) As ConstituentDataReviewPhoneAddDataFormData
    Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = ConstituentDataReviewPhoneAddDataForm.CreateLoadRequest(provider)
    ' The context record id is attached before delegating, so both overloads end in the same
    ' GetFormData call.
    request.ContextRecordID = contextRecordId
    Return ConstituentDataReviewPhoneAddDataForm.LoadData(provider, request)
  End Function

  Public Shared Function LoadData(provider As DorveTecWebServiceProvider, request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As ConstituentDataReviewPhoneAddDataFormData
    Return DataFormServices.GetFormData(Of ConstituentDataReviewPhoneAddDataFormData)(provider, request)
  End Function

End Class

End Namespace

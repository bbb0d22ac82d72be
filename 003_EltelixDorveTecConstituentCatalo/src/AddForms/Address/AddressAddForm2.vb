' Translates the two origin-code choices between their display text and enum values, and loads
' this form's data through the web service provider using a fixed spec GUID. CreateLoadRequest
' tags a new request with that GUID. The contextRecordId overload of LoadData builds such a
' request, sets its context record and passes it to the request overload. That overload makes the
' single GetFormData call, which returns a typed AddressAddForm2Data.
Namespace AddForms.Address
''' <summary>
''' Provides constants, enum definitions, and methods used for interacting with the "Eltelix.DorveTec.Constituent.Address.AddForm2" data form.
''' </summary>
Public NotInheritable Class AddressAddForm2Codes

    Private Sub New()
    End Sub

  Public Shared Function ORIGINCODEVALUES_GetList() As String()
        ' An upper bound of 1 gives two slots: "User", then "Web Forms", the same two texts that
        ' GetId accepts.
        Dim names(1) As String
    names(0) = "User"
    names(1) = "Web Forms"
    Return names
  End Function

  ''' <summary>
  ''' The inverse of GetDescription: any text other than the two listed, including Nothing or an
  ''' empty string, throws rather than falling back to a default member.
  ''' </summary>
  Public Shared Function ORIGINCODEVALUES_GetId(ByVal description As String) As AddressAddForm2Data.ORIGINCODEVALUES
    Select Case description
        Case "User"
            Return AddressAddForm2Data.ORIGINCODEVALUES.User
        Case "Web Forms"
            Return AddressAddForm2Data.ORIGINCODEVALUES.Web_Forms
    Case Else
      Throw New ArgumentOutOfRangeException("description")
    End Select
  End Function

  ''' <summary>
  ''' A value outside the two members, such as an integer cast to the enum, yields an empty string
  ''' instead of throwing.
  ''' </summary>
  Public Shared Function ORIGINCODEVALUES_GetDescription(ByVal id As AddressAddForm2Data.ORIGINCODEVALUES) As String
    Select Case id
        Case AddressAddForm2Data.ORIGINCODEVALUES.User
            Return "User"
        Case AddressAddForm2Data.ORIGINCODEVALUES.Web_Forms
            Return "Web Forms"
    Case Else
      Return [String].Empty
    End Select
  End Function

End Class

''' <summary>
''' Provides methods for creating a data form load request or loading the data associated with the datalet data form (Eltelix.DorveTec.Constituent.Address.AddForm2).
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class AddressAddForm2

  Private Sub New()
  End Sub

  ''' <summary>
  ''' Identifies this form to the service, and CreateLoadRequest attaches it to every request it
  ''' builds.
  ''' </summary>
  Private Shared ReadOnly _specId As Guid = New Guid("88a8e04b-dc80-4c22-a3b2-0d40dcdd3f97") 'Eltelix.DorveTec.Constituent.Address.AddForm2 

  Public Shared ReadOnly Property SpecId() As System.Guid
    Get
      Return _specId
    End Get
  End Property

  Public Shared Function CreateLoadRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
    Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
  End Function

  ''' <summary>
  ''' Overload for callers that have only a record id: it creates the request, fills in the context
  ''' record to load for, and then defers to the request overload.
  ''' </summary>
  Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As AddressAddForm2Data
    Dim req As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
    req.ContextRecordID = contextRecordId
    Return LoadData(provider, req)
  End Function

  Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As AddressAddForm2Data
    Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of AddressAddForm2Data)(provider, request)
  End Function

End Class

End Namespace

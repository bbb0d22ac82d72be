' Maps the two origin code descriptions to and from the ORIGINCODEVALUES enumeration, and loads
' this data review address form from the web API. Both classes are used only through shared
' members because their constructors are private. Loading either takes a prepared request or
' builds one from SpecId and a record id.
Option Strict On
Option Explicit On

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.XmlTypes.DataLists
Namespace EditForms.Address




  Public NotInheritable Class ConstituentDataReviewAddressEditDataFormCodes

    Private Sub New()
      'intentionally empty to avoid this class being constructed outside of the shared
      'functions of this class.
    End Sub

    ''' <summary>
    ''' New String(1) allocates two slots, because VB gives the upper bound; the order is User, then
    ''' Web Forms.
    ''' </summary>
    Public Overloads Shared Function ORIGINCODEVALUES_GetList() As String()
      Dim values As String() = New String(1) {}
      values(0) = "User"
      values(1) = "Web Forms"
      Return values
    End Function

    ''' <summary>
    ''' Returns the enum value for either of the two descriptions from ORIGINCODEVALUES_GetList.
    ''' Anything else, Nothing included, throws ArgumentOutOfRangeException naming the description
    ''' parameter.
    ''' </summary>
    Public Overloads Shared Function ORIGINCODEVALUES_GetId(description As String) As ConstituentDataReviewAddressEditDataFormData.ORIGINCODEVALUES


      Select Case description
        Case "User"
          Return ConstituentDataReviewAddressEditDataFormData.ORIGINCODEVALUES.User
        Case "Web Forms"
          Return ConstituentDataReviewAddressEditDataFormData.ORIGINCODEVALUES.Web_Forms
        Case Else
          Throw New ArgumentOutOfRangeException("description")
      End Select
    End Function

    ''' <summary>
    ''' Unlike GetId this never throws: an enum value that is neither member, which a cast from an
    ''' integer can produce, yields String.Empty.
    ''' </summary>
    Public Overloads Shared Function ORIGINCODEVALUES_GetDescription(id As ConstituentDataReviewAddressEditDataFormData.ORIGINCODEVALUES) As String


      Select Case id
        Case ConstituentDataReviewAddressEditDataFormData.ORIGINCODEVALUES.User
          Return "User"
        Case ConstituentDataReviewAddressEditDataFormData.ORIGINCODEVALUES.Web_Forms
          Return "Web Forms"
        Case Else
          Return String.Empty
      End Select
    End Function

  End Class


  <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
  Public NotInheritable Class ConstituentDataReviewAddressEditDataForm

    Private Sub New()
    End Sub

    ''' <summary>
    ''' ID of the data form.
    ''' </summary>
    Public Shared ReadOnly Property SpecId() As Guid
      Get
        Return _specId
      End Get
    End Property
    ''' <summary>
    ''' Shared read-only id passed to each load request built here; SpecId exposes the same value.
    ''' </summary>
    Private Shared ReadOnly _specId As Guid

    ''' <summary>
    ''' Creates a data form load request to load the data form.
    ''' </summary>
    Public Shared Function CreateLoadRequest(provider As DorveTecWebServiceProvider) As DataFormLoadRequest
      Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function

    ''' <summary>
    ''' Builds a request for this form, sets its record id, and passes it to the request overload,
    ''' so both overloads load through GetFormData.
    ''' </summary>
    Public Shared Function LoadData(provider As DorveTecWebServiceProvider, recordID As String) As ConstituentDataReviewAddressEditDataFormData
      Dim request As DataFormLoadRequest = Nothing

      request = ConstituentDataReviewAddressEditDataForm.CreateLoadRequest(provider)
      request.RecordID = recordID

      Return ConstituentDataReviewAddressEditDataForm.LoadData(provider, request)
    End Function

    ''' <summary>
    ''' Synchronously loads the data form.
    ''' </summary>
    Public Shared Function LoadData(provider As DorveTecWebServiceProvider, request As DataFormLoadRequest) As ConstituentDataReviewAddressEditDataFormData
      Return DataFormServices.GetFormData(Of ConstituentDataReviewAddressEditDataFormData)(provider, request)
    End Function

  End Class

End Namespace

' Gives static access to the constituent data review email address add form: SpecId identifies it,
' CreateLoadRequest builds a load request for that ID, and LoadData sends the request through
' DataFormServices and returns the typed form data. A companion codes class converts the
' ORIGINCODEVALUES enum to and from its display strings.
Imports Eltelix.DorveTec.WebAPI
Imports System.CodeDom.Compiler

Namespace AddForms.EmailAddress

<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentDataReviewEmailAddressAddDataForm
	Private Shared ReadOnly _specId As Guid
	Private Sub New()
	End Sub

	Public Shared ReadOnly Property SpecId() As Guid
		Get
			Return ConstituentDataReviewEmailAddressAddDataForm._specId
		End Get
	End Property

	Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
		Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
	End Function

	''' <summary>
	''' The context record ID is set on the request before it is sent, so the service receives that
	''' record as the form's context; every other request setting comes from CreateLoadRequest.
	''' </summary>
	Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As ConstituentDataReviewEmailAddressAddDataFormData
		Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
		request.ContextRecordID = contextRecordId
		Return LoadData(provider, request)
	End Function

	Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As ConstituentDataReviewEmailAddressAddDataFormData
		Return DataFormServices.GetFormData(Of ConstituentDataReviewEmailAddressAddDataFormData)(provider, request)
	End Function
End Class

Public NotInheritable Class ConstituentDataReviewEmailAddressAddDataFormCodes
	Private Sub New()
	End Sub

	''' <summary>
	''' Returns a new two-element array on each call, in enum order, so a caller can change it
	''' without affecting later calls.
	''' </summary>
	Public Shared Function ORIGINCODEVALUES_GetList() As String()
		Dim values As String()

		values = New String(2 - 1) {}
		values(0) = "User"
		values(1) = "Web Forms"

		Return values
	End Function

	''' <summary>
	''' The description must equal one of the two display strings; anything else, including Nothing,
	''' throws ArgumentOutOfRangeException.
	''' </summary>
	Public Shared Function ORIGINCODEVALUES_GetId(ByVal description As String) As ConstituentDataReviewEmailAddressAddDataFormData.ORIGINCODEVALUES
		Select Case description
			Case "User"
				Return ConstituentDataReviewEmailAddressAddDataFormData.ORIGINCODEVALUES.User
			Case "Web Forms"
				Return ConstituentDataReviewEmailAddressAddDataFormData.ORIGINCODEVALUES.Web_Forms
			Case Else
				Throw New ArgumentOutOfRangeException("description")
		End Select
	End Function


	''' <summary>
	''' Unlike GetId, a value with no named member, such as one cast from the integer 5, returns
	''' String.Empty instead of throwing.
	''' </summary>
	Public Shared Function ORIGINCODEVALUES_GetDescription(ByVal id As ConstituentDataReviewEmailAddressAddDataFormData.ORIGINCODEVALUES) As String
		Select Case id
			Case ConstituentDataReviewEmailAddressAddDataFormData.ORIGINCODEVALUES.User
			  Return "User"
			Case ConstituentDataReviewEmailAddressAddDataFormData.ORIGINCODEVALUES.Web_Forms
			  Return "Web Forms"
			
    		Case Else
				Return String.Empty
		End Select
	End Function

End Class

End Namespace

' Maps the phone data review form's origin codes between display text and ORIGINCODEVALUES
' members, and gives the form's spec ID and load helpers. The codes class offers a list, a
' text-to-member lookup and a member-to-text lookup over the same two pairs, so all three must
' change together. The form class builds load requests for its fixed spec ID and returns the
' loaded data object.
Option Explicit On

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace EditForms.Phone
	''' <summary>
	''' <para>Please use ConstituentDataReviewPhoneEditDataFormData.ORIGINCODEVALUES instead.</para>
	''' </summary>
	Public NotInheritable Class ConstituentDataReviewPhoneEditDataFormCodes
		Private Sub New()
		End Sub

		''' <summary>
		''' descriptions(1) declares an upper bound of 1, so the array has two slots, holding the
		''' same texts that GetId and GetDescription use.
		''' </summary>
		Public Shared Function ORIGINCODEVALUES_GetList() As String()
			Dim descriptions(1) As String
			descriptions(0) = "User"
			descriptions(1) = "Web Forms"

			Return descriptions
		End Function

		Public Shared Function ORIGINCODEVALUES_GetId(description As String) As ConstituentDataReviewPhoneEditDataFormData.ORIGINCODEVALUES
			' Only the two exact strings from ORIGINCODEVALUES_GetList are accepted; any other
			' text, including Nothing, throws ArgumentOutOfRangeException.
			Select Case description
				Case "User"
					Return ConstituentDataReviewPhoneEditDataFormData.ORIGINCODEVALUES.User
				Case "Web Forms"
					Return ConstituentDataReviewPhoneEditDataFormData.ORIGINCODEVALUES.Web_Forms
				Case Else
					Throw New ArgumentOutOfRangeException("description")
			End Select
		End Function

		Public Shared Function ORIGINCODEVALUES_GetDescription(id As ConstituentDataReviewPhoneEditDataFormData.ORIGINCODEVALUES) As String
			Select Case id
				Case ConstituentDataReviewPhoneEditDataFormData.ORIGINCODEVALUES.User
					Return "User"
				Case ConstituentDataReviewPhoneEditDataFormData.ORIGINCODEVALUES.Web_Forms
					Return "Web Forms"
				' Unknown members return an empty string instead of throwing, unlike
				' ORIGINCODEVALUES_GetId.
				Case Else
					Return String.Empty
			End Select
		End Function
	End Class

	<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> Public NotInheritable Class ConstituentDataReviewPhoneEditDataForm
		Private Sub New()
		End Sub

		Public Shared ReadOnly Property SpecId As Guid
			Get
				Return _specId
			End Get
		End Property
		Private Shared ReadOnly _specId As Guid = New Guid( _
				"eaee4482" & _
				"-" & _
				"7214" & _
				"-" & _
				"41c5" & _
				"-" & _
				"8238" & _
				"-" & _
				"caa37c45f6bc")

		Public Shared Function CreateLoadRequest(provider As DorveTecWebServiceProvider) As DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function

		''' <summary>
		''' Sets the record ID on a fresh request and delegates to the request overload, so both
		''' overloads share one service call.
		''' </summary>
		Public Shared Function LoadData(provider As DorveTecWebServiceProvider, recordID As String) As ConstituentDataReviewPhoneEditDataFormData
			Dim request As DataFormLoadRequest = CreateLoadRequest(provider)
			request.RecordID = recordID

			Return LoadData(provider, request)
		End Function

		Public Shared Function LoadData(provider As DorveTecWebServiceProvider, request As DataFormLoadRequest) As ConstituentDataReviewPhoneEditDataFormData
			Return DataFormServices.GetFormData(Of ConstituentDataReviewPhoneEditDataFormData)(provider, request)
		End Function
	End Class

End Namespace

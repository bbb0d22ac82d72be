' Converts between the display strings and the ORIGINCODEVALUES enum used by
' EmailAddressAddFormData.ORIGINCODE. GetList returns the strings in enum order, and the other two
' methods translate in each direction. Adding an enum member means changing all three methods
' together.
Namespace AddForms.EmailAddress
	Public NotInheritable Class EmailAddressAddFormCodes

		Private Sub New()
			MyBase.New()
		End Sub

		Public Shared Function ORIGINCODEVALUES_GetList() As String()
			Return New String() {"User", "Web Forms"}
		End Function
		Public Shared Function ORIGINCODEVALUES_GetId(ByVal description As String) As EmailAddressAddFormData.ORIGINCODEVALUES
			Select Case description
				Case "User"
					Return EmailAddressAddFormData.ORIGINCODEVALUES.User
				Case "Web Forms"
					Return EmailAddressAddFormData.ORIGINCODEVALUES.Web_Forms
				Case Else
					' An unknown description throws rather than falling back to a default.
					Throw New ArgumentOutOfRangeException("description")

			End Select
		End Function
		Public Shared Function ORIGINCODEVALUES_GetDescription(ByVal id As EmailAddressAddFormData.ORIGINCODEVALUES) As String

			Select Case id
				Case EmailAddressAddFormData.ORIGINCODEVALUES.User
					Return "User"
				Case EmailAddressAddFormData.ORIGINCODEVALUES.Web_Forms
					Return "Web Forms"
				Case Else
					' Unlike GetId, an undefined value returns an empty string instead of
					' throwing; for example, CType(5, ORIGINCODEVALUES) gives "".
					Return String.Empty
			End Select
		End Function
	End Class
End Namespace

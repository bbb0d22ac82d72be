' Maps the two-value BOOLEANVALUEVALUES enum of the attribute form to display text and back, with
' GetList supplying the texts that GetId accepts.
Imports System
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.ConstituentAttribute
	Public NotInheritable Class ConstituentAttributeEditFormCodes

		Private Sub New()
		End Sub

		Public Shared Function BOOLEANVALUEVALUES_GetList() As String()
			Dim list As String()

			' New String(1) gives an upper bound of 1, so the list has two entries, No then Yes.
			list = New String(1) {}
			list(0) = "No"
			list(1) = "Yes"
			Return list
		End Function

		Public Shared Function BOOLEANVALUEVALUES_GetId(ByVal description As String) As ConstituentAttributeEditFormData.BOOLEANVALUEVALUES

			' Only the exact strings No and Yes match; any other text, including Nothing, throws.
			Select Case description
				Case "No"
					Return ConstituentAttributeEditFormData.BOOLEANVALUEVALUES.No
				Case "Yes"
					Return ConstituentAttributeEditFormData.BOOLEANVALUEVALUES.Yes
				Case Else
					Throw New ArgumentOutOfRangeException("description")
			End Select
		End Function

		Public Shared Function BOOLEANVALUEVALUES_GetDescription(ByVal id As ConstituentAttributeEditFormData.BOOLEANVALUEVALUES) As String

			Select Case id
				Case ConstituentAttributeEditFormData.BOOLEANVALUEVALUES.No
					Return "No"
				Case ConstituentAttributeEditFormData.BOOLEANVALUEVALUES.Yes
					Return "Yes"
				' Unlike GetId, an unknown value does not throw; it yields String.Empty.
				Case Else
					Return String.Empty
			End Select
		End Function
	End Class

End Namespace

' Converts between the display texts and the values of the attribute form's BOOLEANVALUEVALUES
' enum, and lists those texts in enum order.
Namespace AddForms.ConstituentAttribute
	Public NotInheritable Class ConstituentAttributeAddFormCodes
		Private Sub New()
		End Sub
#Region " CodeSmith Generated - 5/7/2010 4:08:57 PM Pacific Daylight Time "
		Public Shared Function BOOLEANVALUEVALUES_GetList() As String()
			Return New String() {"No", "Yes"}
		End Function

		Public Shared Function BOOLEANVALUEVALUES_GetId(ByVal description As String) As ConstituentAttributeAddFormData.BOOLEANVALUEVALUES
			' Only the exact texts "No" and "Yes" match. Any other text, including Nothing,
			' reaches Case Else and throws ArgumentOutOfRangeException.
			Select Case description
				Case "No"
					Return ConstituentAttributeAddFormData.BOOLEANVALUEVALUES.No
				Case "Yes"
					Return ConstituentAttributeAddFormData.BOOLEANVALUEVALUES.Yes
				Case Else
					Throw New ArgumentOutOfRangeException("description")
			End Select
		End Function

		Public Shared Function BOOLEANVALUEVALUES_GetDescription(id As ConstituentAttributeAddFormData.BOOLEANVALUEVALUES) As String
			Select Case id
				Case ConstituentAttributeAddFormData.BOOLEANVALUEVALUES.No
					Return "No"
				Case ConstituentAttributeAddFormData.BOOLEANVALUEVALUES.Yes
					Return "Yes"
				' An id outside the enum, such as CType(2, BOOLEANVALUEVALUES), gives String.Empty
				' rather than an exception.
				Case Else
					Return String.Empty
			End Select
		End Function
#End Region
	End Class
End Namespace

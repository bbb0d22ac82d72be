' Translates between the display strings No and Yes and the BOOLEANVALUEVALUES enum of
' ConstituentAttributeEditForm2Data in both directions, and gives the list of strings used to
' offer the choices.
Option Strict On
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.ConstituentAttribute
    
    Public NotInheritable Class ConstituentAttributeEditForm2Codes
        Private Sub New()
        End Sub
		
		Public Shared Function BOOLEANVALUEVALUES_GetList() As String()
            Return New String() {"No", "Yes"}
        End Function
		
		''' <summary>
		''' Accepts only the exact strings returned by the list method. Any other text, including
		''' Nothing, which matches neither case, raises ArgumentOutOfRangeException.
		''' </summary>
		Public Shared Function BOOLEANVALUEVALUES_GetId(ByVal description As String) As ConstituentAttributeEditForm2Data.BOOLEANVALUEVALUES
			Select Case description
				Case "No"
					Return ConstituentAttributeEditForm2Data.BOOLEANVALUEVALUES.No
				Case "Yes"
					Return ConstituentAttributeEditForm2Data.BOOLEANVALUEVALUES.Yes
				Case Else
					Throw New ArgumentOutOfRangeException("description")
			End Select
		End Function
		
		''' <summary>
		''' A value outside the enum, such as one cast from 2, matches no case and returns an empty
		''' string instead of throwing.
		''' </summary>
		Public Shared Function BOOLEANVALUEVALUES_GetDescription(ByVal id As ConstituentAttributeEditForm2Data.BOOLEANVALUEVALUES) As String
			Select Case id
				Case ConstituentAttributeEditForm2Data.BOOLEANVALUEVALUES.No
					Return "No"
				Case ConstituentAttributeEditForm2Data.BOOLEANVALUEVALUES.Yes
					Return "Yes"
			End Select
			Return String.Empty
		End Function
		
    End Class
End Namespace

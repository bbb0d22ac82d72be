' Translates between the display strings for the target criteria choice and the
' TARGETCRITERIAVALUES enums of two edit forms. For each form, GetList supplies the descriptions,
' GetId maps a description to its enum value and GetDescription maps back. A description taken
' from GetList therefore comes back unchanged after GetId and then GetDescription. The two classes
' differ only in the capitalization of their last two descriptions.
#If Not AOType Then
Imports System
Imports Eltelix.DorveTec.WebAPI
#End If

Namespace EditForms.ConstituentMergeProcess
    Public NotInheritable Class ConstituentMergeProcessEditFormCodes

		Private Sub New()
		End Sub

		Public Shared Function TARGETCRITERIAVALUES_GetList() As String()
			' The order follows the enum values 0 to 3, so index 2, "Last Updated", matches
			' Last_Updated = 2.
			Return New String() {"Automatic", "Oldest", "Last Updated", "Most Gifts"}
		End Function

		Public Shared Function TARGETCRITERIAVALUES_GetId(ByVal description As String) As ConstituentMergeProcessEditFormData.TARGETCRITERIAVALUES
			' Only the strings from GetList are accepted. Any other input throws
			' ArgumentOutOfRangeException, including Nothing and, under binary string comparison,
			' the second form's "Last updated".
			Select Case description
				Case "Automatic"
                    Return ConstituentMergeProcessEditFormData.TARGETCRITERIAVALUES.Automatic
				Case "Oldest"
                    Return ConstituentMergeProcessEditFormData.TARGETCRITERIAVALUES.Oldest
				Case "Last Updated"
                    Return ConstituentMergeProcessEditFormData.TARGETCRITERIAVALUES.Last_Updated
				Case "Most Gifts"
                    Return ConstituentMergeProcessEditFormData.TARGETCRITERIAVALUES.Most_Gifts
				Case Else
					Throw New ArgumentOutOfRangeException("description")
			End Select
		End Function

		Public Shared Function TARGETCRITERIAVALUES_GetDescription(ByVal id As ConstituentMergeProcessEditFormData.TARGETCRITERIAVALUES) As String
			' Unlike GetId, this does not throw for an undeclared value. For example, CType(7,
			' TARGETCRITERIAVALUES) yields String.Empty.
			Select Case id
                Case ConstituentMergeProcessEditFormData.TARGETCRITERIAVALUES.Automatic
					Return "Automatic"
                Case ConstituentMergeProcessEditFormData.TARGETCRITERIAVALUES.Oldest
					Return "Oldest"
                Case ConstituentMergeProcessEditFormData.TARGETCRITERIAVALUES.Last_Updated
					Return "Last Updated"
                Case ConstituentMergeProcessEditFormData.TARGETCRITERIAVALUES.Most_Gifts
					Return "Most Gifts"
				Case Else
					Return String.Empty
			End Select
		End Function
    End Class

	Public NotInheritable Class ConstituentMergeProcessEditForm2Codes

		Private Sub New()
		End Sub

		Public Shared Function TARGETCRITERIAVALUES_GetList() As String()
			' Here the words are lowercase "updated" and "gifts", and GetId below matches exactly
			' these spellings.
			Return New String() {"Automatic", "Oldest", "Last updated", "Most gifts"}
		End Function

		Public Shared Function TARGETCRITERIAVALUES_GetId(ByVal description As String) As ConstituentMergeProcessEditForm2Data.TARGETCRITERIAVALUES
			Select Case description
				Case "Automatic"
					Return ConstituentMergeProcessEditForm2Data.TARGETCRITERIAVALUES.Automatic
				Case "Oldest"
					Return ConstituentMergeProcessEditForm2Data.TARGETCRITERIAVALUES.Oldest
				Case "Last updated"
					Return ConstituentMergeProcessEditForm2Data.TARGETCRITERIAVALUES.Last_Updated
				Case "Most gifts"
					Return ConstituentMergeProcessEditForm2Data.TARGETCRITERIAVALUES.Most_Gifts
				Case Else
					Throw New ArgumentOutOfRangeException("description")
			End Select
		End Function

		Public Shared Function TARGETCRITERIAVALUES_GetDescription(ByVal id As ConstituentMergeProcessEditForm2Data.TARGETCRITERIAVALUES) As String
			' An undeclared enum value falls through to String.Empty, the same fallback the first
			' form's codes class uses.
			Select Case id
				Case ConstituentMergeProcessEditForm2Data.TARGETCRITERIAVALUES.Automatic
					Return "Automatic"
				Case ConstituentMergeProcessEditForm2Data.TARGETCRITERIAVALUES.Oldest
					Return "Oldest"
				Case ConstituentMergeProcessEditForm2Data.TARGETCRITERIAVALUES.Last_Updated
					Return "Last updated"
				Case ConstituentMergeProcessEditForm2Data.TARGETCRITERIAVALUES.Most_Gifts
					Return "Most gifts"
				Case Else
					Return String.Empty
			End Select
		End Function
    End Class
End Namespace

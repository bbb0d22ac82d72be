' Maps the two code tables of MatchingGiftConditionEditForm2Data between their enum values and
' display texts. Each table has a list of descriptions for a picker, a text-to-enum lookup and an
' enum-to-text lookup. All three must use identical strings, so that a description taken from the
' list round-trips through GetId and GetDescription.
Option Explicit On
Option Strict On

Imports System

Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.MatchingGiftCondition
	Public NotInheritable Class MatchingGiftConditionEditForm2Codes
		Private Sub New()
			' Defeat instantiation of this class.
		End Sub

		Public Shared Function MATCHTYPECODEVALUES_GetList() As String()
			Return (New String() {"Full gift amount", _
					"Tax deductible portion only"})
		End Function

		''' <summary>
		''' Matching is an exact string comparison against the two Case labels. Any other text,
		''' including Nothing, falls to Case Else and throws ArgumentOutOfRangeException naming the
		''' parameter.
		''' </summary>
		Public Shared Function MATCHTYPECODEVALUES_GetId( _
			ByVal description As String) As MatchingGiftConditionEditForm2Data.MATCHTYPECODEVALUES

			Select Case description

				Case "Full gift amount"
					Return MatchingGiftConditionEditForm2Data.MATCHTYPECODEVALUES.Full_Gift_Amount
				Case "Tax deductible portion only"
					Return MatchingGiftConditionEditForm2Data.MATCHTYPECODEVALUES.Tax_Deductible_Portion_Only
				Case Else
					Throw New ArgumentOutOfRangeException("description")
			End Select
		End Function

		''' <summary>
		''' Unlike GetId, this never throws. An enum value outside the two named members, such as
		''' one cast from an arbitrary integer, yields String.Empty.
		''' </summary>
		Public Shared Function MATCHTYPECODEVALUES_GetDescription( _
			ByVal id As MatchingGiftConditionEditForm2Data.MATCHTYPECODEVALUES) As String

			Select Case id

				Case MatchingGiftConditionEditForm2Data.MATCHTYPECODEVALUES.Full_Gift_Amount
					Return "Full gift amount"
				Case MatchingGiftConditionEditForm2Data.MATCHTYPECODEVALUES.Tax_Deductible_Portion_Only
					Return "Tax deductible portion only"
				Case Else
					Return String.Empty
			End Select
		End Function

		''' <summary>
		''' The array order is the order callers get back. Each text must match the Case labels of
		''' the lookups below exactly.
		''' </summary>
		Public Shared Function REVENUETYPECODEVALUES_GetList() As String()
			Return (New String() {"Gifts", _
					"Sponsorships"})
		End Function

		Public Shared Function REVENUETYPECODEVALUES_GetId( _
			ByVal description As String) As MatchingGiftConditionEditForm2Data.REVENUETYPECODEVALUES

			Select Case description

				Case "Gifts"
					Return MatchingGiftConditionEditForm2Data.REVENUETYPECODEVALUES.Gifts
				Case "Sponsorships"
					Return MatchingGiftConditionEditForm2Data.REVENUETYPECODEVALUES.Sponsorships
				Case Else
					Throw New ArgumentOutOfRangeException("description")
			End Select
		End Function

		Public Shared Function REVENUETYPECODEVALUES_GetDescription( _
			ByVal id As MatchingGiftConditionEditForm2Data.REVENUETYPECODEVALUES) As String

			Select Case id

				Case MatchingGiftConditionEditForm2Data.REVENUETYPECODEVALUES.Gifts
					Return "Gifts"
				Case MatchingGiftConditionEditForm2Data.REVENUETYPECODEVALUES.Sponsorships
					Return "Sponsorships"
				Case Else
					Return String.Empty
			End Select
		End Function

	End Class

End Namespace

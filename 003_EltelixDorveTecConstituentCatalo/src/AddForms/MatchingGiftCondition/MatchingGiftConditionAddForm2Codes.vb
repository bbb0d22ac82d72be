' Translates between the two coded enums of the matching gift condition data and their display
' texts. Each enum has a list of descriptions in member order, a lookup from description to
' member, and a lookup from member to description. A list control can therefore show the texts and
' map the chosen text back to a member.
Imports System.CodeDom.Compiler
Imports System.Runtime.CompilerServices
Imports Eltelix.DorveTec.Xml
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.MatchingGiftCondition
Namespace AddForms.MatchingGiftCondition
Public NotInheritable Class MatchingGiftConditionAddForm2Codes
	Private Sub New()
	End Sub
	#Region "MATCHTYPECODEVALUES"

	Public Shared Function MATCHTYPECODEVALUES_GetList() As String()
		Dim values As String() = { 
			"Full gift amount",
			"Tax deductible portion only"
		}

		Return values
	End Function

	''' <summary>
	''' The text must match a listed description as compared by Select Case. Any other text,
	''' including Nothing, throws ArgumentOutOfRangeException naming the description parameter.
	''' </summary>
	Public Shared Function MATCHTYPECODEVALUES_GetId(description As String) As MatchingGiftConditionAddForm2Data.MATCHTYPECODEVALUES
		Select Case description
			Case "Full gift amount"
				Return MatchingGiftConditionAddForm2Data.MATCHTYPECODEVALUES.Full_Gift_Amount
			Case "Tax deductible portion only"
				Return MatchingGiftConditionAddForm2Data.MATCHTYPECODEVALUES.Tax_Deductible_Portion_Only
			Case Else
				Throw New ArgumentOutOfRangeException("description")
		End Select
	End Function

	''' <summary>
	''' An unlisted numeric value, such as a byte 5 cast to the enum, returns String.Empty instead
	''' of throwing.
	''' </summary>
	Public Shared Function MATCHTYPECODEVALUES_GetDescription(id As MatchingGiftConditionAddForm2Data.MATCHTYPECODEVALUES) As String
		Select Case id
			Case MatchingGiftConditionAddForm2Data.MATCHTYPECODEVALUES.Full_Gift_Amount
				Return "Full gift amount"
			Case MatchingGiftConditionAddForm2Data.MATCHTYPECODEVALUES.Tax_Deductible_Portion_Only
				Return "Tax deductible portion only"
			Case Else
				Return String.Empty
		End Select
	End Function

	#End Region
	#Region "REVENUETYPECODEVALUES"

	''' <summary>
	''' The second entry maps to 9, not 1, so a selected list index cannot be cast to the enum; pass
	''' the text to REVENUETYPECODEVALUES_GetId instead.
	''' </summary>
	Public Shared Function REVENUETYPECODEVALUES_GetList() As String()
		Dim values As String() = { 
			"Gifts",
			"Sponsorships"
		}

		Return values
	End Function

	Public Shared Function REVENUETYPECODEVALUES_GetId(description As String) As MatchingGiftConditionAddForm2Data.REVENUETYPECODEVALUES
		Select Case description
			Case "Gifts"
				Return MatchingGiftConditionAddForm2Data.REVENUETYPECODEVALUES.Gifts
			Case "Sponsorships"
				Return MatchingGiftConditionAddForm2Data.REVENUETYPECODEVALUES.Sponsorships
			Case Else
				Throw New ArgumentOutOfRangeException("description")
		End Select
	End Function

	''' <summary>
	''' Like the match type lookup, this returns String.Empty for any number other than 0 or 9.
	''' </summary>
	Public Shared Function REVENUETYPECODEVALUES_GetDescription(id As MatchingGiftConditionAddForm2Data.REVENUETYPECODEVALUES) As String
		Select Case id
			Case MatchingGiftConditionAddForm2Data.REVENUETYPECODEVALUES.Gifts
				Return "Gifts"
			Case MatchingGiftConditionAddForm2Data.REVENUETYPECODEVALUES.Sponsorships
				Return "Sponsorships"
			Case Else
				Return String.Empty
		End Select
	End Function

	#End Region
End Class
End Namespace

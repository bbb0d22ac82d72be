' Maps between display text and the gender enums on IndividualSpouseBusinessAddFormData, with one
' set of functions for the constituent and a parallel set for the spouse. GetList supplies the
' choices, GetId turns a chosen string back into an enum value, and GetDescription turns an enum
' value into its text. The strings in all three functions of a set must stay identical for these
' round trips to work.
Namespace AddForms.Constituent
Public NotInheritable Class IndividualSpouseBusinessAddFormCodes
	Private Sub New()
	End Sub
	Public Shared Function GENDERCODEVALUES_GetList() As String()
		' String(2) gives an upper bound of 2, so the array has three elements, in the same order
		' as the enum members.
		Return New String(2) {"Unknown", "Male", "Female"}
	End Function
	Public Shared Function GENDERCODEVALUES_GetId(ByVal description As String) As IndividualSpouseBusinessAddFormData.GENDERCODEVALUES
		Select Case description
			Case "Unknown"
				Return IndividualSpouseBusinessAddFormData.GENDERCODEVALUES.Unknown
			Case "Male"
				Return IndividualSpouseBusinessAddFormData.GENDERCODEVALUES.Male
			Case "Female"
				Return IndividualSpouseBusinessAddFormData.GENDERCODEVALUES.Female
			Case Else
				' Text that is not one of the listed descriptions has no enum value, so it is
				' rejected rather than mapped to a default.
				Throw New ArgumentOutOfRangeException("description")
		End Select
	End Function
	Public Shared Function GENDERCODEVALUES_GetDescription(ByVal id As IndividualSpouseBusinessAddFormData.GENDERCODEVALUES) As String
		Select Case id
			Case IndividualSpouseBusinessAddFormData.GENDERCODEVALUES.Unknown
				Return "Unknown"
			Case IndividualSpouseBusinessAddFormData.GENDERCODEVALUES.Male
				Return "Male"
			Case IndividualSpouseBusinessAddFormData.GENDERCODEVALUES.Female
				Return "Female"
			Case Else
				' An enum value with no named member, such as CType(5, GENDERCODEVALUES), yields
				' an empty string instead of an exception.
				Return String.Empty
		End Select
	End Function
	''' <summary>
	''' The spouse functions repeat the constituent mapping against the separate
	''' SPOUSE_GENDERCODEVALUES enum.
	''' </summary>
	Public Shared Function SPOUSE_GENDERCODEVALUES_GetList() As String()
		Return New String(2) {"Unknown", "Male", "Female"}
	End Function
	Public Shared Function SPOUSE_GENDERCODEVALUES_GetId(ByVal description As String) As IndividualSpouseBusinessAddFormData.SPOUSE_GENDERCODEVALUES
		Select Case description
			Case "Unknown"
				Return IndividualSpouseBusinessAddFormData.SPOUSE_GENDERCODEVALUES.Unknown
			Case "Male"
				Return IndividualSpouseBusinessAddFormData.SPOUSE_GENDERCODEVALUES.Male
			Case "Female"
				Return IndividualSpouseBusinessAddFormData.SPOUSE_GENDERCODEVALUES.Female
			Case Else
				Throw New ArgumentOutOfRangeException("description")
		End Select
	End Function
	Public Shared Function SPOUSE_GENDERCODEVALUES_GetDescription(ByVal id As IndividualSpouseBusinessAddFormData.SPOUSE_GENDERCODEVALUES) As String
		Select Case id
			Case IndividualSpouseBusinessAddFormData.SPOUSE_GENDERCODEVALUES.Unknown
				Return "Unknown"
			Case IndividualSpouseBusinessAddFormData.SPOUSE_GENDERCODEVALUES.Male
				Return "Male"
			Case IndividualSpouseBusinessAddFormData.SPOUSE_GENDERCODEVALUES.Female
				Return "Female"
			Case Else
				Return String.Empty
		End Select
	End Function
End Class
End Namespace

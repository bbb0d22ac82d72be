' Converts between display text and the enum values of ConstituentBatchRowEditForm5Data for four
' code sets: organization type, gender, educational constituency status and spouse gender. Each
' set has three functions. GetList gives the display strings in a fixed order. GetId turns a
' string into its enum member and throws on unknown text. GetDescription turns an enum member back
' into its string and returns an empty string for an unknown one. The lists and the Select Case
' branches use the same literals, so any string from a GetList survives a GetId then
' GetDescription round trip unchanged.
Namespace EditForms.ConstituentBatchRow
Public NotInheritable Class ConstituentBatchRowEditForm5Codes
	''' <summary>
	''' The private constructor means no instances can be made; every member is Shared.
	''' </summary>
	Private Sub New()
	End Sub
	
	#Region "Constituent.IsOrganization Codes"

	Public Shared Function ISORGANIZATIONVALUES_GetList() As String()
		' A VB array bound of 3 gives four slots, indices 0 to 3, one per description below.
		Dim result(3) As String
		result(0) = "Individual"
		result(1) = "Organization"
		result(2) = "Household"
		result(3) = "Constituent group"
		Return result
	End Function

	Public Shared Function ISORGANIZATIONVALUES_GetId(ByVal description as String) As ConstituentBatchRowEditForm5Data.ISORGANIZATIONVALUES
		' For example, "Household" returns ISORGANIZATIONVALUES.Household, and passing that to
		' ISORGANIZATIONVALUES_GetDescription gives "Household" again.
		Select Case description
			Case "Individual" 
				Return ConstituentBatchRowEditForm5Data.ISORGANIZATIONVALUES.Individual
			Case "Organization" 
				Return ConstituentBatchRowEditForm5Data.ISORGANIZATIONVALUES.Organization
			Case "Household" 
				Return ConstituentBatchRowEditForm5Data.ISORGANIZATIONVALUES.Household
			Case "Constituent group" 
				Return ConstituentBatchRowEditForm5Data.ISORGANIZATIONVALUES.Constituent_Group
			Case Else
				' Text that matches no case throws here rather than returning a default. An empty
				' string matches no case, and so does Nothing, which VB compares as an empty
				' string.
				Throw New System.ArgumentOutOfRangeException("description")
		End Select					
	End Function

	Public Shared Function ISORGANIZATIONVALUES_GetDescription(ByVal id as ConstituentBatchRowEditForm5Data.ISORGANIZATIONVALUES) As String
		Select Case id
			Case ConstituentBatchRowEditForm5Data.ISORGANIZATIONVALUES.Individual 
				Return "Individual"
			Case ConstituentBatchRowEditForm5Data.ISORGANIZATIONVALUES.Organization 
				Return "Organization"
			Case ConstituentBatchRowEditForm5Data.ISORGANIZATIONVALUES.Household 
				Return "Household"
			Case ConstituentBatchRowEditForm5Data.ISORGANIZATIONVALUES.Constituent_Group 
				Return "Constituent group"
			Case Else
				' An enum value outside the four named members, such as an arbitrary integer cast
				' to the type, gives String.Empty instead of an exception.
				Return String.Empty
		End Select
	End Function

	#End Region

	#Region "Constituent.GenderCode Codes"

	Public Shared Function GENDERCODEVALUES_GetList() As String()
		' A bound of 2 gives three slots, matching the three gender members.
		Dim result(2) As String
		result(0) = "Unknown"
		result(1) = "Male"
		result(2) = "Female"
		Return result
	End Function

	Public Shared Function GENDERCODEVALUES_GetId(ByVal description as String) As ConstituentBatchRowEditForm5Data.GENDERCODEVALUES
		Select Case description
			Case "Unknown" 
				Return ConstituentBatchRowEditForm5Data.GENDERCODEVALUES.Unknown
			Case "Male" 
				Return ConstituentBatchRowEditForm5Data.GENDERCODEVALUES.Male
			Case "Female" 
				Return ConstituentBatchRowEditForm5Data.GENDERCODEVALUES.Female
			Case Else
				Throw New System.ArgumentOutOfRangeException("description")
		End Select					
	End Function

	Public Shared Function GENDERCODEVALUES_GetDescription(ByVal id as ConstituentBatchRowEditForm5Data.GENDERCODEVALUES) As String
		Select Case id
			Case ConstituentBatchRowEditForm5Data.GENDERCODEVALUES.Unknown 
				Return "Unknown"
			Case ConstituentBatchRowEditForm5Data.GENDERCODEVALUES.Male 
				Return "Male"
			Case ConstituentBatchRowEditForm5Data.GENDERCODEVALUES.Female 
				Return "Female"
			Case Else
				Return String.Empty
		End Select
	End Function

	#End Region

	#Region "Constituent.EducationalHistory.ConstituencyStatusCode Codes"

	Public Shared Function EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES_GetList() As String()
		' "None" is a real listed choice, distinct from the String.Empty that
		' EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES_GetDescription returns for an unmatched
		' id.
		Dim result(3) As String
		result(0) = "None"
		result(1) = "Currently Attending"
		result(2) = "Incomplete"
		result(3) = "Graduated"
		Return result
	End Function

	Public Shared Function EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES_GetId(ByVal description as String) As ConstituentBatchRowEditForm5Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES
		Select Case description
			Case "None" 
				Return ConstituentBatchRowEditForm5Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.None
			Case "Currently Attending" 
				Return ConstituentBatchRowEditForm5Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Currently_Attending
			Case "Incomplete" 
				Return ConstituentBatchRowEditForm5Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Incomplete
			Case "Graduated" 
				Return ConstituentBatchRowEditForm5Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Graduated
			Case Else
				Throw New System.ArgumentOutOfRangeException("description")
		End Select					
	End Function

	Public Shared Function EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES_GetDescription(ByVal id as ConstituentBatchRowEditForm5Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES) As String
		Select Case id
			Case ConstituentBatchRowEditForm5Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.None 
				Return "None"
			Case ConstituentBatchRowEditForm5Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Currently_Attending 
				Return "Currently Attending"
			Case ConstituentBatchRowEditForm5Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Incomplete 
				Return "Incomplete"
			Case ConstituentBatchRowEditForm5Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Graduated 
				Return "Graduated"
			Case Else
				Return String.Empty
		End Select
	End Function

	#End Region

	#Region "Constituent.Opportunity.SpouseGenderCode Codes"

	''' <summary>
	''' The strings are the same as in the gender set, but the functions are typed against
	''' SPOUSE_GENDERCODEVALUES. A value of one enum needs an explicit conversion before it can be
	''' passed to the other set's functions.
	''' </summary>
	Public Shared Function SPOUSE_GENDERCODEVALUES_GetList() As String()
		Dim result(2) As String
		result(0) = "Unknown"
		result(1) = "Male"
		result(2) = "Female"
		Return result
	End Function

	Public Shared Function SPOUSE_GENDERCODEVALUES_GetId(ByVal description as String) As ConstituentBatchRowEditForm5Data.SPOUSE_GENDERCODEVALUES
		Select Case description
			Case "Unknown" 
				Return ConstituentBatchRowEditForm5Data.SPOUSE_GENDERCODEVALUES.Unknown
			Case "Male" 
				Return ConstituentBatchRowEditForm5Data.SPOUSE_GENDERCODEVALUES.Male
			Case "Female" 
				Return ConstituentBatchRowEditForm5Data.SPOUSE_GENDERCODEVALUES.Female
			Case Else
				' As in the other GetId functions, unrecognised text throws
				' ArgumentOutOfRangeException naming the description parameter.
				Throw New System.ArgumentOutOfRangeException("description")
		End Select					
	End Function

	Public Shared Function SPOUSE_GENDERCODEVALUES_GetDescription(ByVal id as ConstituentBatchRowEditForm5Data.SPOUSE_GENDERCODEVALUES) As String
		Select Case id
			Case ConstituentBatchRowEditForm5Data.SPOUSE_GENDERCODEVALUES.Unknown 
				Return "Unknown"
			Case ConstituentBatchRowEditForm5Data.SPOUSE_GENDERCODEVALUES.Male 
				Return "Male"
			Case ConstituentBatchRowEditForm5Data.SPOUSE_GENDERCODEVALUES.Female 
				Return "Female"
			Case Else
				' As in the other GetDescription functions, an unnamed enum value falls through to
				' an empty string.
				Return String.Empty
		End Select
	End Function

	#End Region

End Class
End Namespace

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms
Imports System.CodeDom.Compiler

Namespace AddForms.Constituent
	''' <summary>
	''' Maps four choice lists between display text and enum values, with three shared functions per
	''' list. The strings in each GetList array must match the Case labels in GetId and the returns
	''' in GetDescription exactly, or a round trip breaks.
	''' </summary>
	Public NotInheritable Class ConstituentBatchRowCommitAddForm2Codes
		''' <summary>
		''' A private constructor stops instances, so only the shared members are used.
		''' </summary>
		Private Sub New()
		End Sub
		''' <summary>
		'''   Returns the collection of PROPERTYNAME display descriptions.
		''' </summary>
		''' <returns>Collection of display descriptions.</returns>
		Public Shared Function ISORGANIZATIONVALUES_GetList() As String()
			' Array order is only the display order. GetId matches by text, not by position, so
			' reordering does not change which enum value is returned.
			Return New String(){
				"Individual",
				"Organization",
				"Household",
				"Constituent group"}
		End Function
		''' <summary>
		'''   Returns the corresponding PROPERTYNAME enum given the display description.
		''' </summary>
		''' <param name="description">Display description of desired enum constant.</param>
		''' <returns><see cref="ConstituentBatchRowCommitAddForm2Data.ISORGANIZATIONVALUES"/></returns>
		Public Shared Function ISORGANIZATIONVALUES_GetId(description As String) As ConstituentBatchRowCommitAddForm2Data.ISORGANIZATIONVALUES
			' The whole string must match a label. In VB, Nothing compares equal to an empty
			' string, so both fall through to Case Else.
			Select Case description
				Case "Individual"
					Return ConstituentBatchRowCommitAddForm2Data.ISORGANIZATIONVALUES.Individual
				Case "Organization"
					Return ConstituentBatchRowCommitAddForm2Data.ISORGANIZATIONVALUES.Organization
				Case "Household"
					Return ConstituentBatchRowCommitAddForm2Data.ISORGANIZATIONVALUES.Household
				Case "Constituent group"
					' Display text does not follow the enum name: "Constituent group" maps to
					' Constituent_Group.
					Return ConstituentBatchRowCommitAddForm2Data.ISORGANIZATIONVALUES.Constituent_Group
				Case Else
					' Unknown text throws instead of falling back to a default. Wrap calls on free
					' user input.
					Throw New ArgumentOutOfRangeException("description")
			End Select
		End Function
		''' <summary>
		'''   Returns the display description given an ISORGANIZATIONVALUES enum.
		''' </summary>
		''' <param name="id"><see cref="ConstituentBatchRowCommitAddForm2Data.ISORGANIZATIONVALUES"/></param>
		Public Shared Function ISORGANIZATIONVALUES_GetDescription(id As ConstituentBatchRowCommitAddForm2Data.ISORGANIZATIONVALUES) As String
			' A value outside the named constants, such as one cast from an integer, matches no
			' Case.
			Select Case id
				Case ConstituentBatchRowCommitAddForm2Data.ISORGANIZATIONVALUES.Individual
					Return "Individual"
				Case ConstituentBatchRowCommitAddForm2Data.ISORGANIZATIONVALUES.Organization
					Return "Organization"
				Case ConstituentBatchRowCommitAddForm2Data.ISORGANIZATIONVALUES.Household
					Return "Household"
				Case ConstituentBatchRowCommitAddForm2Data.ISORGANIZATIONVALUES.Constituent_Group
					Return "Constituent group"
			End Select
			' Unmatched ids return String.Empty rather than throwing. Passing that result back to
			' GetId throws.
			Return String.Empty
		End Function
		''' <summary>
		'''   Returns the collection of PROPERTYNAME display descriptions.
		''' </summary>
		''' <returns>Collection of display descriptions.</returns>
		Public Shared Function GENDERCODEVALUES_GetList() As String()
			' This list has the same strings as SPOUSE_GENDERCODEVALUES_GetList, but each maps to
			' its own enum type.
			Return New String(){
				"Unknown",
				"Male",
				"Female"}
		End Function
		''' <summary>
		'''   Returns the corresponding PROPERTYNAME enum given the display description.
		''' </summary>
		''' <param name="description">Display description of desired enum constant.</param>
		''' <returns><see cref="ConstituentBatchRowCommitAddForm2Data.GENDERCODEVALUES"/></returns>
		Public Shared Function GENDERCODEVALUES_GetId(description As String) As ConstituentBatchRowCommitAddForm2Data.GENDERCODEVALUES
			' "Unknown" is a real choice here, not a fallback. Any other text still throws.
			Select Case description
				Case "Unknown"
					Return ConstituentBatchRowCommitAddForm2Data.GENDERCODEVALUES.Unknown
				Case "Male"
					Return ConstituentBatchRowCommitAddForm2Data.GENDERCODEVALUES.Male
				Case "Female"
					Return ConstituentBatchRowCommitAddForm2Data.GENDERCODEVALUES.Female
				Case Else
					Throw New ArgumentOutOfRangeException("description")
			End Select
		End Function
		''' <summary>
		'''   Returns the display description given an GENDERCODEVALUES enum.
		''' </summary>
		''' <param name="id"><see cref="ConstituentBatchRowCommitAddForm2Data.GENDERCODEVALUES"/></param>
		Public Shared Function GENDERCODEVALUES_GetDescription(id As ConstituentBatchRowCommitAddForm2Data.GENDERCODEVALUES) As String
			Select Case id
				Case ConstituentBatchRowCommitAddForm2Data.GENDERCODEVALUES.Unknown
					Return "Unknown"
				Case ConstituentBatchRowCommitAddForm2Data.GENDERCODEVALUES.Male
					Return "Male"
				Case ConstituentBatchRowCommitAddForm2Data.GENDERCODEVALUES.Female
					Return "Female"
			End Select
			' An unnamed gender value yields String.Empty, not "Unknown".
			Return String.Empty
		End Function
		''' <summary>
		'''   Returns the collection of PROPERTYNAME display descriptions.
		''' </summary>
		''' <returns>Collection of display descriptions.</returns>
		Public Shared Function EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES_GetList() As String()
			Return New String(){
				"Unknown",
				"Currently Attending",
				"Incomplete",
				"Graduated"}
		End Function
		''' <summary>
		'''   Returns the corresponding PROPERTYNAME enum given the display description.
		''' </summary>
		''' <param name="description">Display description of desired enum constant.</param>
		''' <returns><see cref="ConstituentBatchRowCommitAddForm2Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES"/></returns>
		Public Shared Function EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES_GetId(description As String) As ConstituentBatchRowCommitAddForm2Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES
			' Text and enum names differ: "Currently Attending" maps to Currently_Attending. Keep
			' both spellings in step when editing.
			Select Case description
				Case "Unknown"
					Return ConstituentBatchRowCommitAddForm2Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Unknown
				Case "Currently Attending"
					Return ConstituentBatchRowCommitAddForm2Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Currently_Attending
				Case "Incomplete"
					Return ConstituentBatchRowCommitAddForm2Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Incomplete
				Case "Graduated"
					Return ConstituentBatchRowCommitAddForm2Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Graduated
				Case Else
					Throw New ArgumentOutOfRangeException("description")
			End Select
		End Function
		''' <summary>
		'''   Returns the display description given an EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES enum.
		''' </summary>
		''' <param name="id"><see cref="ConstituentBatchRowCommitAddForm2Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES"/></param>
		Public Shared Function EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES_GetDescription(id As ConstituentBatchRowCommitAddForm2Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES) As String
			Select Case id
				Case ConstituentBatchRowCommitAddForm2Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Unknown
					Return "Unknown"
				Case ConstituentBatchRowCommitAddForm2Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Currently_Attending
					Return "Currently Attending"
				Case ConstituentBatchRowCommitAddForm2Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Incomplete
					Return "Incomplete"
				Case ConstituentBatchRowCommitAddForm2Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Graduated
					Return "Graduated"
			End Select
			' An unnamed status value yields String.Empty, not "Unknown".
			Return String.Empty
		End Function
		''' <summary>
		'''   Returns the collection of PROPERTYNAME display descriptions.
		''' </summary>
		''' <returns>Collection of display descriptions.</returns>
		Public Shared Function SPOUSE_GENDERCODEVALUES_GetList() As String()
			Return New String(){
				"Unknown",
				"Male",
				"Female"}
		End Function
		''' <summary>
		'''   Returns the corresponding PROPERTYNAME enum given the display description.
		''' </summary>
		''' <param name="description">Display description of desired enum constant.</param>
		''' <returns><see cref="ConstituentBatchRowCommitAddForm2Data.SPOUSE_GENDERCODEVALUES"/></returns>
		Public Shared Function SPOUSE_GENDERCODEVALUES_GetId(description As String) As ConstituentBatchRowCommitAddForm2Data.SPOUSE_GENDERCODEVALUES
			' This mirrors GENDERCODEVALUES_GetId but returns SPOUSE_GENDERCODEVALUES, so the two
			' results cannot be swapped without conversion.
			Select Case description
				Case "Unknown"
					Return ConstituentBatchRowCommitAddForm2Data.SPOUSE_GENDERCODEVALUES.Unknown
				Case "Male"
					Return ConstituentBatchRowCommitAddForm2Data.SPOUSE_GENDERCODEVALUES.Male
				Case "Female"
					Return ConstituentBatchRowCommitAddForm2Data.SPOUSE_GENDERCODEVALUES.Female
				Case Else
					Throw New ArgumentOutOfRangeException("description")
			End Select
		End Function
		''' <summary>
		'''   Returns the display description given an SPOUSE_GENDERCODEVALUES enum.
		''' </summary>
		''' <param name="id"><see cref="ConstituentBatchRowCommitAddForm2Data.SPOUSE_GENDERCODEVALUES"/></param>
		Public Shared Function SPOUSE_GENDERCODEVALUES_GetDescription(id As ConstituentBatchRowCommitAddForm2Data.SPOUSE_GENDERCODEVALUES) As String
			Select Case id
				Case ConstituentBatchRowCommitAddForm2Data.SPOUSE_GENDERCODEVALUES.Unknown
					Return "Unknown"
				Case ConstituentBatchRowCommitAddForm2Data.SPOUSE_GENDERCODEVALUES.Male
					Return "Male"
				Case ConstituentBatchRowCommitAddForm2Data.SPOUSE_GENDERCODEVALUES.Female
					Return "Female"
			End Select
			' An unnamed spouse gender value yields String.Empty.
			Return String.Empty
		End Function
		' End Form Codes
	End Class
End Namespace

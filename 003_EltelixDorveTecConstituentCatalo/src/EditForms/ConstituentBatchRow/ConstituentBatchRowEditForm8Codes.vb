' Converts between the display text and the enumeration values for each choice field of the batch
' row edit form. Each field has three shared functions. GetList returns the texts in display
' order, GetId turns a text into its enumeration value, and GetDescription turns a value back into
' its text. The three functions for a field use the same literals, so a text taken from GetList
' and passed through GetId and then GetDescription comes back unchanged. For example, "Household"
' becomes ISORGANIZATIONVALUES.Household and then "Household" again.
Option Explicit On
Option Strict On

Imports System
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.XmlTypes
Namespace EditForms.ConstituentBatchRow
	Public NotInheritable Class ConstituentBatchRowEditForm8Codes

		Private Sub New()
			MyBase.New
		End Sub

		''' <summary>
		''' A new array is built on each call, so a caller can change the returned array without
		''' affecting later calls.
		''' </summary>
		Public Shared Function ISORGANIZATIONVALUES_GetList() As String()
			Return New String() {"Individual", "Organization", "Household", "Constituent group"}
		End Function

		Public Shared Function ISORGANIZATIONVALUES_GetId(description As String) As ConstituentBatchRowEditForm8Data.ISORGANIZATIONVALUES
			' Matching is an exact, case-sensitive comparison of the whole string. "individual" or
			' "Individual " matches no case.
			Select Case description
				Case "Individual"
					Return ConstituentBatchRowEditForm8Data.ISORGANIZATIONVALUES.Individual
				Case "Organization"
					Return ConstituentBatchRowEditForm8Data.ISORGANIZATIONVALUES.Organization
				Case "Household"
					Return ConstituentBatchRowEditForm8Data.ISORGANIZATIONVALUES.Household
				Case "Constituent group"
					Return ConstituentBatchRowEditForm8Data.ISORGANIZATIONVALUES.Constituent_Group
			End Select
			' Any text outside the list reaches this line, including Nothing and the empty string,
			' and raises an exception naming the parameter.
			Throw New ArgumentOutOfRangeException("description")
		End Function

		''' <summary>
		''' This is the reverse of ISORGANIZATIONVALUES_GetId. Note the space in "Constituent group"
		''' compared with the underscore in the Constituent_Group member.
		''' </summary>
		Public Shared Function ISORGANIZATIONVALUES_GetDescription(id As ConstituentBatchRowEditForm8Data.ISORGANIZATIONVALUES) As String
			Select Case id
				Case ConstituentBatchRowEditForm8Data.ISORGANIZATIONVALUES.Individual
					Return "Individual"
				Case ConstituentBatchRowEditForm8Data.ISORGANIZATIONVALUES.Organization
					Return "Organization"
				Case ConstituentBatchRowEditForm8Data.ISORGANIZATIONVALUES.Household
					Return "Household"
				Case ConstituentBatchRowEditForm8Data.ISORGANIZATIONVALUES.Constituent_Group
					Return "Constituent group"
			End Select
			' A value outside the four cases, such as an integer cast to the enumeration, returns
			' an empty string rather than throwing. This differs from the GetId functions.
			Return String.Empty
		End Function

		''' <summary>
		''' The order "Unknown", "Male", "Female" is the order a list shows. It is not derived from
		''' the enumeration's numeric values.
		''' </summary>
		Public Shared Function GENDERCODEVALUES_GetList() As String()
			Return New String() {"Unknown", "Male", "Female"}
		End Function

		Public Shared Function GENDERCODEVALUES_GetId(description As String) As ConstituentBatchRowEditForm8Data.GENDERCODEVALUES
			Select Case description
				Case "Unknown"
					Return ConstituentBatchRowEditForm8Data.GENDERCODEVALUES.Unknown
				Case "Male"
					Return ConstituentBatchRowEditForm8Data.GENDERCODEVALUES.Male
				Case "Female"
					Return ConstituentBatchRowEditForm8Data.GENDERCODEVALUES.Female
			End Select
			Throw New ArgumentOutOfRangeException("description")
		End Function

		Public Shared Function GENDERCODEVALUES_GetDescription(id As ConstituentBatchRowEditForm8Data.GENDERCODEVALUES) As String
			Select Case id
				Case ConstituentBatchRowEditForm8Data.GENDERCODEVALUES.Unknown
					Return "Unknown"
				Case ConstituentBatchRowEditForm8Data.GENDERCODEVALUES.Male
					Return "Male"
				Case ConstituentBatchRowEditForm8Data.GENDERCODEVALUES.Female
					Return "Female"
			End Select
			Return String.Empty
		End Function

		Public Shared Function EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES_GetList() As String()
			Return New String() {"None", "Currently Attending", "Incomplete", "Graduated"}
		End Function

		Public Shared Function EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES_GetId(description As String) As ConstituentBatchRowEditForm8Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES
			Select Case description
				Case "None"
					Return ConstituentBatchRowEditForm8Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.None
				Case "Currently Attending"
					' The text "Currently Attending" maps to the member Currently_Attending. The
					' description cannot be found by converting the member name directly.
					Return ConstituentBatchRowEditForm8Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Currently_Attending
				Case "Incomplete"
					Return ConstituentBatchRowEditForm8Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Incomplete
				Case "Graduated"
					Return ConstituentBatchRowEditForm8Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Graduated
			End Select
			Throw New ArgumentOutOfRangeException("description")
		End Function

		Public Shared Function EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES_GetDescription(id As ConstituentBatchRowEditForm8Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES) As String
			Select Case id
				Case ConstituentBatchRowEditForm8Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.None
					Return "None"
				Case ConstituentBatchRowEditForm8Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Currently_Attending
					Return "Currently Attending"
				Case ConstituentBatchRowEditForm8Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Incomplete
					Return "Incomplete"
				Case ConstituentBatchRowEditForm8Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Graduated
					Return "Graduated"
			End Select
			' As with the other GetDescription functions, an unlisted value gives an empty string.
			Return String.Empty
		End Function

		''' <summary>
		''' These texts are the same as the gender list, but they belong to a separate enumeration
		''' type. Values from the two enumerations cannot be used in place of each other under
		''' Option Strict.
		''' </summary>
		Public Shared Function SPOUSE_GENDERCODEVALUES_GetList() As String()
			Return New String() {"Unknown", "Male", "Female"}
		End Function

		Public Shared Function SPOUSE_GENDERCODEVALUES_GetId(description As String) As ConstituentBatchRowEditForm8Data.SPOUSE_GENDERCODEVALUES
			Select Case description
				Case "Unknown"
					Return ConstituentBatchRowEditForm8Data.SPOUSE_GENDERCODEVALUES.Unknown
				Case "Male"
					Return ConstituentBatchRowEditForm8Data.SPOUSE_GENDERCODEVALUES.Male
				Case "Female"
					Return ConstituentBatchRowEditForm8Data.SPOUSE_GENDERCODEVALUES.Female
			End Select
			' Unmatched spouse gender text throws, in the same way as the other GetId functions.
			Throw New ArgumentOutOfRangeException("description")
		End Function

		Public Shared Function SPOUSE_GENDERCODEVALUES_GetDescription(id As ConstituentBatchRowEditForm8Data.SPOUSE_GENDERCODEVALUES) As String
			Select Case id
				Case ConstituentBatchRowEditForm8Data.SPOUSE_GENDERCODEVALUES.Unknown
					Return "Unknown"
				Case ConstituentBatchRowEditForm8Data.SPOUSE_GENDERCODEVALUES.Male
					Return "Male"
				Case ConstituentBatchRowEditForm8Data.SPOUSE_GENDERCODEVALUES.Female
					Return "Female"
			End Select
			' An unlisted spouse gender value returns an empty string.
			Return String.Empty
		End Function
	End Class
End Namespace

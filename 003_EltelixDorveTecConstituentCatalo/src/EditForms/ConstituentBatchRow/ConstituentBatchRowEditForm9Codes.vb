' Converts between display strings and the enumeration values of ConstituentBatchRowEditForm9Data
' for four coded fields: constituent type, gender, educational history status and spouse gender.
' Each field has a trio of shared functions: GetList gives the descriptions, GetId turns a
' description into an enum value, and GetDescription turns an enum value back into its
' description. The class holds no state, so the functions can be called in any order. For every
' listed string s, GetDescription(GetId(s)) returns s unchanged.
Imports System

Namespace EditForms.ConstituentBatchRow
	
	Public NotInheritable Class ConstituentBatchRowEditForm9Codes
		
		''' <summary>
		''' The constructor is private and every member is Shared, so the class is never
		''' instantiated and is used only through its type name.
		''' </summary>
		Private Sub New
			MyBase.New
		End Sub
		
		''' <summary>
		''' A new array is built on each call, so a caller can sort or change the returned list
		''' without affecting later callers.
		''' </summary>
		Public Shared Function ISORGANIZATIONVALUES_GetList() As String()
			Return New String() {"Individual", "Organization", "Household", "Constituent group"}
		End Function
		
		''' <summary>
		''' Matching is done against the literal description text, not the enum member name. For
		''' example, "Constituent group" returns Constituent_Group, while the member name spelling
		''' "Constituent_Group" falls to Case Else and throws.
		''' </summary>
		Public Shared Function ISORGANIZATIONVALUES_GetId(ByVal description As String) As ConstituentBatchRowEditForm9Data.ISORGANIZATIONVALUES
			Select Case description
				Case "Individual"
					Return ConstituentBatchRowEditForm9Data.ISORGANIZATIONVALUES.Individual
				Case "Organization"
					Return ConstituentBatchRowEditForm9Data.ISORGANIZATIONVALUES.Organization
				Case "Household"
					Return ConstituentBatchRowEditForm9Data.ISORGANIZATIONVALUES.Household
				Case "Constituent group"
					Return ConstituentBatchRowEditForm9Data.ISORGANIZATIONVALUES.Constituent_Group
				Case Else
					' GetId throws for any unlisted string, and an empty string or Nothing also
					' ends up here. GetDescription, in contrast, returns String.Empty for an
					' unlisted value. So passing an empty result from GetDescription back into
					' GetId raises this exception instead of giving a value.
					Throw New System.ArgumentOutOfRangeException("description")
			End Select
		End Function
		
		Public Shared Function ISORGANIZATIONVALUES_GetDescription(ByVal id As ConstituentBatchRowEditForm9Data.ISORGANIZATIONVALUES) As String
			Select Case id
				Case ConstituentBatchRowEditForm9Data.ISORGANIZATIONVALUES.Individual
					Return "Individual"
				Case ConstituentBatchRowEditForm9Data.ISORGANIZATIONVALUES.Organization
					Return "Organization"
				Case ConstituentBatchRowEditForm9Data.ISORGANIZATIONVALUES.Household
					Return "Household"
				Case ConstituentBatchRowEditForm9Data.ISORGANIZATIONVALUES.Constituent_Group
					Return "Constituent group"
				Case Else
					' This case is reached only by an enum value outside the four named members,
					' such as an integer cast to the enum type.
					Return String.Empty
			End Select
		End Function
		
		Public Shared Function GENDERCODEVALUES_GetList() As String()
			Return New String() {"Unknown", "Male", "Female"}
		End Function
		
		Public Shared Function GENDERCODEVALUES_GetId(ByVal description As String) As ConstituentBatchRowEditForm9Data.GENDERCODEVALUES
			Select Case description
				Case "Unknown"
					Return ConstituentBatchRowEditForm9Data.GENDERCODEVALUES.Unknown
				Case "Male"
					Return ConstituentBatchRowEditForm9Data.GENDERCODEVALUES.Male
				Case "Female"
					Return ConstituentBatchRowEditForm9Data.GENDERCODEVALUES.Female
				Case Else
					Throw New System.ArgumentOutOfRangeException("description")
			End Select
		End Function
		
		Public Shared Function GENDERCODEVALUES_GetDescription(ByVal id As ConstituentBatchRowEditForm9Data.GENDERCODEVALUES) As String
			Select Case id
				Case ConstituentBatchRowEditForm9Data.GENDERCODEVALUES.Unknown
					Return "Unknown"
				Case ConstituentBatchRowEditForm9Data.GENDERCODEVALUES.Male
					Return "Male"
				Case ConstituentBatchRowEditForm9Data.GENDERCODEVALUES.Female
					Return "Female"
				Case Else
					Return String.Empty
			End Select
		End Function
		
		''' <summary>
		''' These descriptions contain spaces where the enum members use underscores, e.g.
		''' "Currently Attending" maps to Currently_Attending, so calling ToString on the enum does
		''' not reproduce them.
		''' </summary>
		Public Shared Function EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES_GetList() As String()
			Return New String() {"None", "Currently Attending", "Incomplete", "Graduated"}
		End Function
		
		Public Shared Function EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES_GetId(ByVal description As String) As ConstituentBatchRowEditForm9Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES
			Select Case description
				Case "None"
					Return ConstituentBatchRowEditForm9Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.None
				Case "Currently Attending"
					Return ConstituentBatchRowEditForm9Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Currently_Attending
				Case "Incomplete"
					Return ConstituentBatchRowEditForm9Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Incomplete
				Case "Graduated"
					Return ConstituentBatchRowEditForm9Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Graduated
				Case Else
					Throw New System.ArgumentOutOfRangeException("description")
			End Select
		End Function
		
		Public Shared Function EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES_GetDescription(ByVal id As ConstituentBatchRowEditForm9Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES) As String
			Select Case id
				Case ConstituentBatchRowEditForm9Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.None
					Return "None"
				Case ConstituentBatchRowEditForm9Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Currently_Attending
					Return "Currently Attending"
				Case ConstituentBatchRowEditForm9Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Incomplete
					Return "Incomplete"
				Case ConstituentBatchRowEditForm9Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Graduated
					Return "Graduated"
				Case Else
					Return String.Empty
			End Select
		End Function
		
		''' <summary>
		''' The strings are the same as the gender list, but they map to the separate
		''' SPOUSE_GENDERCODEVALUES type. A GENDERCODEVALUES value cannot be passed to these
		''' functions without conversion.
		''' </summary>
		Public Shared Function SPOUSE_GENDERCODEVALUES_GetList() As String()
			Return New String() {"Unknown", "Male", "Female"}
		End Function
		
		Public Shared Function SPOUSE_GENDERCODEVALUES_GetId(ByVal description As String) As ConstituentBatchRowEditForm9Data.SPOUSE_GENDERCODEVALUES
			Select Case description
				Case "Unknown"
					Return ConstituentBatchRowEditForm9Data.SPOUSE_GENDERCODEVALUES.Unknown
				Case "Male"
					Return ConstituentBatchRowEditForm9Data.SPOUSE_GENDERCODEVALUES.Male
				Case "Female"
					Return ConstituentBatchRowEditForm9Data.SPOUSE_GENDERCODEVALUES.Female
				Case Else
					Throw New System.ArgumentOutOfRangeException("description")
			End Select
		End Function
		
		Public Shared Function SPOUSE_GENDERCODEVALUES_GetDescription(ByVal id As ConstituentBatchRowEditForm9Data.SPOUSE_GENDERCODEVALUES) As String
			Select Case id
				Case ConstituentBatchRowEditForm9Data.SPOUSE_GENDERCODEVALUES.Unknown
					Return "Unknown"
				Case ConstituentBatchRowEditForm9Data.SPOUSE_GENDERCODEVALUES.Male
					Return "Male"
				Case ConstituentBatchRowEditForm9Data.SPOUSE_GENDERCODEVALUES.Female
					Return "Female"
				Case Else
					Return String.Empty
			End Select
		End Function
	End Class
	
End Namespace

' Converts between display texts and ConstituentBatchRowCommitAddForm3Data enumeration values for
' four coded fields: constituent type, gender, educational constituency status and spouse gender.
' Each field has a region of three shared functions. GetList gives the texts in a fixed order,
' GetId maps one text to its enum member, and GetDescription maps the member back to its text. The
' three functions in a region repeat the same strings, so a text added or renamed in one must be
' changed in all three. Otherwise a round trip will throw or return an empty string.
Imports System
#If Not net20 Then
#End If


Imports System.Xml.Serialization

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec

Namespace AddForms.Constituent

Public NotInheritable Class ConstituentBatchRowCommitAddForm3Codes

Private Sub New()
End Sub

#Region "IsOrganization"

''' <summary>
''' Builds a new four-element array on each call, because New String(3) holds indexes 0 to 3.
''' Callers may change the returned array without affecting later calls. The order is Individual,
''' Organization, Household, Constituent group.
''' </summary>
Public Shared Function ISORGANIZATIONVALUES_GetList() As String()
	Dim values As String() = New String(3) {}
	values(0) = ("Individual")
	values(1) = ("Organization")
	values(2) = ("Household")
	values(3) = ("Constituent group")
	Return values
End Function

''' <summary>
''' Accepts only the texts that GetList returns. For example, "Household" yields
''' ISORGANIZATIONVALUES.Household, while any other text, such as "Group", throws
''' ArgumentOutOfRangeException naming the description parameter.
''' </summary>
Public Shared Function ISORGANIZATIONVALUES_GetId(ByVal description As String) As ConstituentBatchRowCommitAddForm3Data.ISORGANIZATIONVALUES
	Select Case description
		Case "Individual"
            Return ConstituentBatchRowCommitAddForm3Data.ISORGANIZATIONVALUES.Individual
		Case "Organization"
            Return ConstituentBatchRowCommitAddForm3Data.ISORGANIZATIONVALUES.Organization
		Case "Household"
            Return ConstituentBatchRowCommitAddForm3Data.ISORGANIZATIONVALUES.Household
		Case "Constituent group"
            Return ConstituentBatchRowCommitAddForm3Data.ISORGANIZATIONVALUES.Constituent_Group
		Case Else
			Throw New ArgumentOutOfRangeException("description")
	End Select
End Function

''' <summary>
''' Inverse of ISORGANIZATIONVALUES_GetId. For an enum value not listed here, such as an integer
''' cast to the enum, it returns an empty string instead of throwing, and passing that result to
''' GetId would throw.
''' </summary>
Public Shared Function ISORGANIZATIONVALUES_GetDescription(ByVal id As ConstituentBatchRowCommitAddForm3Data.ISORGANIZATIONVALUES) As String
	Select Case id
        Case ConstituentBatchRowCommitAddForm3Data.ISORGANIZATIONVALUES.Individual
			Return "Individual"
        Case ConstituentBatchRowCommitAddForm3Data.ISORGANIZATIONVALUES.Organization
			Return "Organization"
        Case ConstituentBatchRowCommitAddForm3Data.ISORGANIZATIONVALUES.Household
			Return "Household"
        Case ConstituentBatchRowCommitAddForm3Data.ISORGANIZATIONVALUES.Constituent_Group
			Return "Constituent group"
		Case Else
			Return String.Empty
	End Select
End Function


#End Region

#Region "GenderCode"

''' <summary>
''' Same three texts in the same order as SPOUSE_GENDERCODEVALUES_GetList. The two return separate
''' enum types, so an id from one cannot be passed to the other's GetDescription without conversion.
''' </summary>
Public Shared Function GENDERCODEVALUES_GetList() As String()
	Dim values As String() = New String(2) {}
	values(0) = ("Unknown")
	values(1) = ("Male")
	values(2) = ("Female")
	Return values
End Function

''' <summary>
''' An unlisted text throws ArgumentOutOfRangeException, unlike GENDERCODEVALUES_GetDescription,
''' which returns String.Empty for an unlisted id.
''' </summary>
Public Shared Function GENDERCODEVALUES_GetId(ByVal description As String) As ConstituentBatchRowCommitAddForm3Data.GENDERCODEVALUES
	Select Case description
		Case "Unknown"
            Return ConstituentBatchRowCommitAddForm3Data.GENDERCODEVALUES.Unknown
		Case "Male"
            Return ConstituentBatchRowCommitAddForm3Data.GENDERCODEVALUES.Male
		Case "Female"
            Return ConstituentBatchRowCommitAddForm3Data.GENDERCODEVALUES.Female
		Case Else
			Throw New ArgumentOutOfRangeException("description")
	End Select
End Function

Public Shared Function GENDERCODEVALUES_GetDescription(ByVal id As ConstituentBatchRowCommitAddForm3Data.GENDERCODEVALUES) As String
	Select Case id
        Case ConstituentBatchRowCommitAddForm3Data.GENDERCODEVALUES.Unknown
			Return "Unknown"
        Case ConstituentBatchRowCommitAddForm3Data.GENDERCODEVALUES.Male
			Return "Male"
        Case ConstituentBatchRowCommitAddForm3Data.GENDERCODEVALUES.Female
			Return "Female"
		Case Else
			Return String.Empty
	End Select
End Function


#End Region

#Region "EducationalHistory_ConstituencyStatusCode"

''' <summary>
''' The second entry is "Currently Attending", while its enum member is Currently_Attending. GetId
''' and GetDescription translate between the spaced text and the underscored name.
''' </summary>
Public Shared Function EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES_GetList() As String()
	Dim values As String() = New String(3) {}
	values(0) = ("Unknown")
	values(1) = ("Currently Attending")
	values(2) = ("Incomplete")
	values(3) = ("Graduated")
	Return values
End Function

Public Shared Function EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES_GetId(ByVal description As String) As ConstituentBatchRowCommitAddForm3Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES
	Select Case description
		Case "Unknown"
            Return ConstituentBatchRowCommitAddForm3Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Unknown
		Case "Currently Attending"
            Return ConstituentBatchRowCommitAddForm3Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Currently_Attending
		Case "Incomplete"
            Return ConstituentBatchRowCommitAddForm3Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Incomplete
		Case "Graduated"
            Return ConstituentBatchRowCommitAddForm3Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Graduated
		Case Else
			Throw New ArgumentOutOfRangeException("description")
	End Select
End Function

Public Shared Function EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES_GetDescription(ByVal id As ConstituentBatchRowCommitAddForm3Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES) As String
	Select Case id
        Case ConstituentBatchRowCommitAddForm3Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Unknown
			Return "Unknown"
        Case ConstituentBatchRowCommitAddForm3Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Currently_Attending
			Return "Currently Attending"
        Case ConstituentBatchRowCommitAddForm3Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Incomplete
			Return "Incomplete"
        Case ConstituentBatchRowCommitAddForm3Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Graduated
			Return "Graduated"
		Case Else
			Return String.Empty
	End Select
End Function


#End Region

#Region "SpouseGenderCode"

Public Shared Function SPOUSE_GENDERCODEVALUES_GetList() As String()
	Dim values As String() = New String(2) {}
	values(0) = ("Unknown")
	values(1) = ("Male")
	values(2) = ("Female")
	Return values
End Function

''' <summary>
''' Mirrors GENDERCODEVALUES_GetId with the same texts but returns the spouse enum type. An unlisted
''' text throws ArgumentOutOfRangeException.
''' </summary>
Public Shared Function SPOUSE_GENDERCODEVALUES_GetId(ByVal description As String) As ConstituentBatchRowCommitAddForm3Data.SPOUSE_GENDERCODEVALUES
	Select Case description
		Case "Unknown"
            Return ConstituentBatchRowCommitAddForm3Data.SPOUSE_GENDERCODEVALUES.Unknown
		Case "Male"
            Return ConstituentBatchRowCommitAddForm3Data.SPOUSE_GENDERCODEVALUES.Male
		Case "Female"
            Return ConstituentBatchRowCommitAddForm3Data.SPOUSE_GENDERCODEVALUES.Female
		Case Else
			Throw New ArgumentOutOfRangeException("description")
	End Select
End Function

''' <summary>
''' For example, passing the result of SPOUSE_GENDERCODEVALUES_GetId("Female") back here returns
''' "Female". Any value outside the three listed members gives String.Empty.
''' </summary>
Public Shared Function SPOUSE_GENDERCODEVALUES_GetDescription(ByVal id As ConstituentBatchRowCommitAddForm3Data.SPOUSE_GENDERCODEVALUES) As String
	Select Case id
        Case ConstituentBatchRowCommitAddForm3Data.SPOUSE_GENDERCODEVALUES.Unknown
			Return "Unknown"
        Case ConstituentBatchRowCommitAddForm3Data.SPOUSE_GENDERCODEVALUES.Male
			Return "Male"
        Case ConstituentBatchRowCommitAddForm3Data.SPOUSE_GENDERCODEVALUES.Female
			Return "Female"
		Case Else
			Return String.Empty
	End Select
End Function


#End Region


End Class

End Namespace

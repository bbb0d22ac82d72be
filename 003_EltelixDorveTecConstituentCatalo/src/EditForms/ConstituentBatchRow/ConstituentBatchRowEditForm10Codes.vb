' Converts between display strings and the enum values of four coded fields in the form data type.
' Each field has three functions. GetList returns the descriptions in a fixed order, GetId maps a
' description to its enum member, and GetDescription maps an enum member back to its text. GetId
' is strict: any string that is not one of the listed literals throws ArgumentOutOfRangeException.
' GetDescription is lenient and returns an empty string for a value with no case. The literals in
' each list and in both Select blocks must stay identical, or a choice taken from the list will
' throw when it is passed to GetId.
Imports System
Imports System.Collections.Generic
Imports Eltelix.DorveTec.XmlTypes

Namespace EditForms.ConstituentBatchRow
    Public NotInheritable Class ConstituentBatchRowEditForm10Codes

        ''' <summary>
        ''' Private, so the class holds only shared lookup functions and is never instantiated.
        ''' </summary>
        Private Sub New()
            ' this class is not creatable
        End Sub

        Public Shared Function ISORGANIZATIONVALUES_GetList() As String()
            ' In VB the bound is the upper index, so New String(3) gives four slots, 0 to 3. Their
            ' order is the order callers receive.
            Dim list As String() = New String(3) {}
            list(0) = "Individual"
            list(1) = "Organization"
            list(2) = "Household"
            list(3) = "Constituent group"
            Return list
        End Function

        Public Shared Function ISORGANIZATIONVALUES_GetId(description As String) As ConstituentBatchRowEditForm10Data.ISORGANIZATIONVALUES
            ' Matches against the same literals that GetList returns, so any entry from that list
            ' round-trips. A string such as "Group", or an empty string, reaches Case Else.
            Select Case description
                Case "Individual"
                    Return ConstituentBatchRowEditForm10Data.ISORGANIZATIONVALUES.Individual

                Case "Organization"
                    Return ConstituentBatchRowEditForm10Data.ISORGANIZATIONVALUES.Organization

                Case "Household"
                    Return ConstituentBatchRowEditForm10Data.ISORGANIZATIONVALUES.Household

                Case "Constituent group"
                    ' The description has a space but the enum member uses an underscore, so the
                    ' text and the member name differ.
                    Return ConstituentBatchRowEditForm10Data.ISORGANIZATIONVALUES.Constituent_Group

                Case Else
                    ' The parameter name is passed, so the exception identifies the bad argument
                    ' rather than the value.
                    Throw New ArgumentOutOfRangeException("description")
            End Select
        End Function

        Public Shared Function ISORGANIZATIONVALUES_GetDescription(id As ConstituentBatchRowEditForm10Data.ISORGANIZATIONVALUES) As String
            ' Covers integer values cast to the enum that match no named member. For example,
            ' CType(99, ISORGANIZATIONVALUES) falls to Case Else.
            Select Case id
                Case ConstituentBatchRowEditForm10Data.ISORGANIZATIONVALUES.Individual
                    Return "Individual"

                Case ConstituentBatchRowEditForm10Data.ISORGANIZATIONVALUES.Organization
                    Return "Organization"

                Case ConstituentBatchRowEditForm10Data.ISORGANIZATIONVALUES.Household
                    Return "Household"

                Case ConstituentBatchRowEditForm10Data.ISORGANIZATIONVALUES.Constituent_Group
                    Return "Constituent group"

                Case Else
                    ' Returns empty text instead of throwing, so showing an unexpected value does
                    ' not fail. Passing that empty text back to GetId does throw.
                    Return String.Empty
            End Select
        End Function

        Public Shared Function GENDERCODEVALUES_GetList() As String()
            ' New String(2) gives three slots, 0 to 2.
            Dim list As String() = New String(2) {}
            list(0) = "Unknown"
            list(1) = "Male"
            list(2) = "Female"
            Return list
        End Function

        Public Shared Function GENDERCODEVALUES_GetId(description As String) As ConstituentBatchRowEditForm10Data.GENDERCODEVALUES
            ' Any description other than the three listed throws. A caller filling this field from
            ' free text must catch the exception or check the list first.
            Select Case description
                Case "Unknown"
                    Return ConstituentBatchRowEditForm10Data.GENDERCODEVALUES.Unknown

                Case "Male"
                    Return ConstituentBatchRowEditForm10Data.GENDERCODEVALUES.Male

                Case "Female"
                    Return ConstituentBatchRowEditForm10Data.GENDERCODEVALUES.Female

                Case Else
                    Throw New ArgumentOutOfRangeException("description")
            End Select
        End Function

        Public Shared Function GENDERCODEVALUES_GetDescription(id As ConstituentBatchRowEditForm10Data.GENDERCODEVALUES) As String
            Select Case id
                Case ConstituentBatchRowEditForm10Data.GENDERCODEVALUES.Unknown
                    Return "Unknown"

                Case ConstituentBatchRowEditForm10Data.GENDERCODEVALUES.Male
                    Return "Male"

                Case ConstituentBatchRowEditForm10Data.GENDERCODEVALUES.Female
                    Return "Female"

                Case Else
                    Return String.Empty
            End Select
        End Function

        Public Shared Function EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES_GetList() As String()
            ' Four statuses, stored at indexes 0 to 3.
            Dim list As String() = New String(3) {}
            list(0) = "None"
            list(1) = "Currently Attending"
            list(2) = "Incomplete"
            list(3) = "Graduated"
            Return list
        End Function

        Public Shared Function EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES_GetId(description As String) As ConstituentBatchRowEditForm10Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES
            ' "Currently Attending" has to match exactly, including the space, to map to
            ' Currently_Attending.
            Select Case description
                Case "None"
                    Return ConstituentBatchRowEditForm10Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.None

                Case "Currently Attending"
                    Return ConstituentBatchRowEditForm10Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Currently_Attending

                Case "Incomplete"
                    Return ConstituentBatchRowEditForm10Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Incomplete

                Case "Graduated"
                    Return ConstituentBatchRowEditForm10Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Graduated

                Case Else
                    Throw New ArgumentOutOfRangeException("description")
            End Select
        End Function

        Public Shared Function EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES_GetDescription(id As ConstituentBatchRowEditForm10Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES) As String
            ' Mirror of the GetId above. An unnamed value yields an empty string instead of an
            ' exception.
            Select Case id
                Case ConstituentBatchRowEditForm10Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.None
                    Return "None"

                Case ConstituentBatchRowEditForm10Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Currently_Attending
                    Return "Currently Attending"

                Case ConstituentBatchRowEditForm10Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Incomplete
                    Return "Incomplete"

                Case ConstituentBatchRowEditForm10Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Graduated
                    Return "Graduated"

                Case Else
                    Return String.Empty
            End Select
        End Function

        Public Shared Function SPOUSE_GENDERCODEVALUES_GetList() As String()
            ' Holds the same three texts as the gender list, but they feed a separate enum type. A
            ' value from one field converts to the other only through its description or a cast.
            Dim list As String() = New String(2) {}
            list(0) = "Unknown"
            list(1) = "Male"
            list(2) = "Female"
            Return list
        End Function

        Public Shared Function SPOUSE_GENDERCODEVALUES_GetId(description As String) As ConstituentBatchRowEditForm10Data.SPOUSE_GENDERCODEVALUES
            ' Strict like the other GetId functions. An unlisted description throws
            ' ArgumentOutOfRangeException.
            Select Case description
                Case "Unknown"
                    Return ConstituentBatchRowEditForm10Data.SPOUSE_GENDERCODEVALUES.Unknown

                Case "Male"
                    Return ConstituentBatchRowEditForm10Data.SPOUSE_GENDERCODEVALUES.Male

                Case "Female"
                    Return ConstituentBatchRowEditForm10Data.SPOUSE_GENDERCODEVALUES.Female

                Case Else
                    Throw New ArgumentOutOfRangeException("description")
            End Select
        End Function

        Public Shared Function SPOUSE_GENDERCODEVALUES_GetDescription(id As ConstituentBatchRowEditForm10Data.SPOUSE_GENDERCODEVALUES) As String
            ' Maps spouse gender values back to text. An unnamed value falls to Case Else.
            Select Case id
                Case ConstituentBatchRowEditForm10Data.SPOUSE_GENDERCODEVALUES.Unknown
                    Return "Unknown"

                Case ConstituentBatchRowEditForm10Data.SPOUSE_GENDERCODEVALUES.Male
                    Return "Male"

                Case ConstituentBatchRowEditForm10Data.SPOUSE_GENDERCODEVALUES.Female
                    Return "Female"

                Case Else
                    ' Empty text signals a value with no description. Callers that pass the result
                    ' back to GetId will get an exception.
                    Return String.Empty
            End Select
        End Function

    End Class

End Namespace

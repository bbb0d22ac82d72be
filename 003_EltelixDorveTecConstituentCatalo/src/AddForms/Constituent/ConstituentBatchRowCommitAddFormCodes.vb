' Translates between display texts and the ConstituentBatchRowCommitAddFormData enum members for
' four choice fields: constituent type, gender, educational history status and spouse gender. Each
' field has three shared functions. GetList supplies the texts in a fixed order, GetId turns a
' chosen text back into its member, and GetDescription turns a member into its text. Each text
' from a GetList array survives a GetId then GetDescription round trip unchanged. The class holds
' no state and its constructor is private, so calls are independent and need no order.
#Region "Namespaces"

Option Explicit On
Option Strict On

Imports System.Runtime.CompilerServices

#End Region ' Namespaces

Namespace AddForms.Constituent
Public NotInheritable Class ConstituentBatchRowCommitAddFormCodes

    ' Prevent direct instantiation.
    Private Sub New()
        Return
    End Sub

#Region "Id to Value Enum"

#Region "IsOrganizationValues"

    ''' <summary>
    ''' Builds a new array on each call, so a caller that sorts or edits the result does not change
    ''' what later calls return; the order follows the Case order of the two functions below.
    ''' </summary>
    Public Shared Function ISORGANIZATIONVALUES_GetList() As String()
        ' These texts must match the Case labels in ISORGANIZATIONVALUES_GetId exactly, or a value
        ' picked from this list will throw there.
        Dim isOrganizationValuesValues As String() = {"Individual", "Organization", "Household", "Constituent group"}
        Return isOrganizationValuesValues
    End Function

    ''' <summary>
    ''' Compares the whole description against the four texts; for example "Household" yields the
    ''' Household member, while an empty string or Nothing falls to Case Else.
    ''' </summary>
    Public Shared Function ISORGANIZATIONVALUES_GetId(description As String) As ConstituentBatchRowCommitAddFormData.ISORGANIZATIONVALUES
        Select Case description
            Case "Individual"
                Return ConstituentBatchRowCommitAddFormData.ISORGANIZATIONVALUES.Individual

            Case "Organization"
                Return ConstituentBatchRowCommitAddFormData.ISORGANIZATIONVALUES.Organization

            Case "Household"
                Return ConstituentBatchRowCommitAddFormData.ISORGANIZATIONVALUES.Household

            Case "Constituent group"
                Return ConstituentBatchRowCommitAddFormData.ISORGANIZATIONVALUES.Constituent_Group

            Case Else
                ' Unmatched text raises instead of defaulting, so callers passing typed-in input
                ' must catch ArgumentOutOfRangeException or offer only GetList entries.
                Throw New ArgumentOutOfRangeException("description")
        End Select
    End Function

    Public Shared Function ISORGANIZATIONVALUES_GetDescription(id As ConstituentBatchRowCommitAddFormData.ISORGANIZATIONVALUES) As String
        Select Case id
            Case ConstituentBatchRowCommitAddFormData.ISORGANIZATIONVALUES.Individual
                Return "Individual"

            Case ConstituentBatchRowCommitAddFormData.ISORGANIZATIONVALUES.Organization
                Return "Organization"

            Case ConstituentBatchRowCommitAddFormData.ISORGANIZATIONVALUES.Household
                Return "Household"

            Case ConstituentBatchRowCommitAddFormData.ISORGANIZATIONVALUES.Constituent_Group
                Return "Constituent group"

            Case Else
                ' A value outside the four members, such as one cast from an unlisted integer,
                ' gives an empty string instead of an exception; passing that back to GetId
                ' throws, so the round trip holds only for defined members.
                Return String.Empty
        End Select
    End Function

#End Region  ' IsOrganizationValues

#Region "GenderCodeValues"

    ''' <summary>
    ''' Same three texts as SPOUSE_GENDERCODEVALUES_GetList, but the two feed separate enum types,
    ''' so under Option Strict a member of one cannot go to the other's GetDescription without a
    ''' conversion.
    ''' </summary>
    Public Shared Function GENDERCODEVALUES_GetList() As String()
        Dim genderCodeValuesValues As String() = {"Unknown", "Male", "Female"}
        Return genderCodeValuesValues
    End Function

    ''' <summary>
    ''' "Unknown" is a listed choice mapped to a defined member here, not a fallback; any unlisted
    ''' text still throws.
    ''' </summary>
    Public Shared Function GENDERCODEVALUES_GetId(description As String) As ConstituentBatchRowCommitAddFormData.GENDERCODEVALUES
        Select Case description
            Case "Unknown"
                Return ConstituentBatchRowCommitAddFormData.GENDERCODEVALUES.Unknown

            Case "Male"
                Return ConstituentBatchRowCommitAddFormData.GENDERCODEVALUES.Male

            Case "Female"
                Return ConstituentBatchRowCommitAddFormData.GENDERCODEVALUES.Female

            Case Else
                Throw New ArgumentOutOfRangeException("description")
        End Select
    End Function

    Public Shared Function GENDERCODEVALUES_GetDescription(id As ConstituentBatchRowCommitAddFormData.GENDERCODEVALUES) As String
        Select Case id
            Case ConstituentBatchRowCommitAddFormData.GENDERCODEVALUES.Unknown
                Return "Unknown"

            Case ConstituentBatchRowCommitAddFormData.GENDERCODEVALUES.Male
                Return "Male"

            Case ConstituentBatchRowCommitAddFormData.GENDERCODEVALUES.Female
                Return "Female"

            ' An undefined value gives String.Empty, not "Unknown", so callers cannot tell it
            ' apart from a missing choice by text alone.
            Case Else
                Return String.Empty
        End Select
    End Function

#End Region  ' GenderCodeValues

#Region "EducationHistoryConstituencyStatusCodeValues"

    ''' <summary>
    ''' "Currently Attending" maps to the member Currently_Attending, so the member name differs
    ''' from the display text; use GetDescription rather than the enum's ToString when showing a
    ''' value.
    ''' </summary>
    Public Shared Function EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES_GetList() As String()
        Dim educationHistoryConstituencyStatusCodeValuesValues As String() = {"Unknown", "Currently Attending", "Incomplete", "Graduated"}
        Return educationHistoryConstituencyStatusCodeValuesValues
    End Function

    Public Shared Function EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES_GetId(description As String) As ConstituentBatchRowCommitAddFormData.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES
        Select Case description
            Case "Unknown"
                Return ConstituentBatchRowCommitAddFormData.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Unknown

            Case "Currently Attending"
                Return ConstituentBatchRowCommitAddFormData.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Currently_Attending

            Case "Incomplete"
                Return ConstituentBatchRowCommitAddFormData.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Incomplete

            Case "Graduated"
                Return ConstituentBatchRowCommitAddFormData.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Graduated

            Case Else
                ' Same rule as the other lookups: text not in the list raises.
                Throw New ArgumentOutOfRangeException("description")
        End Select
    End Function

    Public Shared Function EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES_GetDescription(id As ConstituentBatchRowCommitAddFormData.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES) As String
        Select Case id
            Case ConstituentBatchRowCommitAddFormData.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Unknown
                Return "Unknown"

            Case ConstituentBatchRowCommitAddFormData.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Currently_Attending
                Return "Currently Attending"

            Case ConstituentBatchRowCommitAddFormData.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Incomplete
                Return "Incomplete"

            Case ConstituentBatchRowCommitAddFormData.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Graduated
                Return "Graduated"

            Case Else
                ' Mirrors the other GetDescription functions: undefined members give an empty
                ' string.
                Return String.Empty
        End Select
    End Function

#End Region  ' EducationHistoryConstituencyStatusCodeValues

#Region "SpouseGenderCodeValues"

    Public Shared Function SPOUSE_GENDERCODEVALUES_GetList() As String()
        Dim spouseGenderCodeValuesValues As String() = {"Unknown", "Male", "Female"}
        Return spouseGenderCodeValuesValues
    End Function

    ''' <summary>
    ''' Kept apart from GENDERCODEVALUES_GetId because it returns the spouse enum type, even though
    ''' the accepted texts are identical.
    ''' </summary>
    Public Shared Function SPOUSE_GENDERCODEVALUES_GetId(description As String) As ConstituentBatchRowCommitAddFormData.SPOUSE_GENDERCODEVALUES
        Select Case description
            Case "Unknown"
                Return ConstituentBatchRowCommitAddFormData.SPOUSE_GENDERCODEVALUES.Unknown

            Case "Male"
                Return ConstituentBatchRowCommitAddFormData.SPOUSE_GENDERCODEVALUES.Male

            Case "Female"
                Return ConstituentBatchRowCommitAddFormData.SPOUSE_GENDERCODEVALUES.Female

            Case Else
                Throw New ArgumentOutOfRangeException("description")
        End Select
    End Function

    Public Shared Function SPOUSE_GENDERCODEVALUES_GetDescription(id As ConstituentBatchRowCommitAddFormData.SPOUSE_GENDERCODEVALUES) As String
        Select Case id
            Case ConstituentBatchRowCommitAddFormData.SPOUSE_GENDERCODEVALUES.Unknown
                Return "Unknown"

            Case ConstituentBatchRowCommitAddFormData.SPOUSE_GENDERCODEVALUES.Male
                Return "Male"

            Case ConstituentBatchRowCommitAddFormData.SPOUSE_GENDERCODEVALUES.Female
                Return "Female"

            Case Else
                ' As with the main gender field, an undefined spouse value gives an empty string,
                ' which GetId would reject.
                Return String.Empty
        End Select
    End Function

#End Region  ' SpouseGenderCodeValues

#End Region  ' Id to Value Enum

End Class  ' ConstituentBatchRowCommitAddFormCodes
End Namespace

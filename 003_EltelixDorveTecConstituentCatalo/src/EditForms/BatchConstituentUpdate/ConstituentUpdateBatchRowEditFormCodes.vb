' Converts between the display text shown for three coded fields of
' ConstituentUpdateBatchRowEditFormData (constituent type, gender and spouse gender) and that
' class's enum values. Each field has a trio of functions: GetList supplies the choices, GetId
' turns a chosen string back into an enum value, and GetDescription turns an enum value into text.
' A string from GetList passed through GetId and then GetDescription comes back unchanged. The two
' directions fail differently: unknown text throws, while an unknown enum value yields an empty
' string.
Option Strict On
Option Explicit On

Imports System

Namespace EditForms.BatchConstituentUpdate

    ''' <summary>
    ''' Holds only shared functions, so the private constructor stops anyone creating an instance.
    ''' </summary>
    Public NotInheritable Class ConstituentUpdateBatchRowEditFormCodes

        ' prevent instantiation
        Private Sub New()
        End Sub


        ''' <summary>
        ''' Builds a new array on each call, so a caller can change the array it gets without
        ''' affecting later calls.
        ''' </summary>
        Public Shared Function CONSTITUENTTYPECODEVALUES_GetList() As String()
            Return New String() {"Individual", "Organization", "Household", "Constituent group"}
        End Function

        ''' <summary>
        ''' Only the four strings returned by CONSTITUENTTYPECODEVALUES_GetList are recognised; the
        ''' fourth entry maps to Constituent_Group.
        ''' </summary>
        Public Shared Function CONSTITUENTTYPECODEVALUES_GetId(ByVal description As String) As ConstituentUpdateBatchRowEditFormData.CONSTITUENTTYPECODEVALUES
            Select Case description
                Case "Individual"
                    Return ConstituentUpdateBatchRowEditFormData.CONSTITUENTTYPECODEVALUES.Individual
                Case "Organization"
                    Return ConstituentUpdateBatchRowEditFormData.CONSTITUENTTYPECODEVALUES.Organization
                Case "Household"
                    Return ConstituentUpdateBatchRowEditFormData.CONSTITUENTTYPECODEVALUES.Household
                Case "Constituent group"
                    Return ConstituentUpdateBatchRowEditFormData.CONSTITUENTTYPECODEVALUES.Constituent_Group
            End Select

            ' Any text that matches no case ends here, including Nothing and the empty string, so
            ' a caller passing free-form input must be ready for this exception.
            Throw New ArgumentOutOfRangeException("description")
        End Function

        Public Shared Function CONSTITUENTTYPECODEVALUES_GetDescription(ByVal id As ConstituentUpdateBatchRowEditFormData.CONSTITUENTTYPECODEVALUES) As String
            Select Case id
                Case ConstituentUpdateBatchRowEditFormData.CONSTITUENTTYPECODEVALUES.Individual
                    Return "Individual"
                Case ConstituentUpdateBatchRowEditFormData.CONSTITUENTTYPECODEVALUES.Organization
                    Return "Organization"
                Case ConstituentUpdateBatchRowEditFormData.CONSTITUENTTYPECODEVALUES.Household
                    Return "Household"
                Case ConstituentUpdateBatchRowEditFormData.CONSTITUENTTYPECODEVALUES.Constituent_Group
                    Return "Constituent group"
            End Select

            ' An enum value outside the four named members, such as an integer cast to this type,
            ' gives an empty string rather than an exception.
            Return String.Empty
        End Function


        Public Shared Function GENDERCODEVALUES_GetList() As String()
            Return New String() {"Unknown", "Male", "Female"}
        End Function

        ''' <summary>
        ''' Accepts exactly the three strings from GENDERCODEVALUES_GetList; any other text throws
        ''' the exception below.
        ''' </summary>
        Public Shared Function GENDERCODEVALUES_GetId(ByVal description As String) As ConstituentUpdateBatchRowEditFormData.GENDERCODEVALUES
            Select Case description
                Case "Unknown"
                    Return ConstituentUpdateBatchRowEditFormData.GENDERCODEVALUES.Unknown
                Case "Male"
                    Return ConstituentUpdateBatchRowEditFormData.GENDERCODEVALUES.Male
                Case "Female"
                    Return ConstituentUpdateBatchRowEditFormData.GENDERCODEVALUES.Female
            End Select

            Throw New ArgumentOutOfRangeException("description")
        End Function

        Public Shared Function GENDERCODEVALUES_GetDescription(ByVal id As ConstituentUpdateBatchRowEditFormData.GENDERCODEVALUES) As String
            Select Case id
                Case ConstituentUpdateBatchRowEditFormData.GENDERCODEVALUES.Unknown
                    Return "Unknown"
                Case ConstituentUpdateBatchRowEditFormData.GENDERCODEVALUES.Male
                    Return "Male"
                Case ConstituentUpdateBatchRowEditFormData.GENDERCODEVALUES.Female
                    Return "Female"
            End Select

            Return String.Empty
        End Function


        ''' <summary>
        ''' Uses the same text as the gender list but returns values of a separate enum type, so
        ''' converting a gender value into a spouse gender value means going through the description
        ''' string.
        ''' </summary>
        Public Shared Function SPOUSE_GENDERCODEVALUES_GetList() As String()
            Return New String() {"Unknown", "Male", "Female"}
        End Function

        Public Shared Function SPOUSE_GENDERCODEVALUES_GetId(ByVal description As String) As ConstituentUpdateBatchRowEditFormData.SPOUSE_GENDERCODEVALUES
            Select Case description
                Case "Unknown"
                    Return ConstituentUpdateBatchRowEditFormData.SPOUSE_GENDERCODEVALUES.Unknown
                Case "Male"
                    Return ConstituentUpdateBatchRowEditFormData.SPOUSE_GENDERCODEVALUES.Male
                Case "Female"
                    Return ConstituentUpdateBatchRowEditFormData.SPOUSE_GENDERCODEVALUES.Female
            End Select

            Throw New ArgumentOutOfRangeException("description")
        End Function

        ''' <summary>
        ''' Returns String.Empty for any value other than the three named members, in the same way
        ''' as the other GetDescription functions.
        ''' </summary>
        Public Shared Function SPOUSE_GENDERCODEVALUES_GetDescription(ByVal id As ConstituentUpdateBatchRowEditFormData.SPOUSE_GENDERCODEVALUES) As String
            Select Case id
                Case ConstituentUpdateBatchRowEditFormData.SPOUSE_GENDERCODEVALUES.Unknown
                    Return "Unknown"
                Case ConstituentUpdateBatchRowEditFormData.SPOUSE_GENDERCODEVALUES.Male
                    Return "Male"
                Case ConstituentUpdateBatchRowEditFormData.SPOUSE_GENDERCODEVALUES.Female
                    Return "Female"
            End Select

            Return String.Empty
        End Function


    End Class

End Namespace

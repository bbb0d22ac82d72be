' Translates between the text shown to users and the enum members of
' ConstituentBatchRowEditForm4Data for four code tables: constituent type, gender, educational
' constituency status and spouse gender. Each table has three shared functions: GetList supplies
' the labels in display order, GetId turns a chosen label back into an enum member, and
' GetDescription turns a stored enum member into its label. The class holds no state, so the
' functions can be called in any order. A label must be spelled identically in GetList, GetId and
' GetDescription, or a label picked from the list will fail to map back.
Imports System

Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.ConstituentBatchRow

#Region "Code tables"

    ''' <summary>
    ''' Defines codes and decodes for code tables on form ConstituentBatchRowEditForm4.
    ''' </summary>
    Public NotInheritable Class ConstituentBatchRowEditForm4Codes

        ''' <summary>
        ''' The private constructor blocks instantiation, since every member is shared.
        ''' </summary>
        Private Sub New()
        End Sub

        ''' <summary>
        ''' Order here is display order only; GetId matches by text, not by position, so reordering
        ''' the array does not change which enum member a label yields.
        ''' </summary>
        Public Shared Function ISORGANIZATIONVALUES_GetList() As String()
            Return New String() {"Individual", "Organization", "Household", "Constituent group"}
        End Function

        ''' <summary>
        ''' Round trip: "Constituent group" returns Constituent_Group, and
        ''' GetDescription(Constituent_Group) gives back "Constituent group".
        ''' </summary>
        Public Shared Function ISORGANIZATIONVALUES_GetId(ByVal description As String) As ConstituentBatchRowEditForm4Data.ISORGANIZATIONVALUES
            Select Case description
                Case "Individual"
                    Return ConstituentBatchRowEditForm4Data.ISORGANIZATIONVALUES.Individual
                Case "Organization"
                    Return ConstituentBatchRowEditForm4Data.ISORGANIZATIONVALUES.Organization
                Case "Household"
                    Return ConstituentBatchRowEditForm4Data.ISORGANIZATIONVALUES.Household
                Case "Constituent group"
                    Return ConstituentBatchRowEditForm4Data.ISORGANIZATIONVALUES.Constituent_Group
                ' Any label not listed above throws, including Nothing and the empty string,
                ' because VB string comparison treats Nothing as empty text and neither matches a
                ' case.
                Case Else
                    Throw New System.ArgumentOutOfRangeException("description")
            End Select
        End Function

        ''' <summary>
        ''' The inverse of ISORGANIZATIONVALUES_GetId, but it is lenient where GetId is strict.
        ''' </summary>
        Public Shared Function ISORGANIZATIONVALUES_GetDescription(ByVal id As ConstituentBatchRowEditForm4Data.ISORGANIZATIONVALUES) As String
            Select Case id
                Case ConstituentBatchRowEditForm4Data.ISORGANIZATIONVALUES.Individual
                    Return "Individual"
                Case ConstituentBatchRowEditForm4Data.ISORGANIZATIONVALUES.Organization
                    Return "Organization"
                Case ConstituentBatchRowEditForm4Data.ISORGANIZATIONVALUES.Household
                    Return "Household"
                Case ConstituentBatchRowEditForm4Data.ISORGANIZATIONVALUES.Constituent_Group
                    Return "Constituent group"
                ' An enum value with no case here, such as one cast from an undefined integer,
                ' yields an empty label instead of an exception.
                Case Else
                    Return String.Empty
            End Select
        End Function

        ''' <summary>
        ''' These are the same three labels as SPOUSE_GENDERCODEVALUES_GetList, but the two tables
        ''' map to separate enum types.
        ''' </summary>
        Public Shared Function GENDERCODEVALUES_GetList() As String()
            Return New String() {"Unknown", "Male", "Female"}
        End Function

        ''' <summary>
        ''' Throws ArgumentOutOfRangeException for any text other than the three labels, so the
        ''' caller must pass a value taken from GENDERCODEVALUES_GetList.
        ''' </summary>
        Public Shared Function GENDERCODEVALUES_GetId(ByVal description As String) As ConstituentBatchRowEditForm4Data.GENDERCODEVALUES
            Select Case description
                Case "Unknown"
                    Return ConstituentBatchRowEditForm4Data.GENDERCODEVALUES.Unknown
                Case "Male"
                    Return ConstituentBatchRowEditForm4Data.GENDERCODEVALUES.Male
                Case "Female"
                    Return ConstituentBatchRowEditForm4Data.GENDERCODEVALUES.Female
                Case Else
                    Throw New System.ArgumentOutOfRangeException("description")
            End Select
        End Function

        ''' <summary>
        ''' Returns String.Empty for an unlisted value rather than throwing.
        ''' </summary>
        Public Shared Function GENDERCODEVALUES_GetDescription(ByVal id As ConstituentBatchRowEditForm4Data.GENDERCODEVALUES) As String
            Select Case id
                Case ConstituentBatchRowEditForm4Data.GENDERCODEVALUES.Unknown
                    Return "Unknown"
                Case ConstituentBatchRowEditForm4Data.GENDERCODEVALUES.Male
                    Return "Male"
                Case ConstituentBatchRowEditForm4Data.GENDERCODEVALUES.Female
                    Return "Female"
                Case Else
                    Return String.Empty
            End Select
        End Function

        ''' <summary>
        ''' The labels contain spaces and capitals, so "Currently attending" would not match the
        ''' "Currently Attending" case in GetId.
        ''' </summary>
        Public Shared Function EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES_GetList() As String()
            Return New String() {"None", "Currently Attending", "Incomplete", "Graduated"}
        End Function

        ''' <summary>
        ''' A label with a space maps to an enum member whose name uses an underscore, for example
        ''' "Currently Attending" to Currently_Attending.
        ''' </summary>
        Public Shared Function EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES_GetId(ByVal description As String) As ConstituentBatchRowEditForm4Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES
            Select Case description
                Case "None"
                    Return ConstituentBatchRowEditForm4Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.None
                Case "Currently Attending"
                    Return ConstituentBatchRowEditForm4Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Currently_Attending
                Case "Incomplete"
                    Return ConstituentBatchRowEditForm4Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Incomplete
                Case "Graduated"
                    Return ConstituentBatchRowEditForm4Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Graduated
                Case Else
                    Throw New System.ArgumentOutOfRangeException("description")
            End Select
        End Function

        ''' <summary>
        ''' The underscore in an enum member name becomes a space in its label, for example
        ''' Currently_Attending gives "Currently Attending".
        ''' </summary>
        Public Shared Function EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES_GetDescription(ByVal id As ConstituentBatchRowEditForm4Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES) As String
            Select Case id
                Case ConstituentBatchRowEditForm4Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.None
                    Return "None"
                Case ConstituentBatchRowEditForm4Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Currently_Attending
                    Return "Currently Attending"
                Case ConstituentBatchRowEditForm4Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Incomplete
                    Return "Incomplete"
                Case ConstituentBatchRowEditForm4Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Graduated
                    Return "Graduated"
                Case Else
                    Return String.Empty
            End Select
        End Function

        ''' <summary>
        ''' This list is kept separate from the constituent's gender list because its labels map
        ''' into SPOUSE_GENDERCODEVALUES.
        ''' </summary>
        Public Shared Function SPOUSE_GENDERCODEVALUES_GetList() As String()
            Return New String() {"Unknown", "Male", "Female"}
        End Function

        ''' <summary>
        ''' The result is a SPOUSE_GENDERCODEVALUES member, so the label "Male" yields a different
        ''' enum type here than in GENDERCODEVALUES_GetId.
        ''' </summary>
        Public Shared Function SPOUSE_GENDERCODEVALUES_GetId(ByVal description As String) As ConstituentBatchRowEditForm4Data.SPOUSE_GENDERCODEVALUES
            Select Case description
                Case "Unknown"
                    Return ConstituentBatchRowEditForm4Data.SPOUSE_GENDERCODEVALUES.Unknown
                Case "Male"
                    Return ConstituentBatchRowEditForm4Data.SPOUSE_GENDERCODEVALUES.Male
                Case "Female"
                    Return ConstituentBatchRowEditForm4Data.SPOUSE_GENDERCODEVALUES.Female
                Case Else
                    Throw New System.ArgumentOutOfRangeException("description")
            End Select
        End Function

        ''' <summary>
        ''' Like the other GetDescription functions, an unlisted value gives an empty string, while
        ''' the matching GetId throws on unlisted text.
        ''' </summary>
        Public Shared Function SPOUSE_GENDERCODEVALUES_GetDescription(ByVal id As ConstituentBatchRowEditForm4Data.SPOUSE_GENDERCODEVALUES) As String
            Select Case id
                Case ConstituentBatchRowEditForm4Data.SPOUSE_GENDERCODEVALUES.Unknown
                    Return "Unknown"
                Case ConstituentBatchRowEditForm4Data.SPOUSE_GENDERCODEVALUES.Male
                    Return "Male"
                Case ConstituentBatchRowEditForm4Data.SPOUSE_GENDERCODEVALUES.Female
                    Return "Female"
                Case Else
                    Return String.Empty
            End Select
        End Function

    End Class

#End Region

End Namespace

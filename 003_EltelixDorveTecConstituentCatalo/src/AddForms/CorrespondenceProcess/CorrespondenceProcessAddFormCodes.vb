' Translates between the display texts of the correspondence process form's two salutation choices
' and the matching enum values on CorrespondenceProcessAddFormData. For each choice, GetList gives
' the texts in display order, GetId turns a text back into its enum value, and GetDescription does
' the reverse. As a result, GetDescription(GetId(text)) returns the same text for every listed
' entry.
Option Explicit On
Option Strict On

Namespace AddForms.CorrespondenceProcess
    Public NotInheritable Class CorrespondenceProcessAddFormCodes

        Private Sub New()
        End Sub

        ''' <summary>
        ''' Returns a new array on each call, so callers may change it without affecting later
        ''' results.
        ''' </summary>
        Public Shared Function ORGSALUTATIONCODEVALUES_GetList() As String()
            Dim a(2) As String
            a(0) = "Use organization's name"
            a(1) = "Use organization's contact"
            a(2) = "Use other name"
            Return a
        End Function

        ''' <summary>
        ''' Matches the text exactly, and case counts under the default binary string compare. Any
        ''' other text, including Nothing, throws ArgumentOutOfRangeException instead of guessing a
        ''' value.
        ''' </summary>
        Public Shared Function ORGSALUTATIONCODEVALUES_GetId(ByVal description As String) As CorrespondenceProcessAddFormData.ORGSALUTATIONCODEVALUES
            Select Case description
                Case "Use organization's name" : Return CorrespondenceProcessAddFormData.ORGSALUTATIONCODEVALUES.Use_OrganizationS_Name
                Case "Use organization's contact" : Return CorrespondenceProcessAddFormData.ORGSALUTATIONCODEVALUES.Use_OrganizationS_Contact
                Case "Use other name" : Return CorrespondenceProcessAddFormData.ORGSALUTATIONCODEVALUES.Use_Other_Name
                Case Else : Throw New ArgumentOutOfRangeException("description")
            End Select
        End Function

        ''' <summary>
        ''' A value outside the three named members, such as one produced by casting an arbitrary
        ''' number, returns String.Empty rather than throwing.
        ''' </summary>
        Public Shared Function ORGSALUTATIONCODEVALUES_GetDescription(ByVal id As CorrespondenceProcessAddFormData.ORGSALUTATIONCODEVALUES) As String
            Select Case id
                Case CorrespondenceProcessAddFormData.ORGSALUTATIONCODEVALUES.Use_OrganizationS_Name : Return "Use organization's name"
                Case CorrespondenceProcessAddFormData.ORGSALUTATIONCODEVALUES.Use_OrganizationS_Contact : Return "Use organization's contact"
                Case CorrespondenceProcessAddFormData.ORGSALUTATIONCODEVALUES.Use_Other_Name : Return "Use other name"
                Case Else : Return String.Empty
            End Select
        End Function

        Public Shared Function CONTACTSALUTATIONOPTIONCODEVALUES_GetList() As String()
            Dim a(1) As String
            a(0) = "Use organization's name"
            a(1) = "Use other name"
            Return a
        End Function

        ''' <summary>
        ''' The text "Use organization's name" also appears for the organization choice, but here it
        ''' maps to this enum type's member, so which function the caller uses decides the result.
        ''' Unknown text throws ArgumentOutOfRangeException.
        ''' </summary>
        Public Shared Function CONTACTSALUTATIONOPTIONCODEVALUES_GetId(ByVal description As String) As CorrespondenceProcessAddFormData.CONTACTSALUTATIONOPTIONCODEVALUES
            Select Case description
                Case "Use organization's name" : Return CorrespondenceProcessAddFormData.CONTACTSALUTATIONOPTIONCODEVALUES.Use_OrganizationS_Name
                Case "Use other name" : Return CorrespondenceProcessAddFormData.CONTACTSALUTATIONOPTIONCODEVALUES.Use_Other_Name
                Case Else : Throw New ArgumentOutOfRangeException("description")
            End Select
        End Function

        Public Shared Function CONTACTSALUTATIONOPTIONCODEVALUES_GetDescription(ByVal id As CorrespondenceProcessAddFormData.CONTACTSALUTATIONOPTIONCODEVALUES) As String
            Select Case id
                Case CorrespondenceProcessAddFormData.CONTACTSALUTATIONOPTIONCODEVALUES.Use_OrganizationS_Name : Return "Use organization's name"
                Case CorrespondenceProcessAddFormData.CONTACTSALUTATIONOPTIONCODEVALUES.Use_Other_Name : Return "Use other name"
                Case Else : Return String.Empty
            End Select
        End Function

    End Class
End Namespace

' Converts the gender and origin code enums of IndividualAddFormData to and from their display
' strings, for example to fill a pick list and turn the chosen entry back into a value. Each code
' has three helpers. GetList gives the descriptions, GetId maps a description to an enum value,
' and GetDescription maps a value back to its description. The two directions handle bad input
' differently: GetId throws on unmatched text, while GetDescription returns an empty string for an
' unmatched value.
Namespace AddForms.Constituent
    Public NotInheritable Class IndividualAddFormCodes

        Private Sub New()
        End Sub

        Public Shared Function GENDERCODEVALUES_GetList() As String()

            ' Every entry here matches a GetId case, so each one round-trips, e.g. "Male" to
            ' GENDERCODEVALUES.Male and back to "Male".
            Return New String() {"Unknown", "Male", "Female"}

        End Function

        Public Shared Function GENDERCODEVALUES_GetId(ByVal description As String) As IndividualAddFormData.GENDERCODEVALUES

            ' Only these exact texts match; any other text, including Nothing, falls through to
            ' Case Else.
            Select Case description

                Case "Unknown"
                    Return IndividualAddFormData.GENDERCODEVALUES.Unknown
                Case "Male"
                    Return IndividualAddFormData.GENDERCODEVALUES.Male
                Case "Female"
                    Return IndividualAddFormData.GENDERCODEVALUES.Female

                Case Else
                    Throw New ArgumentOutOfRangeException("description")

            End Select

        End Function

        Public Shared Function GENDERCODEVALUES_GetDescription(ByVal id As IndividualAddFormData.GENDERCODEVALUES) As String

            Select Case id

                Case IndividualAddFormData.GENDERCODEVALUES.Unknown
                    Return "Unknown"
                Case IndividualAddFormData.GENDERCODEVALUES.Male
                    Return "Male"
                Case IndividualAddFormData.GENDERCODEVALUES.Female
                    Return "Female"

                Case Else
                    ' Values without a case here, such as an integer cast to the enum, give an
                    ' empty string rather than an exception.
                    Return String.Empty

            End Select

        End Function


        Public Shared Function ORIGINCODEVALUES_GetList() As String()

            ' The entry "Web Forms" has a space, while its enum member is Web_Forms; GetId and
            ' GetDescription convert between the two.
            Return New String() {"User", "Web Forms"}

        End Function

        Public Shared Function ORIGINCODEVALUES_GetId(ByVal description As String) As IndividualAddFormData.ORIGINCODEVALUES

            Select Case description

                Case "User"
                    Return IndividualAddFormData.ORIGINCODEVALUES.User
                Case "Web Forms"
                    Return IndividualAddFormData.ORIGINCODEVALUES.Web_Forms

                Case Else
                    ' Just as for gender, the exception names the parameter so callers can tell
                    ' which input was rejected.
                    Throw New ArgumentOutOfRangeException("description")

            End Select

        End Function

        Public Shared Function ORIGINCODEVALUES_GetDescription(ByVal id As IndividualAddFormData.ORIGINCODEVALUES) As String

            Select Case id

                Case IndividualAddFormData.ORIGINCODEVALUES.User
                    Return "User"
                Case IndividualAddFormData.ORIGINCODEVALUES.Web_Forms
                    Return "Web Forms"

                Case Else
                    Return String.Empty

            End Select

        End Function

    End Class
End Namespace

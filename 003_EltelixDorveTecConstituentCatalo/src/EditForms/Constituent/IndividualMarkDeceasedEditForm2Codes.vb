' Converts deceased-confirmation codes between their display text and their enum values, in both
' directions. GetList supplies the text choices, GetId turns a chosen text back into its enum
' value, and GetDescription does the reverse. All three methods repeat the same three strings, so
' they must change together.
#Region "Option Strict / Explicit"
    Option Strict On
    Option Explicit On
#End Region

Namespace EditForms.Constituent

    Public NotInheritable Class IndividualMarkDeceasedEditForm2Codes

        ''' <summary>
        ''' The private constructor stops instances being made, since every member is Shared.
        ''' </summary>
        Private Sub New()
        End Sub

        Public Shared Function DECEASEDCONFIRMATIONCODEVALUES_GetList() As String()
            ' An upper bound of 2 gives three slots, in the order Unconfirmed, Death certificate,
            ' Relative verified.
            Dim list(2) As String
            list(0) = "Unconfirmed"
            list(1) = "Death certificate"
            list(2) = "Relative verified"
            Return list
        End Function

        Public Shared Function DECEASEDCONFIRMATIONCODEVALUES_GetId(ByVal description As String) As IndividualMarkDeceasedEditForm2Data.DECEASEDCONFIRMATIONCODEVALUES
            Select Case description
                Case "Unconfirmed"
                    Return IndividualMarkDeceasedEditForm2Data.DECEASEDCONFIRMATIONCODEVALUES.Unconfirmed
                Case "Death certificate"
                    Return IndividualMarkDeceasedEditForm2Data.DECEASEDCONFIRMATIONCODEVALUES.Death_Certificate
                Case "Relative verified"
                    Return IndividualMarkDeceasedEditForm2Data.DECEASEDCONFIRMATIONCODEVALUES.Relative_Verified
                ' Any text outside the three, including Nothing, throws instead of returning a
                ' default code.
                Case Else
                    Throw New ArgumentOutOfRangeException("description")
            End Select
        End Function

        Public Shared Function DECEASEDCONFIRMATIONCODEVALUES_GetDescription(ByVal id As IndividualMarkDeceasedEditForm2Data.DECEASEDCONFIRMATIONCODEVALUES) As String
            Select Case id
                Case IndividualMarkDeceasedEditForm2Data.DECEASEDCONFIRMATIONCODEVALUES.Unconfirmed
                    Return "Unconfirmed"
                Case IndividualMarkDeceasedEditForm2Data.DECEASEDCONFIRMATIONCODEVALUES.Death_Certificate
                    Return "Death certificate"
                Case IndividualMarkDeceasedEditForm2Data.DECEASEDCONFIRMATIONCODEVALUES.Relative_Verified
                    Return "Relative verified"
                ' An unmapped enum value gives an empty string rather than an exception.
                Case Else
                    Return String.Empty
            End Select
        End Function

    End Class
End Namespace

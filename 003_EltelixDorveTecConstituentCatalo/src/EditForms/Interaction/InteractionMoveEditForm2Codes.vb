' Maps between the display names of InteractionMoveEditForm2Data.STATUSCODEVALUES and its members.
' GetList gives the four names in order, GetId turns a name back into a member, and GetDescription
' turns a member into its name.
Namespace EditForms.Interaction

Public NotInheritable Class InteractionMoveEditForm2Codes

    Private Sub New()
    End Sub

    Public Shared Function STATUSCODEVALUES_GetList() As String()
        ' Dim list(3) sets the upper bound, which gives four slots with indexes 0 to 3.
        Dim list(3) As String
        list(0) = "Pending"
        list(1) = "Completed"
        list(2) = "Cancelled"
        list(3) = "Declined"
        Return list
    End Function

    Public Shared Function STATUSCODEVALUES_GetId(description As String) As InteractionMoveEditForm2Data.STATUSCODEVALUES
        Select Case description
            Case "Pending"
                Return InteractionMoveEditForm2Data.STATUSCODEVALUES.Pending
            Case "Completed"
                Return InteractionMoveEditForm2Data.STATUSCODEVALUES.Completed
            Case "Cancelled"
                Return InteractionMoveEditForm2Data.STATUSCODEVALUES.Cancelled
            Case "Declined"
                Return InteractionMoveEditForm2Data.STATUSCODEVALUES.Declined
            Case Else
                ' Any string outside the four names, including Nothing, throws rather than picking
                ' a default, so callers should pass an entry taken from GetList.
                Throw New ArgumentOutOfRangeException("description")
        End Select
    End Function

    Public Shared Function STATUSCODEVALUES_GetDescription(id As InteractionMoveEditForm2Data.STATUSCODEVALUES) As String
        Select Case id
            Case InteractionMoveEditForm2Data.STATUSCODEVALUES.Pending
                Return "Pending"
            Case InteractionMoveEditForm2Data.STATUSCODEVALUES.Completed
                Return "Completed"
            Case InteractionMoveEditForm2Data.STATUSCODEVALUES.Cancelled
                Return "Cancelled"
            Case InteractionMoveEditForm2Data.STATUSCODEVALUES.Declined
                Return "Declined"
            Case Else
                ' A value outside the four members yields String.Empty instead of throwing.
                Return String.Empty
        End Select
    End Function

End Class

End Namespace

' Converts in both directions between the two InteractionMoveEditFormData.STATUSCODEVALUES members
' and their names, Pending and Completed.
Namespace EditForms.Interaction

Public NotInheritable Class InteractionMoveEditFormCodes

    Private Sub New()
    End Sub

    Public Shared Function STATUSCODEVALUES_GetList() As String()
        ' list(1) gives two slots, one per enum member, in the enum's order.
        Dim list(1) As String
        list(0) = "Pending"
        list(1) = "Completed"
        Return list
    End Function

    Public Shared Function STATUSCODEVALUES_GetId(description As String) As InteractionMoveEditFormData.STATUSCODEVALUES
        Select Case description
            Case "Pending"
                Return InteractionMoveEditFormData.STATUSCODEVALUES.Pending
            Case "Completed"
                Return InteractionMoveEditFormData.STATUSCODEVALUES.Completed
            Case Else
                ' Any other name throws, including Cancelled, which only
                ' InteractionMoveEditForm2Codes accepts.
                Throw New ArgumentOutOfRangeException("description")
        End Select
    End Function

    Public Shared Function STATUSCODEVALUES_GetDescription(id As InteractionMoveEditFormData.STATUSCODEVALUES) As String
        Select Case id
            Case InteractionMoveEditFormData.STATUSCODEVALUES.Pending
                Return "Pending"
            Case InteractionMoveEditFormData.STATUSCODEVALUES.Completed
                Return "Completed"
            Case Else
                ' A STATUSCODE of 0, the default of a status that was never loaded or set, maps to
                ' String.Empty.
                Return String.Empty
        End Select
    End Function

End Class

End Namespace

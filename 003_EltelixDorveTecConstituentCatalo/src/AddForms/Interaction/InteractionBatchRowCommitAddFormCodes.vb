' Maps the four interaction status texts to and from
' InteractionBatchRowCommitAddFormData.STATUSCODEVALUES for the batch-row commit form. Listing
' returns the texts in enum order, turning a text into an id throws on unknown text, and turning
' an id into a text returns an empty string for an unnamed value.
Namespace AddForms.Interaction

Public NotInheritable Class InteractionBatchRowCommitAddFormCodes

    Private Sub New()
    End Sub
    Public Shared Function STATUSCODEVALUES_GetList() As String()
        Dim list As String() = New String(3) {}
        list(0) = "Pending"
        list(1) = "Completed"
        list(2) = "Canceled"
        list(3) = "Declined"
        Return list
    End Function
    
    Public Shared Function STATUSCODEVALUES_GetId(ByVal description As String) As InteractionBatchRowCommitAddFormData.STATUSCODEVALUES
        Select Case description
            Case "Pending"
                Return InteractionBatchRowCommitAddFormData.STATUSCODEVALUES.Pending
            Case "Completed"
                Return InteractionBatchRowCommitAddFormData.STATUSCODEVALUES.Completed
            Case "Canceled"
                Return InteractionBatchRowCommitAddFormData.STATUSCODEVALUES.Canceled
            Case "Declined"
                Return InteractionBatchRowCommitAddFormData.STATUSCODEVALUES.Declined
            Case Else
                ' Nothing, or any text other than the four exact descriptions, throws
                ' ArgumentOutOfRangeException.
                Throw New ArgumentOutOfRangeException("description")
        End Select
    End Function
    
    Public Shared Function STATUSCODEVALUES_GetDescription(ByVal id As InteractionBatchRowCommitAddFormData.STATUSCODEVALUES) As String
        Select Case id
            Case InteractionBatchRowCommitAddFormData.STATUSCODEVALUES.Pending
                Return "Pending"
            Case InteractionBatchRowCommitAddFormData.STATUSCODEVALUES.Completed
                Return "Completed"
            Case InteractionBatchRowCommitAddFormData.STATUSCODEVALUES.Canceled
                Return "Canceled"
            Case InteractionBatchRowCommitAddFormData.STATUSCODEVALUES.Declined
                Return "Declined"
            Case Else
                ' An unnamed enum value, such as 0 or 3, yields an empty string rather than an
                ' exception.
                Return String.Empty
        End Select
    End Function

End Class


End Namespace

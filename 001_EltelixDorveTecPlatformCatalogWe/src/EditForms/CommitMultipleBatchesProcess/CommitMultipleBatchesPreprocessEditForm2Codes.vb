' Maps the COMMITEDIT choice of CommitMultipleBatchesPreprocessEditForm2Data between its enum
' values and its display texts, in both directions. It also supplies the list of texts for a
' picker.
Imports System

Namespace EditForms.CommitMultipleBatchesProcess
Public NotInheritable Class CommitMultipleBatchesPreprocessEditForm2Codes
    Private Sub New()
    End Sub

    Public Shared Function COMMITEDITVALUES_GetList() As String()
        ' Dim values(1) declares two elements, at indexes 0 and 1, listed in the same order that
        ' GetId and GetDescription test them.
        Dim values(1) As String
        values(0) = "All committable batches"
        values(1) = "Selected batches"
        Return values
    End Function

    Public Shared Function COMMITEDITVALUES_GetId(ByVal description As String) As CommitMultipleBatchesPreprocessEditForm2Data.COMMITEDITVALUES
        Select Case description
            Case "All committable batches"
                Return CommitMultipleBatchesPreprocessEditForm2Data.COMMITEDITVALUES.All_Committable_Batches
            Case "Selected batches"
                Return CommitMultipleBatchesPreprocessEditForm2Data.COMMITEDITVALUES.Selected_Batches
            Case Else
                ' Only the two exact texts map to a value. Anything else, including Nothing or an
                ' empty string, throws ArgumentOutOfRangeException naming the description
                ' parameter.
                Throw New ArgumentOutOfRangeException("description")
        End Select
    End Function

    Public Shared Function COMMITEDITVALUES_GetDescription(ByVal id As CommitMultipleBatchesPreprocessEditForm2Data.COMMITEDITVALUES) As String
        Select Case id
            Case CommitMultipleBatchesPreprocessEditForm2Data.COMMITEDITVALUES.All_Committable_Batches
                Return "All committable batches"
            Case CommitMultipleBatchesPreprocessEditForm2Data.COMMITEDITVALUES.Selected_Batches
                Return "Selected batches"
            Case Else
                ' Any other enum value falls back to an empty string, so this direction never
                ' throws.
                Return String.Empty
        End Select
    End Function

End Class
End Namespace

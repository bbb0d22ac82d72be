' Converts between the two BOOLEANVALUEVALUES members and their display strings No and Yes, and
' lists those strings in the same order.
Namespace EditForms.EducationalHistoryAttribute

    Public NotInheritable Class EducationalHistoryAttributeEditFormCodes

        Private Sub New()
            MyBase.new()
        End Sub


        Public Shared Function BOOLEANVALUEVALUES_GetList() As String()
            ' An upper bound of 1 gives a two-element array, with No first and Yes second.
            Return New String(1) {"No", "Yes"}
        End Function

        Public Shared Function BOOLEANVALUEVALUES_GetId(
         ByVal [description] As String  _
        ) As EducationalHistoryAttributeEditFormData.BOOLEANVALUEVALUES

            Select Case description
                Case "No"
                    Return EducationalHistoryAttributeEditFormData.BOOLEANVALUEVALUES.No
                Case "Yes"
                    Return EducationalHistoryAttributeEditFormData.BOOLEANVALUEVALUES.Yes
                Case Else
                    ' Any other text, including Nothing, throws instead of mapping to a default.
                    Throw New ArgumentOutOfRangeException("description")
            End Select
        End Function


        Public Shared Function BOOLEANVALUEVALUES_GetDescription(
         ByVal id As EducationalHistoryAttributeEditFormData.BOOLEANVALUEVALUES  _
        ) As String

            Select Case id
                Case EducationalHistoryAttributeEditFormData.BOOLEANVALUEVALUES.No
                    Return "No"
                Case EducationalHistoryAttributeEditFormData.BOOLEANVALUEVALUES.Yes
                    Return "Yes"
                Case Else
                    ' Unlike GetId, an unnamed value gives an empty string instead of throwing, so
                    ' passing this result back to GetId would throw.
                    Return String.Empty
            End Select
        End Function


    End Class

End Namespace

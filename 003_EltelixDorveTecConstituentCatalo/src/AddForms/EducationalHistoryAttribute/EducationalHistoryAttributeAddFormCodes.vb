' Maps the yes/no enum of EducationalHistoryAttributeAddFormData to and from its two display
' strings. GetList returns them in the order No, Yes. GetId and GetDescription convert between a
' string and an enum member.
Namespace AddForms.EducationalHistoryAttribute
Public NotInheritable Class EducationalHistoryAttributeAddFormCodes

    ''' <summary>
    ''' Private, so the class is used only through its shared methods.
    ''' </summary>
    Private Sub New()
        MyBase.New()
    End Sub

    Public Shared Function BOOLEANVALUEVALUES_GetList() As String()
        Return New String() {"No", "Yes"}
    End Function

    Public Shared Function BOOLEANVALUEVALUES_GetId(description As String) As EducationalHistoryAttributeAddFormData.BOOLEANVALUEVALUES
        Select Case description
            Case "No"
                Return EducationalHistoryAttributeAddFormData.BOOLEANVALUEVALUES.No
            Case "Yes"
                Return EducationalHistoryAttributeAddFormData.BOOLEANVALUEVALUES.Yes
            Case Else
                ' Any text other than "No" or "Yes", Nothing included, throws here.
                Throw New System.ArgumentOutOfRangeException("description")
        End Select
    End Function

    Public Shared Function BOOLEANVALUEVALUES_GetDescription(id As EducationalHistoryAttributeAddFormData.BOOLEANVALUEVALUES) As String
        Select Case id
            Case EducationalHistoryAttributeAddFormData.BOOLEANVALUEVALUES.No
                Return "No"
            Case EducationalHistoryAttributeAddFormData.BOOLEANVALUEVALUES.Yes
                Return "Yes"
            Case Else
                ' An integer cast to the enum that matches neither member gives an empty string,
                ' not an exception.
                Return String.Empty
        End Select
    End Function

End Class
End Namespace

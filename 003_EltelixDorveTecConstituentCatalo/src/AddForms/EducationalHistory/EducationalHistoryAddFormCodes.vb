' Maps the constituency status enum of EducationalHistoryAddFormData to and from display text.
' GetList gives the four descriptions in enum value order, 0 to 3. GetId turns a description back
' into its enum member, and GetDescription does the reverse. The same four strings appear in all
' three methods, so a change to one must be made in every one.
Namespace AddForms.EducationalHistory
Public NotInheritable Class EducationalHistoryAddFormCodes

    ''' <summary>
    ''' Private, so the class is used only through its shared methods.
    ''' </summary>
    Private Sub New()
        MyBase.New()
    End Sub

    Public Shared Function CONSTITUENCYSTATUSCODEVALUES_GetList() As String()
        Return New String() {"Unknown", "Currently Attending", "Incomplete", "Graduated"}
    End Function

    Public Shared Function CONSTITUENCYSTATUSCODEVALUES_GetId(description As String) As EducationalHistoryAddFormData.CONSTITUENCYSTATUSCODEVALUES
        ' Matches the text exactly as given; for example "Graduated" returns the member with value
        ' 3.
        Select Case description
            Case "Unknown"
                Return EducationalHistoryAddFormData.CONSTITUENCYSTATUSCODEVALUES.Unknown
            Case "Currently Attending"
                Return EducationalHistoryAddFormData.CONSTITUENCYSTATUSCODEVALUES.Currently_Attending
            Case "Incomplete"
                Return EducationalHistoryAddFormData.CONSTITUENCYSTATUSCODEVALUES.Incomplete
            Case "Graduated"
                Return EducationalHistoryAddFormData.CONSTITUENCYSTATUSCODEVALUES.Graduated
            Case Else
                ' Any other text, Nothing included, throws here rather than falling back to
                ' Unknown.
                Throw New System.ArgumentOutOfRangeException("description")
        End Select
    End Function

    Public Shared Function CONSTITUENCYSTATUSCODEVALUES_GetDescription(id As EducationalHistoryAddFormData.CONSTITUENCYSTATUSCODEVALUES) As String
        ' The inverse of GetId for the four defined members.
        Select Case id
            Case EducationalHistoryAddFormData.CONSTITUENCYSTATUSCODEVALUES.Unknown
                Return "Unknown"
            Case EducationalHistoryAddFormData.CONSTITUENCYSTATUSCODEVALUES.Currently_Attending
                Return "Currently Attending"
            Case EducationalHistoryAddFormData.CONSTITUENCYSTATUSCODEVALUES.Incomplete
                Return "Incomplete"
            Case EducationalHistoryAddFormData.CONSTITUENCYSTATUSCODEVALUES.Graduated
                Return "Graduated"
            Case Else
                ' An integer cast to the enum but outside 0 to 3, for example 7, returns an empty
                ' string instead of throwing, unlike GetId.
                Return String.Empty
        End Select
    End Function

End Class
End Namespace

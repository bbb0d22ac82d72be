Namespace EditForms.EducationalHistory
    ''' <summary>
    ''' Contains methods for working with the codes on the EducationalHistoryEditForm data form.
    ''' </summary>
    Public NotInheritable Class EducationalHistoryEditFormCodes

        Private Sub New()
        End Sub

        ''' <summary>
        ''' Gets a list of descriptions for the CONSTITUENCYSTATUSCODEVALUES code table.
        ''' </summary>
        Public Shared Function CONSTITUENCYSTATUSCODEVALUES_GetList() As String()
            ' Order matches the GetId cases. Labels hold spaces that enum member names cannot, so
            ' "Currently Attending" maps to Currently_Attending and ToString on the enum does not
            ' give the label.
            Return New String() {"Unknown", "Currently Attending", "Incomplete", "Graduated"}
        End Function

        ''' <summary>
        ''' Gets the ID from a description for the CONSTITUENCYSTATUSCODEVALUES code table.
        ''' </summary>
        Public Shared Function CONSTITUENCYSTATUSCODEVALUES_GetId(ByVal description As String) As EducationalHistoryEditFormData.CONSTITUENCYSTATUSCODEVALUES
            ' Only the exact labels from the list match. Under the default binary comparison
            ' "graduated", an empty string or Nothing falls through to the exception.
            Select Case description
                Case "Unknown"
                    Return EducationalHistoryEditFormData.CONSTITUENCYSTATUSCODEVALUES.Unknown
                Case "Currently Attending"
                    Return EducationalHistoryEditFormData.CONSTITUENCYSTATUSCODEVALUES.Currently_Attending
                Case "Incomplete"
                    Return EducationalHistoryEditFormData.CONSTITUENCYSTATUSCODEVALUES.Incomplete
                Case "Graduated"
                    Return EducationalHistoryEditFormData.CONSTITUENCYSTATUSCODEVALUES.Graduated

                Case Else
                    Throw New ArgumentOutOfRangeException("description")
            End Select
        End Function

        ''' <summary>
        ''' Gets the description from a ID for the CONSTITUENCYSTATUSCODEVALUES code table.
        ''' </summary>
        Public Shared Function CONSTITUENCYSTATUSCODEVALUES_GetDescription(ByVal id As EducationalHistoryEditFormData.CONSTITUENCYSTATUSCODEVALUES) As String
            Select Case id
                Case EducationalHistoryEditFormData.CONSTITUENCYSTATUSCODEVALUES.Unknown
                    Return "Unknown"
                Case EducationalHistoryEditFormData.CONSTITUENCYSTATUSCODEVALUES.Currently_Attending
                    Return "Currently Attending"
                Case EducationalHistoryEditFormData.CONSTITUENCYSTATUSCODEVALUES.Incomplete
                    Return "Incomplete"
                Case EducationalHistoryEditFormData.CONSTITUENCYSTATUSCODEVALUES.Graduated
                    Return "Graduated"

                ' Any value other than the four named members gives an empty string rather than an
                ' exception.
                Case Else
                    Return String.Empty
            End Select
        End Function

    End Class
End Namespace

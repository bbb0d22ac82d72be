''' <summary>
''' Checks raw text values before they are converted to their typed form.
''' </summary>
Public NotInheritable Class ValueValidator

    Private Sub New()
    End Sub

    ''' <summary>
    ''' True when the text can be read as a Guid, in any of the forms New Guid(String) accepts.
    ''' Nothing and empty text give False.
    ''' </summary>
    Public Shared Function IsValidGuid(ByVal value As String) As Boolean
        Dim parsed As Guid
        Return Guid.TryParse(value, parsed)
    End Function

    ''' <summary>
    ''' Checks a fuzzy date in storage form, yyyymmdd, with zero for an unknown part. Four to eight
    ''' digits are accepted; shorter text is read as if padded with "0" on the right, so "1984"
    ''' is 1984 with month and day unknown. The year must lie within 1753 to 9999, or be zero when
    ''' allowMonthDay is set. A known day needs a known month and must exist in that month.
    ''' </summary>
    Public Shared Function IsValidFuzzyDate(ByVal value As String, ByVal allowMonthDay As Boolean) As Boolean
        If value Is Nothing OrElse value.Length < 4 OrElse value.Length > 8 Then
            Return False
        End If

        For Each c As Char In value
            If c < "0"c OrElse c > "9"c Then
                Return False
            End If
        Next

        value = value.PadRight(8, "0"c)
        Dim year As Integer = Integer.Parse(value.Substring(0, 4))
        Dim month As Integer = Integer.Parse(value.Substring(4, 2))
        Dim day As Integer = Integer.Parse(value.Substring(6, 2))

        If year = 0 Then
            If Not allowMonthDay Then
                Return False
            End If
        ElseIf year < 1753 OrElse year > 9999 Then
            Return False
        End If

        If month > Globalization.DateTimeFormatInfo.CurrentInfo.Calendar.GetMonthsInYear(If(year = 0, Globalization.DateTimeFormatInfo.CurrentInfo.Calendar.GetYear(DateTime.Now), year)) Then
            Return False
        End If

        If day = 0 Then
            Return True
        End If

        ' The helper checks a year-less day against a year without 29 February.
        Dim helper As New FuzzyDateHelper
        If year = 0 Then
            Return helper.ValidDayForMonth(day, month)
        End If
        Return helper.ValidDayForMonth(day, month, year)
    End Function

End Class

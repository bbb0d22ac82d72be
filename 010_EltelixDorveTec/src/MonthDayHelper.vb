''' <summary>
''' Turns typed or stored month/day text into a display string with no year, following the order of
''' month and day in the current culture's short date pattern. The constructor caches that pattern,
''' the derived field order and the month count of the current year, and later parsing and
''' validation read those cached values. Free-form text flows through InsertSeparators, which splits
''' bare digit runs into month and day, and then through ParseDate, which assigns each part by the
''' cached positions. In day-first cultures, digits with no separator go to
''' FormatSQLMonthDayForDisplay instead. Formatting, day validation, the separator and month-name
''' replacement all come from one FuzzyDateHelper instance.
''' </summary>
Friend NotInheritable Class MonthDayHelper

    Private _currentDateFieldOrder As DateFieldOrder
    Private _currentDateFormatInfo As DateFormatInfo
    Private _maxMonthsInYear As Integer
    Private _fuzzyDateHelper As New FuzzyDateHelper

    Public Sub New()
        ' Must run before GetCurrentDateFieldOrder, which splits the shortDateFormat built here;
        ' reversing the two calls would dereference Nothing.
        _currentDateFormatInfo = GetCurrentShortDateFormatInfo()
        _currentDateFieldOrder = GetCurrentDateFieldOrder()
        ' Taken from the culture calendar for its current year, so a calendar with a leap month
        ' can give 13.
        _maxMonthsInYear = My.Application.Culture.Calendar.GetMonthsInYear(My.Application.Culture.Calendar.GetYear(Now()))

    End Sub

    Public Function FormatMonthDay(ByVal dateValue As String) As String
        If String.IsNullOrEmpty(dateValue) Then
            Return String.Empty
        End If

        ' In day-first cultures, input with no separator is read as stored month-then-day digits,
        ' so 0315 means month 3, day 15, not day 03 of month 15.
        If _currentDateFieldOrder = DateFieldOrder.DayMonth AndAlso Not dateValue.Contains(CurrentDateSeparator()) Then
            Return FormatSQLMonthDayForDisplay(dateValue)
        End If

        Dim day As Integer
        Dim month As Integer
        If ParseDate(dateValue, day, month) Then
            dateValue = FormatMonthDay(day, month)
        ElseIf Len(dateValue) > 2 AndAlso ContainsOnlyDigits(dateValue) Then
            dateValue = FormatSQLMonthDayForDisplay(dateValue)
        End If
        Return dateValue
    End Function

    Public Function FormatMonthDay(ByVal day As Integer, ByVal month As Integer) As String
        Return _fuzzyDateHelper.FormatFuzzyDate(day, month, 0)
    End Function

    Private Function FormatSQLMonthDayForDisplay(ByVal dateValue As String) As String
        Dim day As Integer
        Dim bIsDate As Boolean
        Dim ValueToReturn As String = String.Empty

        Dim month As Integer
        If Len(dateValue) > 0 Then
            ' The first two characters are the month and the last two the day: 0315 gives 3 and
            ' 15, while 315 gives month 31 and fails the range check.
            month = SafeCInt(Left(dateValue, 2))
            day = SafeCInt(Right(dateValue, 2))
        End If

        ' A day of 0, as in 0300, skips ValidDayForMonth, so only the month range decides and the
        ' value is formatted with day 0.
        bIsDate = (month > 0 AndAlso month <= _maxMonthsInYear)
        If bIsDate AndAlso day > 0 Then
            bIsDate = ValidDayForMonth(day, month)
        End If

        If bIsDate Then
            ValueToReturn = FormatMonthDay(day, month)
        Else
            ValueToReturn = ""
        End If
        Return ValueToReturn
    End Function

    Private Function GetCurrentDateFieldOrder() As DateFieldOrder
        Dim orderstring As String
        ' Reads back the two-mask pattern built by GetCurrentShortDateFormatInfo, which always
        ' holds one month and one day mask, so the text built below is either MonthDay or
        ' DayMonth.
        Dim shortDatePattern As String() = _currentDateFormatInfo.shortDateFormat.ToLower.Split(New String() {CurrentDateSeparator.ToLower}, System.StringSplitOptions.None)
        orderstring = String.Empty
        For Each formatElement As String In shortDatePattern
            Select Case formatElement
                Case "m", "mm", "mmm", "mmmm"
                    If Not orderstring.Contains("Month") Then orderstring += "Month"
                Case "d", "dd"
                    If Not orderstring.Contains("Day") Then orderstring += "Day"
            End Select
        Next
        ' Renaming either enum member would make Enum.Parse throw ArgumentException.
        Return CType([Enum].Parse(GetType(DateFieldOrder), orderstring), DateFieldOrder)
    End Function

    Public Function CurrentDateSeparator() As String
        Return _fuzzyDateHelper.CurrentDateSeparator()
    End Function

    Private Function GetCurrentShortDateFormatInfo() As DateFormatInfo
        Dim dateFormatInfo As New DateFormatInfo
        Dim shortDatePattern As String = My.Application.Culture.DateTimeFormat.ShortDatePattern

        ' With pattern yyyy/MM/dd and a / separator the parts are yyyy, MM and dd: the year is
        ' ignored, MM takes slot 0 with monthPosition 1, and dd takes slot 1 with dayPosition 2.
        Dim datePatternParts As String() = shortDatePattern.Split(New String() {CurrentDateSeparator()}, System.StringSplitOptions.None)
        Dim elementIndex As Integer = 0
        ' Tracks which of month and day are already taken, so only the first token of each counts
        ' and nothing is written past slot 1 of maskElements.
        Dim hash As Dictionary(Of String, String) = New Dictionary(Of String, String)
        For Each formatElement As String In datePatternParts
            Select Case formatElement.ToLower()
                Case "m", "mm", "mmm", "mmmm"
                    If Not hash.ContainsKey("M") Then
                        With dateFormatInfo
                            .monthMask = formatElement
                            .monthPosition = (elementIndex + 1)
                            ' Save the month format in the array, too.
                            .maskElements(elementIndex) = formatElement
                        End With

                        hash.Add("M", formatElement)
                        elementIndex += 1
                    End If

                Case "d", "dd"
                    If Not hash.ContainsKey("D") Then
                        With dateFormatInfo
                            .dayMask = formatElement
                            .dayPosition = (elementIndex + 1)
                            ' Save the day format in the array, too.
                            .maskElements(elementIndex) = formatElement
                        End With

                        hash.Add("D", formatElement)
                        elementIndex += 1
                    End If
            End Select
        Next

        ' Make sure that we got both a day and month format defined.
        ' If not, then just set it to the US, MM/dd format.
        If elementIndex < 2 Then
            ' With only dd found, MM goes to slot 1, giving dd then MM; with neither found, as
            ' when the pattern does not split on the helper's separator, the result is MM then dd.
            If Not hash.ContainsKey("M") Then
                With dateFormatInfo
                    .monthMask = "MM"
                    .monthPosition = (elementIndex + 1)
                    .maskElements(elementIndex) = .monthMask
                End With

                elementIndex += 1
            End If
            If Not hash.ContainsKey("D") Then
                With dateFormatInfo
                    .dayMask = "dd"
                    .dayPosition = (elementIndex + 1)
                    .maskElements(elementIndex) = .dayMask
                End With

                elementIndex += 1
            End If
        End If

        With dateFormatInfo
            .shortDateFormat = String.Join(CurrentDateSeparator, .maskElements)
        End With
        Return dateFormatInfo
    End Function

    ''' <summary>
    ''' Empty input returns True with day and month both -1; a failing path may leave one output
    ''' already set, so callers must check the return value.
    ''' </summary>
    Public Function ParseDate(ByVal s As String, ByRef day As Integer, ByRef month As Integer) As Boolean
        Dim dateParts(1) As String
        Dim dateDescriptions(1) As String

        Dim sepPos As Integer
        Dim elementCount As Integer

        month = -1
        day = -1

        If Len(s) = 0 Then
            Return True
        End If

        _currentDateFormatInfo.maskElements.CopyTo(dateDescriptions, 0)

        s = InsertSeparators(s)
        If Len(s) = 0 Then
            Return False
        End If

        ' By default, we have two elements: a month and a date.
        elementCount = 2

        ' Look for the separator character.
        sepPos = InStr(1, s, CurrentDateSeparator, CompareMethod.Text)

        If sepPos = 0 And CurrentDateSeparator <> " " Then
            ' Look for a space as the separator.
            sepPos = InStr(1, s, " ")
        End If

        If sepPos > 0 Then
            ' Found the separator.
            dateParts(0) = Left(s, sepPos - 1)
            ' Everything after the first separator becomes the second part, so 3/15/24 leaves
            ' 15/24 here and fails the two-character limit below.
            dateParts(1) = Mid(s, sepPos + 1)

            ' Save the order that the mask is defined for the current locale.
            If _currentDateFormatInfo.monthPosition > _currentDateFormatInfo.dayPosition Then
                dateDescriptions(0) = _currentDateFormatInfo.dayMask
                dateDescriptions(1) = _currentDateFormatInfo.monthMask
            Else
                dateDescriptions(0) = _currentDateFormatInfo.monthMask
                dateDescriptions(1) = _currentDateFormatInfo.dayMask
            End If

            elementCount = 2
        Else
            dateParts(0) = s             ' Assume it's the first.
            ' Make sure the string is not zero length, and doesn't contain letters
            ' or more than two digits.
            If dateParts(0).Length > 2 OrElse SafeCInt(dateParts(0)) <= 0 Then
                Return False
            End If

            elementCount = 2
            ' A lone one- or two-digit number is a day of the current month: the month slot gets
            ' today's month and the day slot gets the input.
            For elementIndex As Integer = 0 To 1
                Select Case Left(dateDescriptions(elementIndex), 1).ToUpper()
                    Case "M"
                        dateParts(elementIndex) = My.Application.Culture.Calendar.GetMonth(Now).ToString()
                    Case "D"
                        dateParts(elementIndex) = s
                End Select
            Next
        End If


        For elementIndex As Integer = 0 To elementCount - 1
            If dateParts(elementIndex).Length > 2 Then
                Return (False)
            End If

            Select Case Left(dateDescriptions(elementIndex), 1).ToUpper()
                Case "M"
                    month = SafeCInt(dateParts(elementIndex))
                    ' Zero becomes -1, the unset marker, and the pair is still passed to
                    ' ValidDayForMonth.
                    If month = 0 Then
                        month = -1
                    End If
                    If month > _maxMonthsInYear Then
                        month = -1
                        Return False
                    End If
                Case "D"
                    day = SafeCInt(dateParts(elementIndex))
                    If day = 0 Then
                        day = -1
                    End If
            End Select
        Next

        If elementCount = 2 Then
            Return (ValidDayForMonth(day, month))
        End If

        Return True
    End Function

    Private Function ValidDayForMonth(ByVal Day As Integer, ByVal Month As Integer) As Boolean
        Return _fuzzyDateHelper.ValidDayForMonth(Day, Month)
    End Function

    ''' <summary>
    ''' Returns empty, making ParseDate fail, if anything but digits and separators remains after
    ''' month-name replacement; text that already has separators comes back unchanged.
    ''' </summary>
    Private Function InsertSeparators(ByVal dateString As String) As String
        dateString = ReplaceMonthNameInDate(dateString)

        ' Assume that any spaces typed in are actually the separator character.
        dateString = dateString.Replace(" ", CurrentDateSeparator)

        ' Make a copy of the string with the separators removed.
        Dim numberString As String = dateString.Replace(CurrentDateSeparator, "")

        ' Just to be even more user friendly, check to see if all they typed
        ' were digits. If so, then insert slashes in the proper places.
        If Not ContainsOnlyDigits(numberString) Then
            Return String.Empty
        End If

        If InStr(1, dateString, CurrentDateSeparator, CompareMethod.Text) > 0 Then
            ' Already has separators...don't touch it.
            Return dateString
        End If

        ' Lengths of 1, and of 5 or more, pass through unchanged; ParseDate then treats one digit
        ' as a day and rejects longer runs.
        Select Case Len(dateString)
            Case 2          ' Has the Month at the beginning of the string.
                dateString = InsertSeparators2Chars(dateString)
            Case 3
                dateString = InsertSeparators3Chars(dateString)
            Case 4
                dateString = InsertSeparators4Chars(dateString)
        End Select

        Return dateString
    End Function

    Private Function InsertSeparators2Chars(ByVal dateString As String) As String
        ' Two digits stay whole as a day of the current month when ValidDayForMonth accepts them,
        ' as with 15; otherwise they split into single digits, so 45 becomes 4 and 5 around the
        ' separator.
        If Not ValidDayForMonth(SafeCInt(dateString), My.Application.Culture.Calendar.GetMonth(Now)) Then
            dateString = Left(dateString, 1) & CurrentDateSeparator & Right(dateString, 1)
        End If
        Return dateString
    End Function

    Private Function InsertSeparators3Chars(ByVal dateString As String) As String
        ' Tries a two-digit first part before a one-digit one. With month first, 123 becomes 12/3
        ' when day 3 of month 12 is valid, and 131 becomes 1/31 when month 13 is rejected; if
        ' neither split is valid the result is empty.
        Select Case _currentDateFormatInfo.monthPosition
            Case 1
                If ValidDayForMonth(SafeCInt(Right(dateString, 1)), SafeCInt(Left(dateString, 2))) Then
                    dateString = Left(dateString, 2) & CurrentDateSeparator & Right(dateString, 1)
                ElseIf ValidDayForMonth(SafeCInt(Right(dateString, 2)), SafeCInt(Left(dateString, 1))) Then
                    dateString = Left(dateString, 1) & CurrentDateSeparator & Right(dateString, 2)
                Else
                    dateString = ""
                End If
            Case 2
                If ValidDayForMonth(SafeCInt(Left(dateString, 2)), SafeCInt(Right(dateString, 1))) Then
                    dateString = Left(dateString, 2) & CurrentDateSeparator & Right(dateString, 1)
                ElseIf ValidDayForMonth(SafeCInt(Left(dateString, 1)), SafeCInt(Right(dateString, 2))) Then
                    dateString = Left(dateString, 1) & CurrentDateSeparator & Right(dateString, 2)
                Else
                    dateString = ""
                End If
        End Select

        Return dateString
    End Function

    Private Function InsertSeparators4Chars(ByVal dateString As String) As String
        ' Always splits two and two with no validity check, so 0315 becomes 03/15 and ParseDate
        ' later assigns the halves by field order.
        dateString = Left(dateString, 2) & CurrentDateSeparator & Right(dateString, 2)
        Return dateString
    End Function

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Function SafeCInt(ByVal integerString As String) As Integer
        ' Val reads the leading number and gives 0 when there is none, so blank or lettered text
        ' becomes 0 instead of throwing.
        Return CInt(Val(integerString))
    End Function

    Private Function ReplaceMonthNameInDate(ByVal dateString As String) As String
        Return _fuzzyDateHelper.ReplaceMonthNameInDate(dateString)
    End Function

    Private Function ContainsOnlyDigits(ByVal test As String) As Boolean
        ' An empty string returns True because the loop never runs; Char.IsDigit accepts any
        ' Unicode decimal digit, not only 0 to 9.
        For index As Integer = 0 To test.Length - 1
            If Not Char.IsDigit(test.Chars(index)) Then Return False
        Next
        Return True
    End Function

    Private Enum DateFieldOrder
        MonthDay
        DayMonth
    End Enum

    ''' <summary>
    ''' Positions are 1-based slots of the two-entry maskElements array and stay -1 until
    ''' GetCurrentShortDateFormatInfo sets them.
    ''' </summary>
    Private Class DateFormatInfo
        Public shortDateFormat As String
        Public monthPosition As Integer
        Public monthMask As String
        Public dayPosition As Integer
        Public dayMask As String
        Public maskElements(1) As String

        Public Sub New()
            dayPosition = -1
            monthPosition = -1
        End Sub

    End Class

End Class

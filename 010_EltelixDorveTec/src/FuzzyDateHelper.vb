Imports System.Globalization
Imports System.Text

''' <summary>
''' Contains code to format and parse "fuzzy" dates in various formats. Fuzzy date states which
''' part of a date (day, month, year) are unknown and therefore are allowed to be null.
''' </summary>
''' <remarks>
''' Ok, we had a customer that needed a more user friendly date field when entering dates.  Basically
''' they wanted to be able to enter whatever information they knew about a date and have the program
''' handle the rest.  For example, they may want to record that a gift was donated December of 1996, but
''' be sure of the exact date.  Actually having the month stored for the gift is enough detail to store, 
''' but they don't like the idea that the program fills in the first day of the month because the book of accounting
''' is different than having the books closed Dec 1, and the gift received December 29. So we created the "fuzzy date"
''' control.  Fuzzy dates aren't actually dates that we store at all in db.  Instead, they are stored as integers,
''' year/month/day.
''' </remarks>
Friend NotInheritable Class FuzzyDateHelper
    ''' <summary>
    ''' Masks, positions and field order are captured from the current culture when the instance is
    ''' built. CurrentDateSeparator is read live on every call, so an instance should be used under
    ''' the culture it was created with.
    ''' </summary>
    Private _currentDateFormatInfo As DateFormatInfo
    Private _currentDateFieldOrder As FuzzyDateHelper.DateFieldOrder
    Private _maxMonthsInYear As Integer

    Private _maxYear As Integer
    Private _minYear As Integer

    Public Sub New()
        ' Determine the current system date format from the system short date and use it
        ' to populate a simple structure with the short date order and element masks
        _currentDateFormatInfo = GetCurrentShortDateFormatInfo()

        ' This must run after GetCurrentShortDateFormatInfo, because GetCurrentDateFieldOrder
        ' reads _currentDateFormatInfo.shortDateFormat.
        _currentDateFieldOrder = Me.GetCurrentDateFieldOrder()

        ' Get the max number of months in the year (could be 13 in some calendars)
        _maxMonthsInYear = DateTimeFormatInfo.CurrentInfo.Calendar.GetMonthsInYear(DateTimeFormatInfo.CurrentInfo.Calendar.GetYear(Now))

        'get the max and min year for date calcuation
        _maxYear = System.Globalization.DateTimeFormatInfo.CurrentInfo.Calendar.MaxSupportedDateTime.Year
        ' Years below this value fail ValidDayForMonth, and with it any parse or display that
        ' checks a day.
        _minYear = 1753
    End Sub

#Region "Formatting functions"

    ''' <summary>
    ''' Builds text in culture field order, skipping any part that is zero or negative. A separator
    ''' goes only between parts that are present, so day 0, month 12, year 1996 under M/d/yyyy gives
    ''' "12/1996".
    ''' </summary>
    Public Function FormatFuzzyDate(ByVal [day] As Integer, ByVal month As Integer, ByVal year As Integer) As String
        ' If the short date format elements we care about aren't set just exit.
        If _currentDateFormatInfo.monthPosition = -1 _
            OrElse _currentDateFormatInfo.dayPosition = -1 _
            OrElse _currentDateFormatInfo.yearPosition = -1 _
        Then
            Return String.Empty
        End If

        Dim result As New Text.StringBuilder

        For i As Integer = 0 To 2
            Select Case Left$(_currentDateFormatInfo.maskElements(i), 1).ToUpper
                Case "Y"
                    If year > 0 Then
                        If result.Length > 0 Then
                            result.Append(CurrentDateSeparator)
                        End If

                        Select Case Len(_currentDateFormatInfo.maskElements(i))
                            Case 2
                                ' With a two-digit year mask, the year prints in full when it is
                                ' outside the TwoDigitYearMax window or is the only known part.
                                ' With TwoDigitYearMax 2029, 1996 with a month prints "96", while
                                ' 1900 prints "1900".
                                If year < (DateTimeFormatInfo.CurrentInfo.Calendar.TwoDigitYearMax - 99) _
                                    OrElse year > DateTimeFormatInfo.CurrentInfo.Calendar.TwoDigitYearMax _
                                   OrElse (month < 1 AndAlso day < 1) Then

                                    If Len(year.ToString) < 4 Then
                                        year = DateTimeFormatInfo.CurrentInfo.Calendar.ToFourDigitYear(year)
                                    End If
                                    result.Append(year.ToString)
                                Else
                                    result.Append(Right(year.ToString, 2))
                                End If

                            Case Else
                                result.Append(year.ToString)
                        End Select
                    End If

                Case "M"
                    ' Months outside 1 to the calendar's month count are left out, not printed as
                    ' numbers.
                    If month > 0 AndAlso month <= _maxMonthsInYear Then
                        If result.Length > 0 Then
                            result.Append(CurrentDateSeparator)
                        End If
                        Select Case Len(_currentDateFormatInfo.maskElements(i))
                            Case 1
                                result.Append(month.ToString)

                            Case 2
                                result.Append(month.ToString("00"))

                            ' A three-letter mask gives the culture's abbreviated month name; four
                            ' or more letters give the full name.
                            Case 3
                                result.Append(MonthName(month, True))

                            Case Else
                                result.Append(MonthName(month, False))

                        End Select
                    End If

                Case "D"
                    If [day] > 0 Then
                        If result.Length > 0 Then
                            result.Append(CurrentDateSeparator)
                        End If

                        If Len(_currentDateFormatInfo.maskElements(i)) = 1 Then
                            result.Append([day].ToString)
                        Else
                            result.Append([day].ToString("00"))

                            If Len(_currentDateFormatInfo.maskElements(i)) > 2 Then
                                If Mid(_currentDateFormatInfo.maskElements(i), 3, 1) _
                                    <> Left$(_currentDateFormatInfo.maskElements(i), 1) Then
                                    result.Append(Mid(_currentDateFormatInfo.maskElements(i), 3))
                                End If
                            End If
                        End If
                    End If
            End Select
        Next

        ' At this point the Month separator may be at the end of the number.  If this is the case
        ' remove it from the string
        If result.Length > 0 AndAlso result(result.Length - 1).CompareTo(CChar(Me.CurrentDateSeparator)) = 0 Then
            result.Remove(result.Length - 1, 1)
        End If

        Return result.ToString
    End Function

    ''' <summary>
    ''' Stored values come in as YYYYMMDD with zero for unknown parts. The overload decides what is
    ''' shown and what is returned raw.
    ''' </summary>
    Public Function FormatSqlFuzzyDateForDisplay(ByVal dateValue As String) As String
        Return FormatSqlFuzzyDateForDisplay(dateValue, False)
    End Function

    Public Function FormatSqlFuzzyDateForDisplay(ByVal dateValue As String, ByVal allowMonthDay As Boolean) As String
        ' This gets the new and improved fuzzy date format
        ' stored as a string as YYYYMMDD - new behavior parses date from value passed in - expects format as YYYYMMDD
        ' 2006 = 2006
        ' null, 0 or blank values for a segment will not be added

        Dim year As Integer
        Dim day As Int32
        Dim month As Int32
        Dim toContinue As Boolean
        Dim result As String = String.Empty

        If (Len(dateValue) > 0) Then
            ' SafeCInt turns non-digit segments into 0, which counts as unknown.
            year = SafeCInt(Left$(dateValue, 4))
            If Len(dateValue) > 4 Then
                month = SafeCInt(Mid$(dateValue, 5, 2))
                If Len(dateValue) > 6 Then
                    day = SafeCInt(Right$(dateValue, 2))
                End If
            End If

            ' A zero year is shown only when allowMonthDay is set.
            toContinue = year > 0 OrElse (year = 0 AndAlso allowMonthDay)

            ' When a valid month is present, a zero day is left out if the year is known, and any
            ' other day must be valid. It is checked for that year, or for a fixed non-leap year when
            ' the year is zero; otherwise the stored text is returned unchanged. A month alone, as in
            ' "00000300", would read back as a day, so it too is returned unchanged. "20060000" has
            ' no month and is shown as "2006".
            If toContinue AndAlso month > 0 AndAlso month <= _maxMonthsInYear Then
                If day > 0 Then
                    If year = 0 Then
                        toContinue = ValidDayForMonth(day, month)
                    Else
                        toContinue = ValidDayForMonth(day, month, year)
                    End If
                Else
                    toContinue = (day = 0 AndAlso year > 0)
                End If
            End If

            If toContinue Then
                result = FormatFuzzyDate(day, month, year)
            Else
                ' unrecognized format: return the value as it is
                result = dateValue
            End If
        End If

        Return result
    End Function

    Private Function GetCurrentDateFieldOrder() As FuzzyDateHelper.DateFieldOrder
        Dim dateArray() As String

        ' Retrieve current settings
        Dim culture As DateTimeFormatInfo = DateTimeFormatInfo.CurrentInfo
        Dim shortDateFormat As String = _currentDateFormatInfo.shortDateFormat.ToLower
        dateArray = shortDateFormat.Split(New String() {CurrentDateSeparator().ToLower}, System.StringSplitOptions.None)

        Dim orderstring As String = String.Empty

        For Each s As String In dateArray
            Select Case s
                Case "m", "mm", "mmm", "mmmm"
                    If Not orderstring.Contains("Month") Then
                        orderstring += "Month"
                    End If

                Case "d", "dd"
                    If Not orderstring.Contains("Day") Then
                        orderstring += "Day"
                    End If

                Case "y", "yy", "yyy", "yyyy"
                    If Not orderstring.Contains("Year") Then
                        orderstring += "Year"
                    End If
            End Select
        Next

        ' The rebuilt mask list always holds one month, one day and one year element, so
        ' orderstring always names a member. For "dd/MM/yyyy" it is "DayMonthYear".
        Return CType([Enum].Parse(GetType(DateFieldOrder), orderstring), DateFieldOrder)

    End Function

    ''' <summary>
    ''' Read on every call from the current culture. Callers that need a Char take only its first
    ''' character.
    ''' </summary>
    Public Function CurrentDateSeparator() As String
        Dim culture As DateTimeFormatInfo = DateTimeFormatInfo.CurrentInfo

        Return culture.DateSeparator
    End Function

    ''' <summary>
    ''' Splits ShortDatePattern on the whole date separator and recognises only
    ''' plain "d", "M" and "y" runs, with the first of each kind winning. Positions are 1-based
    ''' while maskElements is 0-based: "yyyy-MM-dd" gives yearPosition 1, monthPosition 2 and
    ''' dayPosition 3.
    ''' </summary>
    Private Function GetCurrentShortDateFormatInfo() As DateFormatInfo
        Dim result As New DateFormatInfo

        ' Determine the current short date format.
        Dim shortPattern As String = DateTimeFormatInfo.CurrentInfo.ShortDatePattern
        Dim maskArr() As String = shortPattern.Split(New String() {CurrentDateSeparator}, System.StringSplitOptions.None)

        Dim i As Int32 = 0
        Dim pFound As New Dictionary(Of String, String)

        For Each element As String In maskArr
            Select Case element.ToLower
                Case "m", "mm", "mmm", "mmmm"
                    If Not pFound.ContainsKey("M") Then
                        With result
                            .monthMask = element
                            .monthPosition = i + 1
                            .maskElements(i) = element
                        End With
                        pFound.Add("M", element)
                        i += 1
                    End If

                Case "d", "dd"
                    If Not pFound.ContainsKey("D") Then
                        With result
                            .dayMask = element
                            .dayPosition = i + 1
                            .maskElements(i) = element
                        End With
                        pFound.Add("D", element)
                        i += 1
                    End If

                Case "y", "yy", "yyy", "yyyy"
                    If Not pFound.ContainsKey("Y") Then
                        With result
                            .yearMask = element
                            .yearPosition = i + 1
                            .maskElements(i) = element
                        End With
                        pFound.Add("Y", element)
                        i += 1
                    End If
            End Select
        Next

        ' Any field not recognised is appended in the order month, day, year, with masks "MM",
        ' "dd" and "yyyy". This means all three positions are always set.
        If i < 3 Then
            If Not pFound.ContainsKey("M") Then
                With result
                    .monthMask = "MM"
                    .monthPosition = i + 1
                    .maskElements(i) = .monthMask
                End With
                i += 1
            End If

            If Not pFound.ContainsKey("D") Then
                With result
                    .dayMask = "dd"
                    .dayPosition = i + 1
                    .maskElements(i) = .dayMask
                End With
                i += 1
            End If

            If Not pFound.ContainsKey("Y") Then
                With result
                    .yearMask = "yyyy"
                    .yearPosition = i + 1
                    .maskElements(i) = .yearMask
                End With
                i += 1
            End If
        End If

        ' Rebuilt from the three masks only, so literals and unrecognised parts of the culture
        ' pattern never reach GetCurrentDateFieldOrder.
        result.shortDateFormat = String.Join(CurrentDateSeparator, result.maskElements)
        Return result
    End Function

    ''' <summary>
    ''' Positions hold -1 until a field is placed.
    ''' </summary>
    Private Class DateFormatInfo
        Public shortDateFormat As String
        Public monthPosition As Integer
        Public monthMask As String
        Public dayPosition As Integer
        Public dayMask As String
        Public yearPosition As Integer
        Public yearMask As String
        Public maskElements(2) As String

        Public Sub New()
            dayPosition = -1
            monthPosition = -1
            yearPosition = -1
        End Sub
    End Class

#End Region

#Region "Parsing functions"

    Public Function ParseDate(ByVal fuzzyDateValue As String, ByRef [day] As Integer, ByRef month As Integer, ByRef year As Integer) As Boolean
        Return ParseDate(fuzzyDateValue, [day], month, year, True)
    End Function

    Public Function ParseDate(ByVal fuzzyDateValue As String, ByRef [day] As Integer, ByRef month As Integer, ByRef year As Integer, ByVal allowMonthDay As Boolean) As Boolean
        Return ParseDate(fuzzyDateValue, [day], month, year, allowMonthDay, False)
    End Function

    Public Function ParseDate(ByVal fuzzyDateValue As String, ByRef [day] As Integer, ByRef month As Integer, ByRef year As Integer, ByVal allowMonthDay As Boolean, ByVal useCurrentYearForMonthDay As Boolean) As Boolean
        ' This function parses a fuzzy date into the day/month/year components required
        ' by some of the lookalike libraries, or valid components to create a date or datetime
        ' value. Fuzzy dates come in the following formats:
        ' MM-YYYY
        ' DD-MM-YYYY
        ' DD-MM-YY
        ' YYYY-MM-DD
        ' YYYY-MM
        ' If none of these formats is recognized just return the value as a year

        Dim separatorPositions(1) As Integer
        Dim dateParts(2) As String
        ' This is filled with a copy of maskElements further down. The two-part branches overwrite
        ' entries 0 and 1, and editing maskElements itself would change the order for every later
        ' call on this instance.
        Dim fuzzyOrder(2) As String
        Dim dateElements, i As Integer

        ' Initialize values
        month = -1
        [day] = -1
        year = -1

        ' If the string is blank don't bother
        If Len(Trim(fuzzyDateValue)) = 0 Then
            ' Blank input counts as success, with day, month and year all left at -1, meaning
            ' nothing is known.
            Return True
        End If

        ' Handle time in value.  Assume time is formatted 00:00:00
        If fuzzyDateValue.Contains(" ") Then
            ' Only the text before the first space is kept. This drops a trailing time such as "
            ' 3:21:10 PM", and it drops anything else after a space as well.
            Dim dateArr() As String = fuzzyDateValue.Split(New String() {" "}, System.StringSplitOptions.None)
            If dateArr.Length > 0 Then
                fuzzyDateValue = dateArr(0)
            End If
        End If

        ' Make a copy of the format order structure, this is used to track the known fuzzy
        ' date arguments and short date format order
        _currentDateFormatInfo.maskElements.CopyTo(fuzzyOrder, 0)

        ' Normalize the string and insert date separators where needed.
        fuzzyDateValue = InsertSeparators(fuzzyDateValue)

        ' After above calls, if we have a zero-length string just bail out.
        If Len(fuzzyDateValue) = 0 Then
            ' InsertSeparators returns an empty string when digits cannot be split into a valid
            ' date, e.g. eight digits naming 31 June. That counts as a failed parse, not a blank
            ' entry.
            Return False
        End If

        ' If we get here there's going to be at least one value for the year
        dateElements = 3

        ' Add search for space as separator if date separator is not used -
        ' that means the date is inputted as a number set with only spaces to separate
        ' date components.
        ' Make sure to search for date separator first - a date can contain a space
        ' and use the date separator (ex. 2/5/2005 3:21:10 PM)
        separatorPositions(0) = InStr(1, fuzzyDateValue, CurrentDateSeparator, CompareMethod.Text)
        separatorPositions(1) = InStrRev(fuzzyDateValue, CurrentDateSeparator, , CompareMethod.Text)

        If separatorPositions(0) = 0 AndAlso separatorPositions(1) = 0 AndAlso CurrentDateSeparator <> " " Then
            separatorPositions(0) = InStr(1, fuzzyDateValue, " ", CompareMethod.Binary)
            separatorPositions(1) = InStrRev(fuzzyDateValue, " ")
        End If

        ' If the date contains separators, check to see if the user really wants us
        ' to process the value as a full date or there is enough information to allow
        ' for MonthDay or YearMonth input values.
        If separatorPositions(0) > 0 Then
            ' Parts are split at the first and last separator. With more separators the middle
            ' part keeps them: "1/2/3/4" gives "1", "2/3" and "4", and SafeCInt turns "2/3" into
            ' 0.
            dateParts(0) = Left$(fuzzyDateValue, separatorPositions(0) - 1)

            ' Check for the second date delimiter
            If separatorPositions(1) > 0 AndAlso separatorPositions(1) > separatorPositions(0) Then
                dateParts(1) = Mid$(fuzzyDateValue, separatorPositions(0) + 1, separatorPositions(1) - separatorPositions(0) - 1)
                dateParts(2) = Mid$(fuzzyDateValue, separatorPositions(1) + 1)
            Else
                ' Two parts of at most two characters, such as "10/25", are read as month and day
                ' in culture order when either flag allows it. Anything else, such as "6/1996", is
                ' read as month and year in culture order.
                dateParts(1) = Mid$(fuzzyDateValue, separatorPositions(0) + 1)

                ' Check settings to see if they want us to process a fuzzy date value
                ' like "10-25" to mean Oct 25 of this year (month/day) or save (year/month)
                ' as in "1996-6" for June of 1996 (or 96 or 1996, etc.)
                If (allowMonthDay OrElse useCurrentYearForMonthDay) _
                    AndAlso Len(dateParts(0)) <= 2 AndAlso Len(dateParts(1)) <= 2 Then
                    ' This would be monthDay or dayMonth depending on your system settings
                    If _currentDateFormatInfo.monthPosition > _currentDateFormatInfo.dayPosition Then
                        fuzzyOrder(0) = _currentDateFormatInfo.dayMask
                        fuzzyOrder(1) = _currentDateFormatInfo.monthMask
                    Else
                        fuzzyOrder(0) = _currentDateFormatInfo.monthMask
                        fuzzyOrder(1) = _currentDateFormatInfo.dayMask
                    End If

                    dateElements = 2
                Else
                    ' With yyyy-MM-dd the year comes first, so "1996-6" gives year 1996 and month
                    ' 6.
                    If _currentDateFormatInfo.monthPosition > _currentDateFormatInfo.yearPosition Then
                        fuzzyOrder(0) = _currentDateFormatInfo.yearMask
                        fuzzyOrder(1) = _currentDateFormatInfo.monthMask
                    Else
                        fuzzyOrder(0) = _currentDateFormatInfo.monthMask
                        fuzzyOrder(1) = _currentDateFormatInfo.yearMask
                    End If

                    dateElements = 2
                End If
            End If
        Else
            ' If there are no date separators it doesn't really matter what the caller wants to do
            ' with this number because we have to treat it as the year. However if the value is up to
            ' two digits in length it could be 1) Month, 2) Day (ambiguous)
            dateParts(0) = fuzzyDateValue
            ' A bare month name reaches here unchanged, because InsertSeparators skips all-letter
            ' input. It therefore fails along with zero and non-numeric values.
            If SafeCInt(dateParts(0)) <= 0 Then
                Return False
            End If

            ' One digit is always a day of the current month and year. Two digits are a day when
            ' valid for the current month, otherwise a two-digit year. In June, "15" is 15 June of
            ' this year and "31" becomes a year.
            Select Case Len(dateParts(0))
                Case 1, 2
                    dateElements = 0

                    If Len(dateParts(0)) > 1 Then
                        If Not ValidDayForMonth(SafeCInt(dateParts(0)), DateTimeFormatInfo.CurrentInfo.Calendar.GetMonth(Now), DateTimeFormatInfo.CurrentInfo.Calendar.GetYear(Now)) Then
                            fuzzyOrder(0) = _currentDateFormatInfo.yearMask
                            dateElements = 1
                        End If
                    End If

                    If dateElements = 0 Then
                        If SafeCInt(dateParts(0)) <= 0 Then
                            Return False
                        End If
                        dateElements = 3

                        For i = 0 To 2
                            Select Case Left$(fuzzyOrder(i), 1).ToUpper
                                Case "M"
                                    dateParts(i) = DateTimeFormatInfo.CurrentInfo.Calendar.GetMonth(Now).ToString
                                Case "D"
                                    dateParts(i) = fuzzyDateValue
                                Case "Y"
                                    dateParts(i) = DateTimeFormatInfo.CurrentInfo.Calendar.GetYear(Now).ToString
                            End Select
                        Next
                    End If

                ' Three or more undivided digits left by InsertSeparators, such as "1996", are
                ' taken as a year only.
                Case Else
                    fuzzyOrder(0) = _currentDateFormatInfo.yearMask
                    dateElements = 1
            End Select
        End If

        For i = 0 To dateElements - 1
            Select Case Left$(fuzzyOrder(i), 1).ToUpper
                Case "M"
                    month = SafeCInt(dateParts(i))
                    ' A zero month means unknown. A month above the calendar's month count fails
                    ' the whole parse, and any day already set stays set.
                    If month = 0 Then
                        month = -1
                    End If

                    If month > _maxMonthsInYear Then
                        month = -1
                        Return False
                    End If

                Case "D"
                    [day] = SafeCInt(dateParts(i))
                    If [day] = 0 Then
                        [day] = -1
                    End If

                Case "Y"
                    year = SafeCInt(dateParts(i))

                    ' Negative years mean unknown. A zero year written with four or more digits is
                    ' unknown only when allowMonthDay is False; otherwise it goes through
                    ' ToFourDigitYear like any short year. For example, "96" becomes 1996 when
                    ' TwoDigitYearMax is 2029.
                    If year < 0 OrElse (year = 0 AndAlso allowMonthDay = False AndAlso Len(dateParts(i)) > 3) Then
                        year = -1
                    Else
                        ' Years beyond the calendar's last supported year fail the whole parse
                        ' rather than being treated as unknown.
                        If year > _maxYear Then
                            year = -1
                            Return False
                        Else
                            year = DateTimeFormatInfo.CurrentInfo.Calendar.ToFourDigitYear(year)
                        End If

                    End If
            End Select
        Next

        ' This check is important if there are 0s for either day or month
        If dateElements = 3 Then
            ' Three parts must form a real date. A zero year is checked with the fixed-year
            ' overload, so 29 February fails there.
            If year = 0 Then
                Return ValidDayForMonth([day], month)
            Else
                Return ValidDayForMonth([day], month, year)
            End If
        End If

        ' Month/day input has no year. With useCurrentYearForMonthDay the current year is stored
        ' and used for the check, so 29 February passes only in leap years. Year/month input,
        ' where the year is set, returns True without any day check.
        If dateElements = 2 AndAlso year = -1 Then
            If useCurrentYearForMonthDay Then
                year = DateTimeFormatInfo.CurrentInfo.Calendar.ToFourDigitYear(System.DateTime.Now.Year)
                Return ValidDayForMonth([day], month, year)
            Else
                Return ValidDayForMonth([day], month)
            End If
        Else
            Return True
        End If

    End Function

    ' Copied from Date control - let's have a centralized validation function
    Public Function ValidDayForMonth(ByVal [day] As Integer, ByVal month As Integer) As Boolean
        ' The check runs against a fixed year that is not a leap year in the Gregorian calendar.
        ' So when no year is known, February allows only 28 days.
        Return ValidDayForMonth([day], month, 1981)
    End Function

    Public Function ValidDayForMonth(ByVal [day] As Integer, ByVal month As Integer, ByVal year As Integer) As Boolean
        ' Years 0 to 99 are widened through the TwoDigitYearMax window. Years 100 to 999 are
        ' returned by ToFourDigitYear as they are, and then fail the lower bound below.
        If year >= 0 AndAlso year < 1000 Then
            year = DateTimeFormatInfo.CurrentInfo.Calendar.ToFourDigitYear(year)
        End If

        ' The month limit here is 12 whatever the calendar reports. Years must lie between
        ' _minYear and the calendar's last supported year.
        If [day] < 1 OrElse month < 1 OrElse month > 12 OrElse year < _minYear OrElse year > _maxYear Then
            Return False
        Else
            ' Ensure we are converting to 4 digit year before evaluating day in month
            year = System.Globalization.DateTimeFormatInfo.CurrentInfo.Calendar.ToFourDigitYear(year)

            ' A day past the month's end falls through to End Function, which returns the default
            ' False.
            If [day] <= System.Globalization.DateTimeFormatInfo.CurrentInfo.Calendar.GetDaysInMonth(year, month) Then
                Return True
            End If

        End If

    End Function

#End Region

#Region "Methods to handle insertion and replacement of fuzzy date separators"

    ''' <summary>
    ''' Returns True when no digit is present, including for an empty string.
    ''' </summary>
    Private Shared Function AllCharacters(ByVal dateString As String) As Boolean
        Dim ltr As Char
        For Each ltr In dateString
            If IsNumeric(ltr) Then
                Return False
            End If
        Next

        Return True
    End Function

    ''' <summary>
    ''' Turns raw input into separator-delimited text, or returns an empty string when the digits
    ''' cannot form a valid date. All-letter input comes back unchanged.
    ''' </summary>
    Private Function InsertSeparators(ByVal dateString As String) As String
        ' Make sure we're not trying to find the position of separators for a string with
        ' just characters
        If AllCharacters(dateString) Then Return dateString

        ' Replace spaces with the date separator so that they don't affect us later on in the process
        If CurrentDateSeparator() <> " " Then
            ' Spaces become separators before month names are replaced, because
            ' ReplaceMonthNameInDate ends the name at the first separator.
            dateString = Replace(dateString, " ", CurrentDateSeparator())
        End If

        ' Replace any month names with their number value in the date string
        dateString = ReplaceMonthNameInDate(dateString)

        ' If date string already contains any formatting separators just exit - let's not
        ' mess with any valid values from this point forward.
        If InStr(1, dateString, CurrentDateSeparator, CompareMethod.Text) > 0 Then
            ' Once any separator exists the text is passed on as typed, so "12/1996" is never
            ' re-split.
            Return dateString
        End If

        ' Seven digits not starting with 0 are padded to eight. The zero goes in front when the
        ' year is last, so "6032001" becomes "06032001"; otherwise it goes at the end.
        If Len(dateString) = 7 AndAlso IsNumeric(dateString) Then
            If SafeCInt(Left$(dateString, 1)) <> 0 Then
                If Me._currentDateFormatInfo.yearPosition = 3 Then
                    dateString = "0" & dateString
                Else
                    dateString &= "0"
                End If
            End If
        End If

        ' Check for a built-in mask for M/YYYY.  This mask stores an integer plus 4 0's.
        ' If it finds this just delete the 4 0's.
        If Len(dateString) >= 6 AndAlso Left$(dateString, 4) = "0000" Then
            ' Just strip off the first 4 characters
            dateString = Mid$(dateString, 5)

            ' The "0000" prefix marks month and day only. For example, "00001225" leaves "1225",
            ' which becomes "12/25".
            Select Case Len(dateString)
                ' These are ugly numbers that need to be dealt with.
                ' Basically we're checking for a valid day and adding slashes.
                Case 2
                    Return InsertSeparators2CharsMonthDay(dateString)
                Case 3
                    Return InsertSeparators3CharsMonthDay(dateString)
                Case 4
                    Return InsertSeparators4CharsMonthDay(dateString)
                Case Else
                    Return dateString
            End Select
        Else
            ' Now look at the fuzzy date values to see if slashes need to be added here
            Select Case Len(dateString)
                Case 3
                    Return InsertSeparators3Chars(dateString)
                Case 4
                    Return InsertSeparators4Chars(dateString)
                Case 5
                    Return InsertSeparators5Chars(dateString)
                Case 6
                    Return InsertSeparators6Chars(dateString)
                Case 7
                    Return InsertSeparators7Chars(dateString)
                Case 8
                    Return InsertSeparators8Chars(dateString)
            End Select
        End If

        Return dateString
    End Function

    ''' <summary>
    ''' With year after month, "696" becomes "6/96" and "096" becomes "96". With year first, "966"
    ''' becomes "96/6" and "960" becomes "96".
    ''' </summary>
    Private Function InsertSeparators3Chars(ByVal dateString As String) As String
        ' This is a simple method for determining year ordinal positions
        ' compared to day and month ordinal positions.  Using this logic
        ' if the year is indeed in the first position we then go on to assume
        ' that the format is YDM instead of YMD.
        If Me._currentDateFormatInfo.yearPosition > Me._currentDateFormatInfo.monthPosition Then
            If SafeCInt(Left$(dateString, 1)) > 0 Then
                dateString = Left$(dateString, 1) & CurrentDateSeparator() & Right$(dateString, 2)
            Else
                dateString = Right$(dateString, 2)
            End If
        Else
            If SafeCInt(Right$(dateString, 1)) > 0 Then
                dateString = Left$(dateString, 2) & CurrentDateSeparator() & Right$(dateString, 1)
            Else
                dateString = Left$(dateString, 2)
            End If
        End If

        Return dateString
    End Function

    ''' <summary>
    ''' Empty, non-integer or overflowing text returns 0, so callers cannot tell zero from
    ''' unreadable.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Shared Function SafeCInt(ByVal integerString As String) As Integer
        Dim value As Integer
        If Integer.TryParse(integerString, value) Then
            Return value
        Else
            Return 0
        End If
    End Function

    ''' <summary>
    ''' Splits eight digits as 4-2-2, 2-4-2 or 2-2-4 by year position, and keeps the result only
    ''' when it is a valid date. Under M/d/yyyy, "12251996" becomes "12/25/1996" and "06311996"
    ''' becomes empty.
    ''' </summary>
    Private Function InsertSeparators8Chars(ByVal dateString As String) As String
        Select Case Me._currentDateFormatInfo.yearPosition
            Case 1
                If Me._currentDateFormatInfo.dayPosition = 2 Then
                    If ValidDayForMonth(SafeCInt(Mid$(dateString, 5, 2)) _
                        , SafeCInt(Right$(dateString, 2)) _
                        , SafeCInt(Left$(dateString, 4))) _
                    Then
                        dateString = Left$(dateString, 4) & CurrentDateSeparator() & Mid$(dateString, 5, 2) & CurrentDateSeparator() & Right$(dateString, 2)
                    Else
                        dateString = ""
                    End If
                Else
                    If ValidDayForMonth(SafeCInt(Right$(dateString, 2)) _
                        , SafeCInt(Mid$(dateString, 5, 2)) _
                        , SafeCInt(Left$(dateString, 4))) Then

                        dateString = Left$(dateString, 4) & CurrentDateSeparator() & Mid$(dateString, 5, 2) & CurrentDateSeparator() & Right$(dateString, 2)
                    Else
                        dateString = ""
                    End If
                End If

            Case 2
                If Me._currentDateFormatInfo.dayPosition = 1 Then
                    If ValidDayForMonth(SafeCInt(Left$(dateString, 2)) _
                        , SafeCInt(Right$(dateString, 2)) _
                        , SafeCInt(Mid$(dateString, 3, 4))) Then

                        dateString = Left$(dateString, 2) & CurrentDateSeparator() & Mid$(dateString, 3, 4) & CurrentDateSeparator() & Right$(dateString, 2)
                    Else
                        dateString = ""
                    End If
                Else
                    If ValidDayForMonth(SafeCInt(Right$(dateString, 2)) _
                        , SafeCInt(Left$(dateString, 2)) _
                        , SafeCInt(Mid$(dateString, 3, 4))) Then

                        dateString = Left$(dateString, 2) & CurrentDateSeparator() & Mid$(dateString, 3, 4) & CurrentDateSeparator() & Right$(dateString, 2)
                    Else
                        dateString = ""
                    End If
                End If

            Case 3
                If Me._currentDateFormatInfo.dayPosition = 1 Then
                    If ValidDayForMonth(SafeCInt(Left$(dateString, 2)) _
                        , SafeCInt(Mid$(dateString, 3, 2)) _
                        , SafeCInt(Right$(dateString, 4))) Then

                        dateString = Left$(dateString, 2) & CurrentDateSeparator() & Mid$(dateString, 3, 2) & CurrentDateSeparator() & Right$(dateString, 4)
                    Else
                        dateString = ""
                    End If
                Else
                    If ValidDayForMonth(SafeCInt(Mid$(dateString, 3, 2)) _
                        , SafeCInt(Left$(dateString, 2)) _
                        , SafeCInt(Right$(dateString, 4))) Then

                        dateString = Left$(dateString, 2) & CurrentDateSeparator() & Mid$(dateString, 3, 2) & CurrentDateSeparator() & Right$(dateString, 4)
                    Else
                        dateString = ""
                    End If
                End If
        End Select

        Return dateString
    End Function

    ''' <summary>
    ''' Only strings starting with 0 reach this split, since others were padded to eight digits.
    ''' After the zero is dropped, the six digits are read as three two-digit fields in culture
    ''' order, and an invalid date gives an empty string.
    ''' </summary>
    Private Function InsertSeparators7Chars(ByVal dateString As String) As String
        ' Make a string of the day/month/year where the month and day are separated by
        ' zeros.  0063101 would be 6/3/2001
        ' So, let's strip off the first zero and see if it can go.. because technically,
        ' we wouldn't have started typing because we were going to have 06/3/2001.
        If SafeCInt(Left$(dateString, 1)) = 0 Then
            dateString = Mid$(dateString, 2)
            If ValidDayForMonth(SafeCInt(Mid(dateString, 2 * _currentDateFormatInfo.dayPosition - 1, 2)) _
                , SafeCInt(Mid(dateString, 2 * _currentDateFormatInfo.monthPosition - 1, 2)) _
                , SafeCInt(Mid(dateString, 2 * _currentDateFormatInfo.yearPosition - 1, 2))) Then

                dateString = Left$(dateString, 2) & CurrentDateSeparator() & Mid$(dateString, 3, 2) & CurrentDateSeparator() & Right$(dateString, 2)
            Else
                dateString = ""
            End If
        End If

        Return dateString
    End Function

    ''' <summary>
    ''' For day-month-year cultures, "19" or "20" in the third and fourth places marks a month and
    ''' four-digit year, so "121996" becomes "12/1996". Otherwise three two-digit fields are tried.
    ''' A failure leaves the text unchanged in this branch but empties it for other orders.
    ''' </summary>
    Private Function InsertSeparators6Chars(ByVal dateString As String) As String
        If _currentDateFieldOrder = DateFieldOrder.DayMonthYear Then
            If InStr("19|20", Mid$(dateString, 3, 2), CompareMethod.Binary) = 0 Then
                If ValidDayForMonth(SafeCInt(Mid(dateString, 2 * _currentDateFormatInfo.dayPosition - 1, 2)) _
                    , SafeCInt(Mid(dateString, 2 * _currentDateFormatInfo.monthPosition - 1, 2)) _
                    , SafeCInt(Mid(dateString, 2 * _currentDateFormatInfo.yearPosition - 1, 2))) Then

                    dateString = Left$(dateString, 2) & CurrentDateSeparator() & Mid$(dateString, 3, 2) & CurrentDateSeparator() & Right$(dateString, 2)
                End If
            Else
                dateString = Left$(dateString, 2) & CurrentDateSeparator() & Mid$(dateString, 3, 4)
            End If
        Else
            If ValidDayForMonth(SafeCInt(Mid(dateString, 2 * _currentDateFormatInfo.dayPosition - 1, 2)) _
                , SafeCInt(Mid(dateString, 2 * _currentDateFormatInfo.monthPosition - 1, 2)) _
                , SafeCInt(Mid(dateString, 2 * _currentDateFormatInfo.yearPosition - 1, 2))) Then

                dateString = Left$(dateString, 2) & CurrentDateSeparator() & Mid$(dateString, 3, 2) & CurrentDateSeparator() & Right$(dateString, 2)
            Else
                dateString = ""
            End If
        End If

        Return dateString
    End Function

    ''' <summary>
    ''' Two splits are tried in a fixed order for each culture order, and the first valid date wins.
    ''' Under M/d/yy, "12596" becomes "12/5/96" and "13196" becomes "1/31/96".
    ''' </summary>
    Private Function InsertSeparators5Chars(ByVal dateString As String) As String
        Select Case Me._currentDateFormatInfo.monthPosition
            Case 1
                If Me._currentDateFormatInfo.dayPosition = 2 Then
                    If ValidDayForMonth(SafeCInt(Mid$(dateString, 3, 1)) _
                        , SafeCInt(Left$(dateString, 2)) _
                        , SafeCInt(Right$(dateString, 2))) Then

                        dateString = Left$(dateString, 2) & CurrentDateSeparator() & Mid$(dateString, 3, 1) & CurrentDateSeparator() & Right$(dateString, 2)
                    ElseIf ValidDayForMonth(SafeCInt(Mid$(dateString, 2, 2)) _
                        , SafeCInt(Left$(dateString, 1)) _
                        , SafeCInt(Right$(dateString, 2))) Then

                        dateString = Left$(dateString, 1) & CurrentDateSeparator() & Mid$(dateString, 2, 2) & CurrentDateSeparator() & Right$(dateString, 2)
                    Else
                        dateString = ""
                    End If

                ElseIf ValidDayForMonth(SafeCInt(Right$(dateString, 1)) _
                    , SafeCInt(Left$(dateString, 2)) _
                    , SafeCInt(Mid$(dateString, 3, 2))) Then

                    dateString = Left$(dateString, 2) & CurrentDateSeparator() & Mid$(dateString, 3, 2) & CurrentDateSeparator() & Right$(dateString, 1)
                ElseIf ValidDayForMonth(SafeCInt(Right$(dateString, 2)) _
                    , SafeCInt(Left$(dateString, 1)) _
                    , SafeCInt(Mid$(dateString, 2, 2))) Then

                    dateString = Left$(dateString, 1) & CurrentDateSeparator() & Mid$(dateString, 2, 2) & CurrentDateSeparator() & Right$(dateString, 2)
                Else
                    dateString = ""
                End If

            Case 2
                If Me._currentDateFormatInfo.dayPosition = 1 Then
                    If ValidDayForMonth(SafeCInt(Left$(dateString, 2)) _
                        , SafeCInt(Mid$(dateString, 3, 1)) _
                        , SafeCInt(Right$(dateString, 2))) Then

                        dateString = Left$(dateString, 2) & CurrentDateSeparator() & Mid$(dateString, 3, 1) & CurrentDateSeparator() & Right$(dateString, 2)
                    ElseIf ValidDayForMonth(SafeCInt(Left$(dateString, 1)) _
                        , SafeCInt(Mid$(dateString, 2, 2)) _
                        , SafeCInt(Right$(dateString, 2))) Then

                        dateString = Left$(dateString, 1) & CurrentDateSeparator() & Mid$(dateString, 2, 2) & CurrentDateSeparator() & Right$(dateString, 2)
                    Else
                        dateString = ""
                    End If

                ElseIf ValidDayForMonth(SafeCInt(Right$(dateString, 1)) _
                    , SafeCInt(Mid$(dateString, 3, 2)) _
                    , SafeCInt(Left$(dateString, 2))) Then

                    dateString = Left$(dateString, 2) & CurrentDateSeparator() & Mid$(dateString, 3, 2) & CurrentDateSeparator() & Right$(dateString, 1)
                ElseIf ValidDayForMonth(SafeCInt(Right$(dateString, 2)) _
                    , SafeCInt(Mid$(dateString, 3, 1)) _
                    , SafeCInt(Left$(dateString, 2))) Then

                    dateString = Left$(dateString, 2) & CurrentDateSeparator() & Mid$(dateString, 3, 1) & CurrentDateSeparator() & Right$(dateString, 2)
                Else
                    dateString = ""
                End If

            Case 3
                If Me._currentDateFormatInfo.dayPosition = 1 Then
                    If ValidDayForMonth(SafeCInt(Left$(dateString, 1)) _
                        , SafeCInt(Right$(dateString, 2)) _
                        , SafeCInt(Mid$(dateString, 2, 2))) Then

                        dateString = Left$(dateString, 1) & CurrentDateSeparator() & Mid$(dateString, 2, 2) & CurrentDateSeparator() & Right$(dateString, 2)
                    ElseIf ValidDayForMonth(SafeCInt(Left$(dateString, 2)) _
                        , SafeCInt(Right$(dateString, 1)) _
                        , SafeCInt(Mid$(dateString, 3, 2))) Then

                        dateString = Left$(dateString, 2) & CurrentDateSeparator() & Mid$(dateString, 3, 2) & CurrentDateSeparator() & Right$(dateString, 1)
                    Else
                        dateString = ""
                    End If
                Else
                    If ValidDayForMonth(SafeCInt(Mid$(dateString, 3, 1)) _
                        , SafeCInt(Right$(dateString, 2)) _
                        , SafeCInt(Left$(dateString, 2))) Then

                        dateString = Left$(dateString, 2) & CurrentDateSeparator() & Mid$(dateString, 3, 1) & CurrentDateSeparator() & Right$(dateString, 2)
                    ElseIf ValidDayForMonth(SafeCInt(Mid$(dateString, 3, 2)) _
                        , SafeCInt(Right$(dateString, 1)) _
                        , SafeCInt(Left$(dateString, 2))) Then

                        dateString = Left$(dateString, 2) & CurrentDateSeparator() & Mid$(dateString, 3, 2) & CurrentDateSeparator() & Right$(dateString, 1)
                    Else
                        dateString = ""
                    End If
                End If
        End Select

        Return dateString
    End Function

    ''' <summary>
    ''' Four digits starting "19" or "20" are left whole so ParseDate reads them as a year. With the
    ''' month first, a leading pair below 13 gives two parts, so "1225" becomes "12/25". A larger
    ''' pair is tried as one-digit month and day, so "1596" becomes "1/5/96".
    ''' </summary>
    Private Function InsertSeparators4Chars(ByVal dateString As String) As String
        Select Case Me._currentDateFormatInfo.monthPosition
            Case 1
                If InStr("19|20", Left$(dateString, 2), CompareMethod.Binary) = 0 Then
                    If SafeCInt(Left$(dateString, 2)) < 13 Then
                        dateString = Left$(dateString, 2) & CurrentDateSeparator() & Right$(dateString, 2)
                    Else
                        If Me._currentDateFormatInfo.dayPosition = 2 Then
                            If ValidDayForMonth(SafeCInt(Mid$(dateString, 2, 1)) _
                                , SafeCInt(Left$(dateString, 1)) _
                                , SafeCInt(Right$(dateString, 2))) Then

                                dateString = Left$(dateString, 1) & CurrentDateSeparator() & Mid$(dateString, 2, 1) & CurrentDateSeparator() & Right$(dateString, 2)
                            End If
                        Else
                            If Me._currentDateFormatInfo.dayPosition = 3 AndAlso _
                                ValidDayForMonth(SafeCInt(Right$(dateString, 1)) _
                                , SafeCInt(Left$(dateString, 1)) _
                                , SafeCInt(Mid$(dateString, 2, 2))) Then

                                dateString = Left$(dateString, 1) & CurrentDateSeparator() & Mid$(dateString, 2, 2) & CurrentDateSeparator() & Right$(dateString, 1)
                            End If
                        End If
                    End If
                End If

            Case 2
                If Me._currentDateFormatInfo.yearPosition = 1 Then
                    If InStr("19|20", Left$(dateString, 2), CompareMethod.Binary) = 0 _
                        AndAlso Right$(dateString, 2) <> "00" Then

                        If SafeCInt(Right$(dateString, 2)) < 13 Then
                            dateString = Left$(dateString, 2) & CurrentDateSeparator() & Right$(dateString, 2)
                        Else
                            If ValidDayForMonth(SafeCInt(Right$(dateString, 1)) _
                                , SafeCInt(Mid$(dateString, 3, 1)) _
                                , SafeCInt(Left$(dateString, 2))) Then

                                dateString = Left$(dateString, 2) & CurrentDateSeparator() & Mid$(dateString, 3, 1) & CurrentDateSeparator() & Right$(dateString, 1)
                            End If
                        End If
                    End If
                Else
                    If InStr("19|20", Left$(dateString, 2), CompareMethod.Binary) = 0 Then
                        If SafeCInt(Left$(dateString, 2)) < 13 Then
                            dateString = Left$(dateString, 2) & CurrentDateSeparator() & Right$(dateString, 2)
                        Else
                            If ValidDayForMonth(SafeCInt(Left$(dateString, 1)) _
                                , SafeCInt(Mid$(dateString, 2, 1)) _
                                , SafeCInt(Right$(dateString, 2))) Then
                                dateString = Left$(dateString, 1) & CurrentDateSeparator() & Mid$(dateString, 2, 1) & CurrentDateSeparator() & Right$(dateString, 2)
                            Else
                                dateString = ""
                            End If
                        End If
                    End If
                End If

            Case 3
                If InStr("19|20", Left$(dateString, 2), CompareMethod.Binary) = 0 _
                    AndAlso Right$(dateString, 2) <> "00" Then

                    If SafeCInt(Right$(dateString, 2)) < 13 Then
                        dateString = Left$(dateString, 2) & CurrentDateSeparator() & Right$(dateString, 2)
                    Else
                        If Me._currentDateFormatInfo.dayPosition = 1 Then
                            If ValidDayForMonth(SafeCInt(Left$(dateString, 1)) _
                                , SafeCInt(Right$(dateString, 1)) _
                                , SafeCInt(Mid$(dateString, 2, 2))) Then

                                dateString = Left$(dateString, 1) & CurrentDateSeparator() & Mid$(dateString, 2, 2) & CurrentDateSeparator() & Right$(dateString, 1)
                            End If
                        Else
                            If Me._currentDateFormatInfo.dayPosition = 2 Then
                                If ValidDayForMonth(SafeCInt(Mid$(dateString, 3, 1)) _
                                    , SafeCInt(Right$(dateString, 1)) _
                                    , SafeCInt(Left$(dateString, 2))) Then

                                    dateString = Left$(dateString, 2) & CurrentDateSeparator() & Mid$(dateString, 3, 1) & CurrentDateSeparator() & Right$(dateString, 1)
                                End If
                            End If
                        End If
                    End If
                End If
        End Select

        Return dateString
    End Function

    ''' <summary>
    ''' Replaces a month name with its numeric equivilent in the date string.  This method accounts for
    ''' localized month names (assuming they've been properly translated).
    ''' </summary>
    ''' <param name="fuzzyDateValue"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ReplaceMonthNameInDate(ByVal fuzzyDateValue As String) As String
        ' The month name is the first run of non-digit, non-separator characters. Its first
        ' occurrence is swapped for the month number, so "25/Dec/1996" becomes "25/12/1996". Text
        ' naming no month comes back trimmed but otherwise unchanged.
        Dim monthNumber As Int32
        Dim ltr As Char
        Dim partialMonth As New Text.StringBuilder
        Dim pos As Int32

        fuzzyDateValue = Trim(fuzzyDateValue)

        ' loop through the string looking for non numeric characters. This is done
        ' to determine if the value entered in the control looks for month name
        For Each ltr In fuzzyDateValue
            ' If the letter is a character then add it to the current
            ' month name string
            If Not (IsNumeric(ltr)) AndAlso StrComp(ltr, CurrentDateSeparator, CompareMethod.Text) <> 0 Then
                partialMonth.Append(ltr)
            End If

            ' If we reach a separator or a space then we could have reached the end of the month
            ' name or we are dealing with a single month separated by the day or year by a hypen. If
            ' so then just remove the space from the month name string and assume the last character
            ' was part of the month name
            If StrComp(ltr, CType(CurrentDateSeparator, Char), CompareMethod.Text) = 0 OrElse ltr.CompareTo(" "c) = 0 Then
                ' A space ends the scan even when only the space itself had been collected, so in
                ' "25 Dec" no name is found. InsertSeparators avoids this by turning spaces into
                ' separators first.
                If partialMonth.Length > 0 Then
                    If ltr.CompareTo(" "c) = 0 Then
                        partialMonth.Remove(partialMonth.Length - 1, 1)
                    End If
                    Exit For
                End If
            End If
        Next

        If partialMonth.Length > 0 Then
            monthNumber = MonthNameToNumber(partialMonth.ToString)
            If monthNumber > 0 Then
                pos = InStr(fuzzyDateValue, partialMonth.ToString, CompareMethod.Binary)
                If pos > 1 Then
                    fuzzyDateValue = Left$(fuzzyDateValue, pos - 1) & monthNumber.ToString & Mid$(fuzzyDateValue, pos + partialMonth.Length)
                Else
                    fuzzyDateValue = monthNumber.ToString & Mid$(fuzzyDateValue, partialMonth.Length + 1)
                End If
            End If
        End If

        Return fuzzyDateValue
    End Function

    ''' <summary>
    ''' Two digits stay one value when valid as a day in the current month. Otherwise each digit
    ''' becomes a field, so "45" gives "4/5".
    ''' </summary>
    Private Function InsertSeparators2CharsMonthDay(ByVal dateString As String) As String
        If Not ValidDayForMonth(SafeCInt(dateString) _
            , My.Application.Culture.Calendar.GetMonth(Now)) _
        Then
            dateString = Left$(dateString, 1) & CurrentDateSeparator() & Right$(dateString, 1)
        End If

        Return dateString
    End Function

    ''' <summary>
    ''' With the month first, "125" becomes "12/5" before "1/25" is tried. If neither split is valid
    ''' the result is an empty string; with the month third the text stays unchanged.
    ''' </summary>
    Private Function InsertSeparators3CharsMonthDay(ByVal dateString As String) As String
        Select Case Me._currentDateFormatInfo.monthPosition
            Case 1
                If ValidDayForMonth(SafeCInt(Right$(dateString, 1)) _
                    , SafeCInt(Left$(dateString, 2))) Then

                    dateString = Left$(dateString, 2) & CurrentDateSeparator() & Right$(dateString, 1)
                ElseIf ValidDayForMonth(SafeCInt(Right$(dateString, 2)) _
                    , SafeCInt(Left$(dateString, 1))) Then

                    dateString = Left$(dateString, 1) & CurrentDateSeparator() & Right$(dateString, 2)
                Else
                    dateString = ""
                End If

            Case 2
                If ValidDayForMonth(SafeCInt(Left$(dateString, 2)) _
                    , SafeCInt(Right$(dateString, 1))) Then

                    dateString = Left$(dateString, 2) & CurrentDateSeparator() & Right$(dateString, 1)
                ElseIf ValidDayForMonth(SafeCInt(Left$(dateString, 1)) _
                    , SafeCInt(Right$(dateString, 2))) Then

                    dateString = Left$(dateString, 1) & CurrentDateSeparator() & Right$(dateString, 2)
                Else
                    dateString = ""
                End If
        End Select

        Return dateString
    End Function

    ''' <summary>
    ''' Always read as MMdd whatever the culture order, so "1225" becomes "12/25" and "2512" becomes
    ''' empty.
    ''' </summary>
    Private Function InsertSeparators4CharsMonthDay(ByVal dateString As String) As String
        If ValidDayForMonth(SafeCInt(Right$(dateString, 2)) _
            , SafeCInt(Left$(dateString, 2))) Then

            dateString = Left$(dateString, 2) & CurrentDateSeparator() & Right$(dateString, 2)
        Else
            dateString = ""
        End If

        Return dateString
    End Function

    ''' <summary>
    ''' Matches the text as a case-insensitive prefix of the culture's full month names, then of the
    ''' abbreviations, and the first match wins: "Ju" gives 6 and "M" gives 3. No match returns 0,
    ''' and empty or all-space text matches January.
    ''' </summary>
    Public Function MonthNameToNumber(ByVal month As String) As Integer
        Dim iMonth As Integer
        Dim retMon As Integer
        month = Trim(month)

        ' Check the full month names followed by the abbreviated month names to
        ' test if a valid month name was passed.  The StrComp also takes care of
        ' the UCase conversion.
        For iMonth = 1 To 12
            If StrComp(Left$(MonthName(iMonth, False), Len(month)), month, CompareMethod.Text) = 0 Then
                Return iMonth
            End If
        Next

        For iMonth = 1 To 12
            If StrComp(Left$(MonthName(iMonth, True), Len(month)), month, CompareMethod.Text) = 0 Then
                Return iMonth
            End If
        Next

        Return retMon
    End Function

    ''' <summary>
    ''' Member names must stay exactly as GetCurrentDateFieldOrder joins "Month", "Day" and "Year".
    ''' Renaming one makes Enum.Parse throw for every culture that uses that order.
    ''' </summary>
    Private Enum DateFieldOrder
        MonthDayYear
        MonthYearDay
        YearMonthDay
        YearDayMonth
        DayMonthYear
        DayYearMonth
    End Enum
#End Region

End Class

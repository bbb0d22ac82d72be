Partial Public Structure FuzzyDate

#Region "Trying to parse (workers)"

  ''' <summary>
  ''' The worker every other TryParse overload hands off to. It never throws: Nothing or text
  ''' that cannot be read returns False and leaves result unchanged. Display text is read by the
  ''' helper in the current culture's order, as Parse(s, allowMonthDay) does; storage text is
  ''' yyyymmdd, where "00000000" or an empty string is Empty.
  ''' </summary>
  Public Shared Function TryParse(ByVal s As String, ByVal style As FuzzyDateStyle, ByRef result As FuzzyDate, ByVal allowMonthday As Boolean, ByVal useCurrentYearForMonthDay As Boolean) As Boolean
    If s Is Nothing Then
      Return False
    End If

    Dim fd As New FuzzyDate

    If style = FuzzyDateStyle.DisplayFormat Then
      Dim helper As New FuzzyDateHelper
      If Not helper.ParseDate(s, fd._day, fd._month, fd._year, allowMonthday, useCurrentYearForMonthDay) Then
        Return False
      End If

      ' The helper gives -1 for unknown parts; a fuzzy date keeps them as zero.
      If fd._day < 0 Then
        fd._day = 0
      End If
      If fd._month < 0 Then
        fd._month = 0
      End If
      If fd._year < 0 Then
        fd._year = 0
      End If

    ElseIf s = FuzzyDate.EmptyStorageString OrElse s = String.Empty Then
      fd = FuzzyDate.Empty

    ElseIf ValueValidator.IsValidFuzzyDate(s, allowMonthday) Then
      s = s.PadRight(8, "0"c)
      fd._year = Int32.Parse(s.Substring(0, 4))
      fd._month = Int32.Parse(s.Substring(4, 2))
      fd._day = Int32.Parse(s.Substring(6, 2))

    Else
      Return False
    End If

    result = fd
    Return True
  End Function

  ''' <summary>
  ''' The inverse of ToString(format): y, M and d runs are read back as ToString writes them and
  ''' every other character must match as it stands. A null or empty format reads the display
  ''' format, as ToString does; a one-character format is refused. Empty text is Empty, since
  ''' ToString writes Empty as an empty string. The parts are then checked as storage text.
  ''' </summary>
  Public Shared Function TryParseExact(ByVal s As String, ByVal format As String, ByRef result As FuzzyDate, ByVal allowMonthDay As Boolean) As Boolean
    If s Is Nothing Then
      Return False
    End If

    If String.IsNullOrEmpty(format) Then
      Return TryParse(s, FuzzyDateStyle.DisplayFormat, result, allowMonthDay)
    End If

    If format.Length = 1 Then
      Return False
    End If

    If s.Length = 0 Then
      result = FuzzyDate.Empty
      Return True
    End If

    Dim year, month, day As Int32
    If Not TryMatchExact(s, format, True, year, month, day) Then
      Return False
    End If

    Dim storage As String = year.ToString("0000") & month.ToString("00") & day.ToString("00")
    If Not ValueValidator.IsValidFuzzyDate(storage, allowMonthDay) Then
      Return False
    End If

    Dim fd As New FuzzyDate
    fd._year = year
    fd._month = month
    fd._day = day
    result = fd
    Return True
  End Function

  ''' <summary>
  ''' Reads year, month and day out of text written with a custom format (the tokens of
  ''' ToString(format)): yyy and longer is the year as written, yy two digits widened by the
  ''' calendar, MMMM/MMM a full/short month name, MM/M the month number, dddd/ddd a day name
  ''' (read but not used), dd/d the day number. With includeYear False, y is a plain character,
  ''' as in MonthDay.ToString. A missing part is zero.
  ''' </summary>
  Friend Shared Function TryMatchExact(ByVal s As String, ByVal format As String, ByVal includeYear As Boolean, ByRef year As Int32, ByRef month As Int32, ByRef day As Int32) As Boolean
    Dim dtfi As Globalization.DateTimeFormatInfo = Globalization.DateTimeFormatInfo.CurrentInfo
    Dim pattern As New System.Text.StringBuilder("^")
    Dim i As Int32 = 0

    While i < format.Length
      Dim c As Char = format.Chars(i)
      Dim run As Int32 = 1
      While i + run < format.Length AndAlso format.Chars(i + run) = c
        run += 1
      End While

      If c = "y"c AndAlso includeYear AndAlso run >= 2 Then
        pattern.Append(If(run = 2, "(?<yy>[0-9]{2})", "(?<y>[0-9]{1,4})"))
      ElseIf c = "M"c Then
        Select Case run
          Case 1
            pattern.Append("(?<M>[0-9]{1,2})")
          Case 2
            pattern.Append("(?<M>[0-9]{2})")
          Case 3
            pattern.Append("(?<MMM>" & NameAlternatives(dtfi.AbbreviatedMonthNames) & ")?")
          Case Else
            pattern.Append("(?<MMMM>" & NameAlternatives(dtfi.MonthNames) & ")?")
        End Select
      ElseIf c = "d"c Then
        Select Case run
          Case 1
            pattern.Append("(?<d>[0-9]{1,2})")
          Case 2
            pattern.Append("(?<d>[0-9]{2})")
          Case 3
            pattern.Append("(?:" & NameAlternatives(dtfi.AbbreviatedDayNames) & ")?")
          Case Else
            pattern.Append("(?:" & NameAlternatives(dtfi.DayNames) & ")?")
        End Select
      Else
        pattern.Append(Text.RegularExpressions.Regex.Escape(New String(c, run)))
      End If

      i += run
    End While
    pattern.Append("$")

    Dim m As Text.RegularExpressions.Match = Text.RegularExpressions.Regex.Match(s, pattern.ToString(), Text.RegularExpressions.RegexOptions.IgnoreCase Or Text.RegularExpressions.RegexOptions.CultureInvariant)
    If Not m.Success Then
      Return False
    End If

    year = 0
    month = 0
    day = 0

    If m.Groups("y").Success Then
      year = Int32.Parse(m.Groups("y").Value)
    ElseIf m.Groups("yy").Success Then
      year = dtfi.Calendar.ToFourDigitYear(Int32.Parse(m.Groups("yy").Value))
    End If

    If m.Groups("M").Success Then
      month = Int32.Parse(m.Groups("M").Value)
    ElseIf m.Groups("MMMM").Success Then
      month = Array.FindIndex(dtfi.MonthNames, Function(n) String.Equals(n, m.Groups("MMMM").Value, StringComparison.OrdinalIgnoreCase)) + 1
    ElseIf m.Groups("MMM").Success Then
      month = Array.FindIndex(dtfi.AbbreviatedMonthNames, Function(n) String.Equals(n, m.Groups("MMM").Value, StringComparison.OrdinalIgnoreCase)) + 1
    End If

    If m.Groups("d").Success Then
      day = Int32.Parse(m.Groups("d").Value)
    End If

    Return True
  End Function

  ''' <summary>
  ''' The non-empty names as a regex alternation, longest first so that "June" wins over "Jun".
  ''' </summary>
  Private Shared Function NameAlternatives(ByVal names As String()) As String
    Dim list As New List(Of String)
    For Each name As String In names
      If Not String.IsNullOrEmpty(name) Then
        list.Add(Text.RegularExpressions.Regex.Escape(name))
      End If
    Next
    list.Sort(Function(a, b) b.Length.CompareTo(a.Length))
    Return String.Join("|", list.ToArray())
  End Function

#End Region

End Structure

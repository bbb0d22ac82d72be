''' <summary>
''' FuzzyDate is an object for working with ambiguous dates, i.e. dates 
''' for which the day, month, or even year is unknown.
''' </summary>
<Serializable()> _
Partial Public Structure FuzzyDate
  Implements IComparable, IComparable(Of FuzzyDate), IFormattable, Xml.Serialization.IXmlSerializable

#Region "Constants/Fields"

  Private Const DayNamePlaceholder As String = "$#$#$#$#$#$#$"
  Private Const AbbreviatedDayNamePlaceholder As String = "^*^*^*^*^*^*^"
  Private Const MonthNamePlaceholder As String = "&*&*&*&*&*&*&*"

  Private Const AbbreviatedMonthNamePlaceholder As String = "!@!@!@!@!@!@!"

  ''' <summary>
  ''' Min year value
  ''' </summary>
  Private Const MinYearValue As Int32 = 1753

  ''' <summary>
  ''' Max year value, in line with System.DateTime.MaxValue
  ''' </summary>
  Private Const MaxYearValue As Int32 = 9999

  Private _month As Int32
  Private _day As Int32
  Private _year As Int32

  Public Const EmptyStorageString As String = "00000000"

  Public Shared ReadOnly Empty As FuzzyDate

  Public Shared ReadOnly MinValue As FuzzyDate
  Public Shared ReadOnly MaxValue As FuzzyDate

  Private _allowMonthDay As Boolean

#End Region

#Region "Public Properties"

  ''' <summary>
  ''' Gets the 1-based month value of this FuzzyDate. Zero if month is unknown.
  ''' </summary>
  Public ReadOnly Property Month() As Int32
    Get
      Return _month
    End Get
  End Property

  ''' <summary>
  ''' Gets the 1-based day value of this FuzzyDate. Zero if day is unknown.
  ''' </summary>
  Public ReadOnly Property Day() As Int32
    Get
      Return _day
    End Get
  End Property

  ''' <summary>
  ''' Gets the 4-digit year value of this FuzzyDate. Zero if year is unknown.
  ''' </summary>
  ''' <remarks>
  ''' For month and day values, this value is used for bounds-checking, 
  ''' unless the value is zero.
  ''' </remarks>
  Public ReadOnly Property Year() As Int32
    Get
      Return _year
    End Get
  End Property

  ''' <summary>
  ''' Gets the date separator (/, $, etc) stored in the DTFI of the current culture.
  ''' </summary>
  Public Shared ReadOnly Property CurrentDateSeparator() As String
    Get
      Return System.Globalization.DateTimeFormatInfo.CurrentInfo().DateSeparator
    End Get
  End Property

  Public Property AllowMonthDay() As Boolean
    Get
      Return _allowMonthDay
    End Get
    Set(ByVal value As Boolean)
      _allowMonthDay = value
    End Set
  End Property

#End Region

#Region "Constructors"

  ''' <summary>
  ''' Validates only when doValidate is True, and then always with allowMonthDay False, so a zero
  ''' year is rejected. Unlike the public four-argument overload, it leaves _allowMonthDay at False.
  ''' </summary>
  Private Sub New(ByVal doValidate As Boolean, ByVal year As Int32, ByVal month As Int32, ByVal day As Int32)
    _year = year
    _month = month
    _day = day

    If doValidate Then
      ' Fields are assigned before Validate runs, so a failed check throws out of the constructor
      ' and no value escapes. The same holds for every public constructor below.
      Validate(_year, _month, _day, False)
    End If
  End Sub

  ''' <summary>
  ''' The only constructor that stores allowMonthDay, and the flag also decides whether Validate
  ''' accepts a zero year. For example, New(0, 12, 25, True) is a year-less 25 December, while
  ''' New(0, 12, 25, False) throws for "year".
  ''' </summary>
  Public Sub New(ByVal year As Int32, ByVal month As Int32, ByVal day As Int32, ByVal allowMonthDay As Boolean)
    _year = year
    _month = month
    _day = day
    _allowMonthDay = allowMonthDay
    Validate(_year, _month, _day, allowMonthDay)
  End Sub

  ''' <summary>
  ''' Copies only the calendar parts of the DateTime, so the time of day is dropped. A DateTime year
  ''' below MinYearValue still throws.
  ''' </summary>
  Public Sub New(ByVal actualDate As DateTime)
    _year = actualDate.Year
    _month = actualDate.Month
    _day = actualDate.Day
    Validate(_year, _month, _day, False)
  End Sub

  ''' <summary>
  ''' Month and day keep the structure's zero defaults, so this builds a year-only date such as
  ''' 2020-00-00. Validate then effectively checks only the year.
  ''' </summary>
  Public Sub New(ByVal year As Int32)
    _year = year
    Validate(_year, _month, _day, False)
  End Sub

  ''' <summary>
  ''' Day stays zero, giving a month-precision date. For example, New(2020, 3) stores 2020-03-00.
  ''' </summary>
  Public Sub New(ByVal year As Int32, ByVal month As Int32)
    _year = year
    _month = month
    Validate(_year, _month, _day, False)
  End Sub

  ''' <summary>
  ''' Routes through the four-argument overload with allowMonthDay True, so a zero year is accepted
  ''' here and the new value's AllowMonthDay is True.
  ''' </summary>
  Public Sub New(ByVal year As Int32, ByVal month As Int32, ByVal day As Int32)
    Me.New(year, month, day, True)
  End Sub

#End Region

#Region "Private Methods"

  ''' <summary>
  ''' Enforces the structural rules shared by the constructors. A zero part means unknown, a known
  ''' day needs a known month, and month and day bounds are checked against the year only when the
  ''' year is known.
  ''' </summary>
  Private Shared Sub Validate(ByVal year As Int32, ByVal month As Int32, ByVal day As Int32, ByVal allowMonthDay As Boolean)
    ' A nonzero year must lie between MinYearValue and MaxYearValue. Zero passes only with
    ' allowMonthDay, so 1752 throws, 0 with allowMonthDay False throws, and 0 with True passes.
    If (year < MinYearValue AndAlso year <> 0) OrElse (year = 0 AndAlso allowMonthDay = False) OrElse year > MaxYearValue Then
      Throw New ArgumentOutOfRangeException("year")
    End If

    ' The year is Gregorian whatever the culture, so the limits come from the invariant
    ' culture's Gregorian calendar: 12 months.
    If month < 0 OrElse (year <> 0 AndAlso month > Globalization.DateTimeFormatInfo.InvariantInfo.Calendar.GetMonthsInYear(year)) Then
      Throw New ArgumentOutOfRangeException("month")
    End If

    If day <> 0 Then
      If month = 0 Then
        ' A day without a month is rejected with ArgumentException rather than
        ' ArgumentOutOfRangeException. For example, year 2020, month 0, day 5 throws here.
        Throw New ArgumentException(String.Format(My.Resources.Errors.FuzzyDate_InvalidDay, day, month), "day")

      ElseIf day < 0 OrElse (year <> 0 AndAlso day > Globalization.DateTimeFormatInfo.InvariantInfo.Calendar.GetDaysInMonth(year, month)) Then
        ' The upper day bound uses the real month length, so 2021-02-29 throws while 2020-02-29
        ' passes. With a zero year only negative days are caught.
        Throw New ArgumentOutOfRangeException("day")
      End If
    End If
  End Sub

#End Region

#Region "Object Operator Overloads"

  ''' <summary>
  ''' Equality looks only at year, month and day through the = operator, so two values differing
  ''' only in AllowMonthDay are equal. Any non-FuzzyDate argument, Nothing included, gives False.
  ''' </summary>
  Public Overrides Function Equals(ByVal obj As Object) As Boolean
    If TypeOf obj Is FuzzyDate Then
      Return Me = CType(obj, FuzzyDate)
    End If
    Return False
  End Function

  ''' <summary>
  ''' Returns a hash code based on the storage string of this fuzzy date.
  ''' </summary>
  Public Overrides Function GetHashCode() As Int32
    ' The storage string is built from the same three fields that = compares, so equal values
    ' always hash alike.
    Return ToStorageString.GetHashCode
  End Function

#End Region

#Region "Comparison Operator Overloads"

  ''' <summary>
  ''' Compares the raw fields, so zero (unknown) parts must match exactly. 2020-03-00 is not equal
  ''' to 2020-03-05.
  ''' </summary>
  Public Shared Operator =(ByVal f1 As FuzzyDate, ByVal f2 As FuzzyDate) As Boolean
    Return (f1._day = f2._day AndAlso
            f1._month = f2._month AndAlso
            f1._year = f2._year)
  End Operator

  Public Shared Operator <>(ByVal f1 As FuzzyDate, ByVal f2 As FuzzyDate) As Boolean
    Return (f1._day <> f2._day OrElse
            f1._month <> f2._month OrElse
            f1._year <> f2._year)
  End Operator

  ''' <summary>
  ''' Orders by year, then month, then day. Because unknown parts are zero, they sort before known
  ''' ones: 2020-00-00 &lt; 2020-03-00 &lt; 2020-03-05, and any year-less date sorts before every
  ''' dated one.
  ''' </summary>
  Public Shared Operator >(ByVal f1 As FuzzyDate, ByVal f2 As FuzzyDate) As Boolean
    If f1.Year > f2.Year Then
      Return True
    End If
    If f1.Year = f2.Year AndAlso f1.Month > f2.Month Then
      Return True
    End If
    If f1.Year = f2.Year AndAlso f1.Month = f2.Month AndAlso _
       f1.Day > f2.Day Then
      Return True
    End If
    Return False
  End Operator

  ''' <summary>
  ''' Mirror image of the &gt; operator, with the same year, month, day precedence and zero-first
  ''' handling of unknown parts.
  ''' </summary>
  Public Shared Operator <(ByVal f1 As FuzzyDate, ByVal f2 As FuzzyDate) As Boolean
    If f1.Year < f2.Year Then
      Return True
    End If
    If f1.Year = f2.Year AndAlso f1.Month < f2.Month Then
      Return True
    End If
    If f1.Year = f2.Year AndAlso f1.Month = f2.Month AndAlso _
       f1.Day < f2.Day Then
      Return True
    End If
    Return False
  End Operator

  ''' <summary>
  ''' Built from the &gt; and = operators, so it follows the same zero-first ordering.
  ''' </summary>
  Public Shared Operator >=(ByVal f1 As FuzzyDate, ByVal f2 As FuzzyDate) As Boolean
    Return (f1 > f2) OrElse (f1 = f2)
  End Operator

  Public Shared Operator <=(ByVal f1 As FuzzyDate, ByVal f2 As FuzzyDate) As Boolean
    Return (f1 < f2) OrElse (f1 = f2)
  End Operator

  ''' <summary>
  ''' Narrowing because Parse can throw FormatException or ArgumentNullException. It uses the
  ''' display-then-storage path with allowMonthDay False.
  ''' </summary>
  Public Shared Narrowing Operator CType(ByVal s As String) As FuzzyDate
    Return Parse(s)
  End Operator

  ''' <summary>
  ''' Narrowing because the constructor throws for years outside the supported range.
  ''' </summary>
  Public Shared Narrowing Operator CType(ByVal dt As DateTime) As FuzzyDate
    Return New FuzzyDate(dt)
  End Operator

#End Region

#Region "Comparison Method Overloads"

  ''' <summary>
  ''' Widening conversion that yields the general display form from ToString(). An Empty value gives
  ''' an empty string.
  ''' </summary>
  Public Shared Widening Operator CType(ByVal f As FuzzyDate) As String
    Return f.ToString()
  End Operator

  ''' <summary>
  ''' Returns exactly -1, 0 or 1, deciding with = first and then &gt;. CompareTo and therefore
  ''' sorting rely on it.
  ''' </summary>
  Public Shared Function Compare(ByVal f1 As FuzzyDate, ByVal f2 As FuzzyDate) As Int32
    If f1 = f2 Then
      Return 0
    End If
    If f1 > f2 Then
      Return 1
    End If
    Return -1
  End Function

#End Region

#Region "ToString Methods"

  ''' <summary>
  ''' Passing Nothing selects the general display form produced by FuzzyDateHelper.
  ''' </summary>
  Public Overrides Function ToString() As String
    Return ToString(Nothing)
  End Function

  Public Overloads Function ToString(ByVal format As String) As String
    ' With no format, Empty becomes an empty string, and every other value is formatted by
    ' FuzzyDateHelper from the raw day, month and year.
    If String.IsNullOrEmpty(format) Then
      ' 1st Case : Empty
      If Me = FuzzyDate.Empty Then
        Return String.Empty
      End If
      Dim helper As New FuzzyDateHelper
      Return helper.FormatFuzzyDate(_day, _month, _year)
    End If
    ' Check the format for validity.
    If format.Length = 1 Then
      ' Single-character formats are refused outright rather than treated as standard DateTime
      ' patterns.
      Throw New ArgumentException(My.Resources.Errors.FuzzyDate_RegionSpecificFormatNotAllowed, "format")
    End If
    ' 2nd Case : Return an empty string if the date is Empty. 
    If Me = FuzzyDate.Empty Then
      Return String.Empty
    End If

    ' 3rd Case : Use the customized string for formatting
    Dim dtfi As Globalization.DateTimeFormatInfo = Globalization.DateTimeFormatInfo.CurrentInfo()
    Dim sb As New System.Text.StringBuilder(format)

    Dim fullMonthName As String = String.Empty
    Dim abbreviatedMonthName As String = String.Empty
    Dim fullDayName As String = String.Empty
    Dim abbreviatedDayName As String = String.Empty

    ' Tokens are replaced longest first, so "yyyy" is consumed before "yyy" or "yy" can match part
    ' of it. Each Contains test checks the original format, not the builder, so later steps may
    ' find nothing left to replace.
    If format.Contains("yyyy") Then
      ' An unknown year prints as "0" here, not "0000".
      sb.Replace("yyyy", _year.ToString())
    End If

    If format.Contains("yyy") Then
      sb.Replace("yyy", _year.ToString())
    End If

    If format.Contains("yy") Then
      If _year = 0 Then
        sb.Replace("yy", "00")
      Else
        ' Keeps the last two digits of a four-digit year, so 2021 gives "21". A zero year gives
        ' "00" instead, since its string is too short for Substring(2, 2).
        sb.Replace("yy", _year.ToString().Substring(2, 2))
      End If
    End If

    If format.Contains("MMMM") Then
      ' Full name of the month in the current culture
      If _month = 0 Then
        ' With an unknown month the full-name token is dropped and nothing is inserted.
        sb.Replace("MMMM", [String].Empty)
      Else
        fullMonthName = dtfi.GetMonthName(_month)
        ' The name is kept in fullMonthName so later RigFormat calls can hide it from the "MMM",
        ' "MM" and "M" replacements.
        sb.Replace("MMMM", fullMonthName)
      End If
    End If

    If format.Contains("MMM") Then
      ' Short name of the month in the current culture
      If _month = 0 Then
        ' Empty format string without the month identifier
        RigFormat(sb, fullDayName, abbreviatedDayName, fullMonthName, abbreviatedMonthName)
        sb.Replace("MMM", [String].Empty)
        RestoreFormat(sb, fullDayName, abbreviatedDayName, fullMonthName, abbreviatedMonthName)
      Else
        abbreviatedMonthName = dtfi.GetAbbreviatedMonthName(_month)
        RigFormat(sb, fullDayName, abbreviatedDayName, fullMonthName, abbreviatedMonthName)
        sb.Replace("MMM", abbreviatedMonthName)
        RestoreFormat(sb, fullDayName, abbreviatedDayName, fullMonthName, abbreviatedMonthName)
      End If
    End If

    If format.Contains("MM") Then
      ' Replace the month value as double digit
      RigFormat(sb, fullDayName, abbreviatedDayName, fullMonthName, abbreviatedMonthName)
      ' An unknown month prints as "00".
      sb.Replace("MM", _month.ToString("00"))
      RestoreFormat(sb, fullDayName, abbreviatedDayName, fullMonthName, abbreviatedMonthName)
    End If

    If format.Contains("M") Then
      ' Replace the month value in single digit
      RigFormat(sb, fullDayName, abbreviatedDayName, fullMonthName, abbreviatedMonthName)
      ' Month 3 prints as "3". Without the preceding RigFormat, a name such as "March" or "Monday"
      ' already in the builder would have its capital M replaced.
      sb.Replace("M", _month.ToString())
      RestoreFormat(sb, fullDayName, abbreviatedDayName, fullMonthName, abbreviatedMonthName)
    End If

    If format.Contains("dddd") Then
      ' Full name of the day in the current culture
      If _day = 0 OrElse _year = 0 Then
        ' Without a day or a year there is no weekday: the day identifier is dropped
        RigFormat(sb, fullDayName, abbreviatedDayName, fullMonthName, abbreviatedMonthName)
        sb.Replace("dddd", [String].Empty)
        RestoreFormat(sb, fullDayName, abbreviatedDayName, fullMonthName, abbreviatedMonthName)
      Else
        ' The weekday is worked out only when both day and year are known, because New DateTime
        ' would throw on a zero part. The month is read from _month as stored.
        fullDayName = dtfi.GetDayName(dtfi.Calendar.GetDayOfWeek(New DateTime(_year, _month, _day)))
        RigFormat(sb, fullDayName, abbreviatedDayName, fullMonthName, abbreviatedMonthName)
        sb.Replace("dddd", fullDayName)
        RestoreFormat(sb, fullDayName, abbreviatedDayName, fullMonthName, abbreviatedMonthName)
      End If
    End If

    If format.Contains("ddd") Then
      ' Short name of the day in the current culture
      If _day = 0 OrElse _year = 0 Then
        ' Empty format string without the day identifier
        RigFormat(sb, fullDayName, abbreviatedDayName, fullMonthName, abbreviatedMonthName)
        sb.Replace("ddd", [String].Empty)
        RestoreFormat(sb, fullDayName, abbreviatedDayName, fullMonthName, abbreviatedMonthName)
      Else
        ' Stored in abbreviatedDayName so the "dd" and "d" steps below cannot alter letters inside
        ' it, such as the "d" in an abbreviation containing that letter.
        abbreviatedDayName = dtfi.GetAbbreviatedDayName(dtfi.Calendar.GetDayOfWeek(New DateTime(_year, _month, _day)))
        RigFormat(sb, fullDayName, abbreviatedDayName, fullMonthName, abbreviatedMonthName)
        sb.Replace("ddd", abbreviatedDayName)
        RestoreFormat(sb, fullDayName, abbreviatedDayName, fullMonthName, abbreviatedMonthName)
      End If
    End If

    If format.Contains("dd") Then
      ' Replace the day value as double digit
      RigFormat(sb, fullDayName, abbreviatedDayName, fullMonthName, abbreviatedMonthName)
      ' An unknown day prints as "00".
      sb.Replace("dd", _day.ToString("00"))
      RestoreFormat(sb, fullDayName, abbreviatedDayName, fullMonthName, abbreviatedMonthName)
    End If

    If format.Contains("d") Then
      ' Replace the day value in the format string
      RigFormat(sb, fullDayName, abbreviatedDayName, fullMonthName, abbreviatedMonthName)
      ' Day 5 prints as "5". The rig and restore around this call keep a lowercase d inside an
      ' inserted name, such as "Monday", intact.
      sb.Replace("d", _day.ToString())
      RestoreFormat(sb, fullDayName, abbreviatedDayName, fullMonthName, abbreviatedMonthName)
    End If

    ' Return the complete format string
    Return sb.ToString()
  End Function

  ''' <summary>
  ''' Swaps every name already inserted into the builder for a marker with none of the format
  ''' letters, so the single- and double-letter token replacements cannot rewrite letters inside
  ''' those names. Full names are hidden before abbreviations, so "Monday" is masked whole before
  ''' "Mon" could match its prefix. Empty names are skipped because no name was inserted for them.
  ''' </summary>
  Private Shared Sub RigFormat(ByVal sb As System.Text.StringBuilder, ByVal dayName As String, ByVal abbreviatedDayName As String, ByVal monthName As String, ByVal abbreviatedMonthName As String)
    If Not (String.IsNullOrEmpty(dayName)) Then
      sb.Replace(dayName, DayNamePlaceholder)
    End If

    If Not (String.IsNullOrEmpty(abbreviatedDayName)) Then
      sb.Replace(abbreviatedDayName, AbbreviatedDayNamePlaceholder)
    End If

    If Not (String.IsNullOrEmpty(monthName)) Then
      sb.Replace(monthName, MonthNamePlaceholder)
    End If

    If Not (String.IsNullOrEmpty(abbreviatedMonthName)) Then
      sb.Replace(abbreviatedMonthName, AbbreviatedMonthNamePlaceholder)
    End If
  End Sub

  ''' <summary>
  ''' Undoes RigFormat by putting each name back in place of its marker. Every call to RigFormat in
  ''' ToString is followed by this call, so no marker is left in the result.
  ''' </summary>
  Private Shared Sub RestoreFormat(ByVal sb As System.Text.StringBuilder, ByVal dayName As String, ByVal abbreviatedDayName As String, ByVal monthName As String, ByVal abbreviatedMonthName As String)
    sb.Replace(DayNamePlaceholder, dayName)
    sb.Replace(AbbreviatedDayNamePlaceholder, abbreviatedDayName)

    sb.Replace(MonthNamePlaceholder, monthName)
    sb.Replace(AbbreviatedMonthNamePlaceholder, abbreviatedMonthName)
  End Sub

  ''' <summary>
  ''' Returns the fuzzy date as a String that follows our standard
  ''' for fuzzy date storage (yyyymmdd). If a fuzzy date is empty, this returns 
  ''' 00000000.
  ''' </summary>
  Public Function ToStorageString() As String
    If Me = FuzzyDate.Empty Then
      Return EmptyStorageString
    End If
    ' Fixed width with zero padding, so 2020 with month 3 and day 0 gives "20200300" and a
    ' year-less 25 December gives "00001225". String order therefore matches the < operator for
    ' valid years.
    Return _year.ToString("0000") & _
           _month.ToString("00") & _
           _day.ToString("00")
  End Function

#End Region

#Region "Parsing"

  Public Shared Function Parse(ByVal s As String) As FuzzyDate
    Return Parse(s, False)
  End Function

  ''' <summary>
  ''' Tries the culture display form first and the compact storage form second. Negative parts from
  ''' either path are then clamped to zero, meaning unknown.
  ''' </summary>
  Public Shared Function Parse(ByVal s As String, ByVal allowMonthDay As Boolean) As FuzzyDate
    If s Is Nothing Then
      Throw New ArgumentNullException("s")
    End If

    '
    ' First, check to see if it's empty
    '
    If s = FuzzyDate.EmptyStorageString Then
      Return FuzzyDate.Empty
    End If

    '
    ' Next, try to parse the date in the display format
    '
    Dim fd As New FuzzyDate

    Dim helper As New FuzzyDateHelper
    ' The helper writes straight into the new value's fields by reference. On failure, the
    ' storage-format branch below overwrites them.
    Dim bIsParsed As Boolean = helper.ParseDate(s, fd._day, fd._month, fd._year, allowMonthDay)
    '
    ' Last, we check the storage format of the date (yyyymmdd)
    '
    If Not bIsParsed Then
      ' Short storage strings are right-padded with zeros, so "2020" becomes "20200000" (year
      ' only) and "202003" becomes "20200300" (year and month).
      If ValueValidator.IsValidFuzzyDate(s, allowMonthDay) Then
        ' Case of regular parsing storage formatted date (yyyymmdd)
        ' Just concatenate '0's until length == 8
        While s.Length < 8
          s = s + "0"
        End While

        fd._year = Int32.Parse(s.Substring(0, 4))
        fd._month = Int32.Parse(s.Substring(4, 2))
        fd._day = Int32.Parse(s.Substring(6, 2))
      Else
        ' Input fitting neither the display nor the storage form ends here, with the offending
        ' text in the message.
        Throw New FormatException(String.Format(My.Resources.Errors.FuzzyDate_InvalidFuzzyDate, s))
      End If
    End If

    If fd._day < 0 Then
      fd._day = 0
    End If

    If fd._month < 0 Then
      fd._month = 0
    End If

    If fd._year < 0 Then
      fd._year = 0
    End If

    Return fd
  End Function

  Public Shared Function Parse(ByVal s As String, ByVal style As FuzzyDateStyle) As FuzzyDate
    Return Parse(s, style, False)
  End Function

  ''' <summary>
  ''' DisplayFormat delegates to the two-argument Parse. For StorageFormat, "00000000" or an empty
  ''' string gives Empty, and other text must pass ValueValidator. It is then rewritten by
  ''' FuzzyDateHelper into display text and parsed through the display path.
  ''' </summary>
  Public Shared Function Parse(ByVal s As String, ByVal style As FuzzyDateStyle, ByVal allowMonthDay As Boolean) As FuzzyDate
    If s Is Nothing Then
      Throw New ArgumentNullException("s")
    End If

    If (style = FuzzyDateStyle.DisplayFormat) Then
      Return Parse(s, allowMonthDay)

    ElseIf s = FuzzyDate.EmptyStorageString OrElse s = String.Empty Then
      Return FuzzyDate.Empty

    ElseIf Not ValueValidator.IsValidFuzzyDate(s, allowMonthDay) Then
      Throw New FormatException(String.Format(My.Resources.Errors.FuzzyDate_InvalidFuzzyDate, s))
    End If

    Dim helper As New FuzzyDateHelper
    Return Parse(helper.FormatSqlFuzzyDateForDisplay(s, allowMonthDay), allowMonthDay)
  End Function

#End Region

#Region "Trying to parse"

  Public Shared Function TryParse(ByVal s As String, ByRef result As FuzzyDate) As Boolean
    Return TryParse(s, result, False)
  End Function

  Public Shared Function TryParse(ByVal s As String, ByRef result As FuzzyDate, ByVal allowMonthday As Boolean) As Boolean
    Return TryParse(s, result, allowMonthday, False)
  End Function

  ''' <summary>
  ''' Empty or null input fails immediately. Otherwise display parsing is tried with the caller's
  ''' flags, then storage parsing with default flags. OrElse stops at the first success, so the
  ''' result holds the first successful parse.
  ''' </summary>
  Public Shared Function TryParse(ByVal s As String, ByRef result As FuzzyDate, ByVal allowMonthday As Boolean, ByVal useCurrentYearForMonthDay As Boolean) As Boolean
    If String.IsNullOrEmpty(s) Then
      Return False
    End If
    Return (TryParse(s, FuzzyDateStyle.DisplayFormat, result, allowMonthday, useCurrentYearForMonthDay) OrElse _
            TryParse(s, FuzzyDateStyle.StorageFormat, result))
  End Function

  Public Shared Function TryParse(ByVal s As String, ByVal style As FuzzyDateStyle, ByRef result As FuzzyDate) As Boolean
    Return TryParse(s, style, result, False)
  End Function

  Public Shared Function TryParse(ByVal s As String, ByVal style As FuzzyDateStyle, ByRef result As FuzzyDate, ByVal allowMonthday As Boolean) As Boolean
    Return TryParse(s, style, result, allowMonthday, False)
  End Function
#End Region

#Region "Parsing w/Format String"

  Public Shared Function ParseExact(ByVal s As String, ByVal format As String) As FuzzyDate
    Return ParseExact(s, format, False)
  End Function

  ''' <summary>
  ''' Argument checks throw before any parsing. A value that TryParseExact rejects becomes a
  ''' FormatException naming the input rather than a False result.
  ''' </summary>
  Public Shared Function ParseExact(ByVal s As String, ByVal format As String, ByVal allowMonthDay As Boolean) As FuzzyDate
    If s Is Nothing Then
      Throw New ArgumentNullException("s")
    End If

    If format Is Nothing Then
      Throw New ArgumentNullException("format")
    End If

    If format.Length = 1 Then
      ' The same single-character rule as ToString(format), so the two methods accept the same
      ' kind of custom format strings.
      Throw New ArgumentException(My.Resources.Errors.FuzzyDate_RegionSpecificFormatNotAllowed, "format")
    End If
    ' Create an empty fuzzyDate
    Dim parsedDate As New FuzzyDate
    If TryParseExact(s, format, parsedDate, allowMonthDay) Then
      Return parsedDate
    End If

    Throw New FormatException(String.Format(My.Resources.Errors.FuzzyDate_InvalidFuzzyDate, s))
  End Function

  Public Shared Function TryParseExact(ByVal s As String, ByVal format As String, ByRef result As FuzzyDate) As Boolean
    Return TryParseExact(s, format, result, False)
  End Function
#End Region

#Region "IComparable Implementation"

  ''' <summary>
  ''' Any object that is not a FuzzyDate, Nothing included, makes this instance compare as greater.
  ''' </summary>
  Public Function CompareTo(ByVal obj As Object) As Int32 Implements IComparable.CompareTo
    If TypeOf obj Is FuzzyDate Then
      Return CompareTo(DirectCast(obj, FuzzyDate))
    End If

    Return 1
  End Function

  Public Function CompareTo(ByVal other As FuzzyDate) As Int32 Implements System.IComparable(Of FuzzyDate).CompareTo
    Return Compare(Me, other)
  End Function

#End Region

#Region "IFormattable Implementation"

  ''' <summary>
  ''' Nothing or "G" selects the general display form. Any other text goes to ToString(format),
  ''' where single-character formats other than "G" throw.
  ''' </summary>
  Public Overloads Function ToString(ByVal format As String, ByVal formatProvider As IFormatProvider) As String Implements IFormattable.ToString
    If format Is Nothing OrElse _
       format = "G" Then

      ' This is equivalent to the general format
      Return Me.ToString()
    End If

    Return Me.ToString(format)
  End Function


#End Region


#Region "IXmlSerializable Members"

  Private Function GetSchema() As System.Xml.Schema.XmlSchema Implements System.Xml.Serialization.IXmlSerializable.GetSchema
    Return Nothing
  End Function

  Private Sub ReadXml(ByVal reader As System.Xml.XmlReader) Implements System.Xml.Serialization.IXmlSerializable.ReadXml
    If reader Is Nothing Then
      Throw New ArgumentNullException("reader")
    End If

    ' Reads the element text in storage form, the same form WriteXml writes, a year-less month
    ' and day included. "00000000" or an empty element gives Empty.
    Dim parsedDate As FuzzyDate = Parse(reader.ReadElementContentAsString(), FuzzyDateStyle.StorageFormat, True)
    _year = parsedDate._year
    _month = parsedDate._month
    _day = parsedDate._day
  End Sub

  Private Sub WriteXml(ByVal writer As System.Xml.XmlWriter) Implements System.Xml.Serialization.IXmlSerializable.WriteXml
    If writer Is Nothing Then
      Throw New ArgumentNullException("writer")
    End If

    ' Writes the same fixed-width text as ToStorageString, which ReadXml parses in storage style
    ' with year-less dates allowed, so any value written here reads back with the same three
    ' fields. AllowMonthDay is not written.
    writer.WriteString(Me.ToStorageString())
  End Sub

#End Region

End Structure

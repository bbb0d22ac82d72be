Imports System.Collections.Generic
Imports System.Globalization
Imports System.Text
Imports System.Xml
Imports System.Xml.Schema
Imports System.Xml.Serialization

''' <summary>
''' Represents a month and day.
''' </summary>
''' <remarks>
''' <para>Fundamentally, <see cref="T:MonthDay"></see> values can be thought of as culture-independent dates stored using the numeric sequence "mmdd" (including leading zeros), 
''' where "mm" is the number of the month of the year, and "dd" is the number of the day of the month. MonthDay values internally store their month and day and offer a variety of 
''' convenience and control functions which help use and display these values.</para>
''' 
''' <para>Internally, <see cref="T:MonthDay">MonthDay</see> values are stored as integer values. For both internal storage and as the general-use data type, 
''' instances of <see cref="T:MonthDay">MonthDay</see> structs can be compared for sorting purposes, used as hash-table key values, or used as property values in code 
''' libraries without concern.</para> 
''' </remarks>
<Serializable()> _
Partial Public Structure MonthDay
  Implements IComparable, IComparable(Of MonthDay), IXmlSerializable

  ''' <summary>
  ''' Represents an empty MonthDay value. The value of this constant is 00/00.
  ''' </summary>
  Public Shared ReadOnly Empty As MonthDay

  ''' <summary>
  ''' These markers stand in for names already written to the output while later specifiers are
  ''' replaced. None of them contains "M" or "d", so the single-letter replacements cannot alter
  ''' them. Any new marker must keep that rule and must not occur in a real month or day name.
  ''' </summary>
  Private Const DayNamePlaceholder As String = "$#$#$#$#$#$#$"
  Private Const AbbreviatedDayNamePlaceholder As String = "^*^*^*^*^*^*^"
  Private Const MonthNamePlaceholder As String = "&*&*&*&*&*&*&*"
  Private Const AbbreviatedMonthNamePlaceholder As String = "!@!@!@!@!@!@!"
  ''' <summary>
  ''' Days are checked, and weekday names taken, against this year, which has no 29 February.
  ''' GetDaysInMonth(2001, 2) is 28, so 02/29 is rejected.
  ''' </summary>
  Private Const NonLeapYear As Integer = 2001

  ''' <summary>
  ''' Shared by all values and used only for the output when no format is given.
  ''' </summary>
  Private Shared _helper As MonthDayHelper = New MonthDayHelper()

  ''' <summary>
  ''' Represents the empty MonthDay value in storage format. The value of the constant is "0000".
  ''' </summary>
  Public Const EmptyStorageString As String = "0000"

  ''' <summary>
  ''' A default instance leaves both fields at zero, which is the Empty value (00/00). The public
  ''' constructor never yields zero for either field.
  ''' </summary>
  Private _month As Integer
  Private _day As Integer

  ''' <summary>
  ''' Gets the month of this value.
  ''' </summary>
  Public ReadOnly Property Month() As Integer
    Get
      Return Me._month
    End Get
  End Property

  ''' <summary>
  ''' Gets the day of this value.
  ''' </summary>
  Public ReadOnly Property Day() As Integer
    Get
      Return Me._day
    End Get
  End Property

#Region "Constructors"

  ''' <summary>
  ''' Initializes a new <see cref="MonthDay">MonthDay</see> value to the value represented by the month and day.
  ''' </summary>
  ''' <param name="month">A value that represents a month between January (1) and December (12).</param>
  ''' <param name="day">A value that represents a day between the first (1) and the number of days in a month (either 28, 30, or 31).</param>
  ''' <exception cref="T:System.ArgumentOutOfRangeException">
  ''' <para>The value specified for <paramref>month</paramref> is less than 1 or greater than 12.</para>
  ''' <para><b>-OR-</b></para>
  ''' <para>The value specified for <paramref>day</paramref> is less than 1 or greater than the number of days for the given month in a non-leap year.</para>
  ''' </exception>
  Public Sub New(ByVal month As Integer, ByVal day As Integer)
    ' Month is validated first, so an invalid month reports "month" even when the day is also
    ' out of range. IsValidDay also needs a valid month to look up the month length.
    If Not IsValidMonth(month) Then
      Throw New ArgumentOutOfRangeException("month")
    End If

    If Not IsValidDay(month, day) Then
      Throw New ArgumentOutOfRangeException("day")
    End If

    Me._month = month
    Me._day = day
  End Sub

  Private Shared Function IsValidMonth(ByVal month As Integer) As Boolean
    ' The upper bound comes from the current culture's calendar for the current year. It is 12
    ' under the Gregorian calendar but follows the culture in general.
    If month <= 0 OrElse month > DateTimeFormatInfo.CurrentInfo.Calendar.GetMonthsInYear(DateTimeFormatInfo.CurrentInfo.Calendar.GetYear(System.DateTime.Now)) Then
      Return False
    End If

    Return True
  End Function

  Private Shared Function IsValidDay(ByVal month As Integer, ByVal day As Integer) As Boolean
    ' Example: month 4 allows days 1 to 30, so day 31 fails.
    If day <= 0 OrElse day > DateTimeFormatInfo.CurrentInfo.Calendar.GetDaysInMonth(NonLeapYear, month) Then
      Return False
    End If

    Return True
  End Function

#End Region

#Region "Operators"

  Public Overrides Function Equals(ByVal obj As Object) As Boolean
    ' Any object that is not a MonthDay, including Nothing, is unequal.
    Return TypeOf obj Is MonthDay AndAlso Me = DirectCast(obj, MonthDay)
  End Function

  Public Overrides Function GetHashCode() As Integer
    ' Built from the "MMDD" storage string, so values equal under = hash alike; 03/05 hashes as
    ' "0305".
    Return Me.ToStorageString().GetHashCode()
  End Function

  Public Shared Operator =(ByVal md1 As MonthDay, ByVal md2 As MonthDay) As Boolean
    If md1._day <> md2._day OrElse md1._month <> md2._month Then
      Return False
    Else
      Return True
    End If
  End Operator

  Public Shared Operator <>(ByVal md1 As MonthDay, ByVal md2 As MonthDay) As Boolean
    If md1._day = md2._day AndAlso md1._month = md2._month Then
      Return False
    Else
      Return True
    End If
  End Operator

  Public Shared Operator >(ByVal md1 As MonthDay, ByVal md2 As MonthDay) As Boolean
    ' Orders by month, then by day: 03/01 > 02/28 and 03/05 > 03/04. Equal values are not
    ' greater.
    If md1.Month <= md2.Month Then
      If md1.Month <> md2.Month OrElse md1.Day <= md2.Day Then
        Return False
      End If
    End If

    Return True
  End Operator

  Public Shared Operator <(ByVal md1 As MonthDay, ByVal md2 As MonthDay) As Boolean
    ' Mirror of >: 02/28 < 03/01. Equal values are not less.
    If md1.Month >= md2.Month Then
      If md1.Month <> md2.Month OrElse md1.Day >= md2.Day Then
        Return False
      End If
    End If

    Return True
  End Operator

  Public Shared Operator >=(ByVal md1 As MonthDay, ByVal md2 As MonthDay) As Boolean
    ' Derived from > and =, so ordering stays consistent with equality.
    If md1 > md2 OrElse md1 = md2 Then
      Return True
    Else
      Return False
    End If
  End Operator

  Public Shared Operator <=(ByVal md1 As MonthDay, ByVal md2 As MonthDay) As Boolean
    If md1 < md2 OrElse md1 = md2 Then
      Return True
    Else
      Return False
    End If
  End Operator

  ''' <summary>
  ''' Explicitly converts a month and day specified in a string to a MonthDay.
  ''' </summary>
  ''' <param name="s">A string containing a month and day to convert to a MonthDay value.</param>
  ''' <returns>A MonthDay value equivalent to the value specified in s.</returns>
  ''' <exception cref="T:System.ArgumentNullException"><paramref>s</paramref> is null.</exception>
  ''' <exception cref="T:System.FormatException"><paramref>s</paramref> is not of the correct format.</exception>
  Public Shared Narrowing Operator CType(ByVal s As String) As MonthDay
    Return MonthDay.Parse(s)
  End Operator

  ''' <summary>
  ''' Explicitly converts a DateTime to a MonthDay.
  ''' </summary>
  ''' <param name="dt">A DateTime value to convert to a MonthDay value.</param>
  ''' <returns>A MonthDay value equivalent to dt.</returns>
  Public Shared Narrowing Operator CType(ByVal dt As DateTime) As MonthDay
    ' Time of day and year are dropped. A DateTime on 29 February throws
    ' ArgumentOutOfRangeException, because days are validated against a non-leap year.
    Return New MonthDay(dt.Month, dt.Day)
  End Operator

  ''' <summary>
  ''' Implicitly converts a MonthDay value to a string.
  ''' </summary>
  ''' <param name="md">A MonthDay value.</param>
  ''' <returns>An equivalent string.</returns>
  ''' <remarks>The string is returned in the default display format.</remarks>
  Public Shared Widening Operator CType(ByVal md As MonthDay) As String
    ' Uses the default format, so the text depends on the current culture.
    Return md.ToString()
  End Operator

#End Region

#Region "ToString"

  ''' <summary>
  ''' Converts the value of this MonthDay to its equivalent string representation in its default format.
  ''' </summary>
  ''' <returns>A string that represents this MonthDay instance in its default format. The contents of which vary by localization settings.</returns>
  Public Overrides Function ToString() As String
    Return Me.ToString(Nothing)
  End Function

  ''' <summary>
  ''' Converts the value of this MonthDay to its equivalent string representation using the specified format.
  ''' </summary>
  ''' <param name="format">A MonthDay format string.</param>
  ''' <returns>A string representation of value of this MonthDay value, formatted as specified by the format parameter.</returns>
  ''' <remarks>
  ''' <para>The following format specifiers are recognized by the ToString... method for the MonthDay structure.  The output depends on the current CultureInfo.</para>
  ''' <list type="table">
  ''' <listheader><term>Format detail (case-sensitive)</term><description>Expected behavior</description></listheader>
  ''' <item><term>MMMM</term><description>Full month name (e.g. "January" for 1)</description></item> 
  ''' <item><term>MMM</term><description>Abbreviated month name (e.g. "Jan" for 1)</description></item> 
  ''' <item><term>MM</term><description>Month, with leading zero for 1 digit values (e.g. "01" for 1)</description></item> 
  ''' <item><term>M</term><description>Month (e.g. "1" for 1)</description></item>
  ''' <item><term>dddd</term><description>Full day name</description></item>
  ''' <item><term>ddd</term><description>Abbreviated day name</description></item>
  ''' <item><term>dd</term><description>Day, with leading zero for 1 digit values (e.g. "05" for 5)</description></item> 
  ''' <item><term>d</term><description>Day (e.g. "5" for 5)</description></item> 
  ''' </list>
  ''' </remarks>
  Public Overloads Function ToString(ByVal format As String) As String
    Dim result As StringBuilder
    Dim abbreviatedMonthName As String
    Dim dtfi As DateTimeFormatInfo
    Dim monthName As String
    Dim dayName As String
    Dim abbreviatedDayName As String

    ' If the format parameter isn't specified, output the default string.
    If String.IsNullOrEmpty(format) Then
      ' This runs before the Empty check, so with no format the helper also decides how the
      ' empty value is shown.
      Return _helper.FormatMonthDay(Me._day, Me._month)
    End If

    ' The empty value is formatted as an empty string.
    If Me = MonthDay.Empty Then
      ' With an explicit format, the empty value always yields an empty string.
      Return String.Empty
    End If

    dtfi = DateTimeFormatInfo.CurrentInfo
    result = New StringBuilder(format)
    monthName = String.Empty
    abbreviatedMonthName = String.Empty
    dayName = String.Empty
    abbreviatedDayName = String.Empty

    ' Specifiers are handled longest first (MMMM, MMM, MM, M, then dddd, ddd, dd, d) because
    ' each shorter one is a substring of the longer ones. The Contains tests check the original
    ' format, not the result, so for "MMMM" the MMM, MM and M branches also run. The
    ' placeholders keep those branches from touching the month name already written.
    If format.Contains("MMMM") Then
      If Me._month = 0 Then
        result.Replace("MMMM", String.Empty)
      Else
        monthName = dtfi.GetMonthName(Me._month)
        result.Replace("MMMM", monthName)
      End If
    End If

    If format.Contains("MMM") Then
      If Me._month = 0 Then
        RigFormat(result, dayName, abbreviatedDayName, monthName, abbreviatedMonthName)

        result.Replace("MMM", String.Empty)

        RestoreFormat(result, dayName, abbreviatedDayName, monthName, abbreviatedMonthName)
      Else
        abbreviatedMonthName = dtfi.GetAbbreviatedMonthName(Me._month)

        RigFormat(result, dayName, abbreviatedDayName, monthName, abbreviatedMonthName)

        result.Replace("MMM", abbreviatedMonthName)

        RestoreFormat(result, dayName, abbreviatedDayName, monthName, abbreviatedMonthName)
      End If
    End If

    If format.Contains("MM") Then
      RigFormat(result, dayName, abbreviatedDayName, monthName, abbreviatedMonthName)

      result.Replace("MM", Me._month.ToString("00"))

      RestoreFormat(result, dayName, abbreviatedDayName, monthName, abbreviatedMonthName)
    End If

    ' Without the placeholders a name would be altered here: with "MMMM d" for 03/05, "March"
    ' would become "3arch".
    If format.Contains("M") Then
      RigFormat(result, dayName, abbreviatedDayName, monthName, abbreviatedMonthName)

      result.Replace("M", Me._month.ToString())

      RestoreFormat(result, dayName, abbreviatedDayName, monthName, abbreviatedMonthName)
    End If

    If format.Contains("dddd") Then
      If Me._day = 0 Then
        RigFormat(result, dayName, abbreviatedDayName, monthName, abbreviatedMonthName)

        result.Replace("dddd", String.Empty)

        RestoreFormat(result, dayName, abbreviatedDayName, monthName, abbreviatedMonthName)
      Else
        ' The weekday is the one the date falls on in 2001, not in the current year. For
        ' example, 01/01 gives Monday in English cultures.
        dayName = dtfi.GetDayName(dtfi.Calendar.GetDayOfWeek(New DateTime(NonLeapYear, Me._month, Me._day)))

        RigFormat(result, dayName, abbreviatedDayName, monthName, abbreviatedMonthName)

        result.Replace("dddd", dayName)

        RestoreFormat(result, dayName, abbreviatedDayName, monthName, abbreviatedMonthName)
      End If
    End If

    If format.Contains("ddd") Then
      If Me._day = 0 Then
        RigFormat(result, dayName, abbreviatedDayName, monthName, abbreviatedMonthName)

        result.Replace("ddd", String.Empty)

        RestoreFormat(result, dayName, abbreviatedDayName, monthName, abbreviatedMonthName)
      Else
        abbreviatedDayName = dtfi.GetAbbreviatedDayName(dtfi.Calendar.GetDayOfWeek(New DateTime(NonLeapYear, Me._month, Me._day)))

        RigFormat(result, dayName, abbreviatedDayName, monthName, abbreviatedMonthName)

        result.Replace("ddd", abbreviatedDayName)

        RestoreFormat(result, dayName, abbreviatedDayName, monthName, abbreviatedMonthName)
      End If
    End If

    If format.Contains("dd") Then
      RigFormat(result, dayName, abbreviatedDayName, monthName, abbreviatedMonthName)

      result.Replace("dd", Me._day.ToString("00"))

      RestoreFormat(result, dayName, abbreviatedDayName, monthName, abbreviatedMonthName)
    End If

    If format.Contains("d") Then
      RigFormat(result, dayName, abbreviatedDayName, monthName, abbreviatedMonthName)

      ' A single "d" would otherwise hit letters inside names, such as the "d" in "Monday".
      result.Replace("d", Me._day.ToString())

      RestoreFormat(result, dayName, abbreviatedDayName, monthName, abbreviatedMonthName)
    End If

    Return result.ToString()
  End Function

  ''' <summary>
  ''' Swaps each non-empty name for its marker. Full names are swapped before their abbreviations,
  ''' so an abbreviation that is a prefix of the full name, such as "Jan" in "January", cannot
  ''' split it.
  ''' </summary>
  Private Shared Sub RigFormat(ByVal sb As StringBuilder, ByVal dayName As String, ByVal abbreviatedDayName As String, ByVal monthName As String, ByVal abbreviatedMonthName As String)
    ' Names already written into the result are swapped for placeholders so that shorter
    ' format specifiers replaced later do not alter them; they are put back afterwards.
    If Not String.IsNullOrEmpty(dayName) Then
      sb.Replace(dayName, MonthDay.DayNamePlaceholder)
    End If
    If Not String.IsNullOrEmpty(abbreviatedDayName) Then
      sb.Replace(abbreviatedDayName, MonthDay.AbbreviatedDayNamePlaceholder)
    End If
    If Not String.IsNullOrEmpty(monthName) Then
      sb.Replace(monthName, MonthDay.MonthNamePlaceholder)
    End If
    If Not String.IsNullOrEmpty(abbreviatedMonthName) Then
      sb.Replace(abbreviatedMonthName, MonthDay.AbbreviatedMonthNamePlaceholder)
    End If
  End Sub

  Private Shared Sub RestoreFormat(ByVal sb As StringBuilder, ByVal dayName As String, ByVal abbreviatedDayName As String, ByVal monthName As String, ByVal abbreviatedMonthName As String)
    ' If the appropriate elements are empty, the placeholders are simply replaced with an empty value.
    sb.Replace(MonthDay.DayNamePlaceholder, dayName)
    ' Restore order does not matter because the markers are distinct from each other.
    sb.Replace(MonthDay.AbbreviatedDayNamePlaceholder, abbreviatedDayName)
    sb.Replace(MonthDay.MonthNamePlaceholder, monthName)
    sb.Replace(MonthDay.AbbreviatedMonthNamePlaceholder, abbreviatedMonthName)
  End Sub

  ''' <summary>
  ''' Converts the value of this MonthDay to its equivalent string representation in storage format ("MMDD").
  ''' </summary>
  ''' <returns>A string that represents this MonthDay instance in its storage format, "MMDD".</returns>
  Public Function ToStorageString() As String
    ' Empty always stores as "0000". Any other value stores as two-digit month then two-digit
    ' day; 03/05 becomes "0305".
    If Me = MonthDay.Empty Then
      Return MonthDay.EmptyStorageString
    End If

    Return Me._month.ToString("00") & Me._day.ToString("00")
  End Function

#End Region

#Region "Parse, TryParse and ParseExact methods"

  ''' <summary>
  ''' Converts the specified string representation of a month and day to its MonthDay equivalent using the specified style.
  ''' </summary>
  ''' <param name="s">A string containing a month and day to convert.</param>
  ''' <param name="style">One of the enumeration values that specifies both the style and format of s.</param>
  ''' <returns>An object that is equivalent to the MonthDay contained in s.</returns>
  ''' <exception cref="ArgumentNullException">s is null.</exception>
  ''' <exception cref="FormatException">s does not contain a valid string representation of a month and day.</exception>
  Public Shared Function Parse(ByVal s As String, ByVal style As MonthDayStyle) As MonthDay
    Dim md As MonthDay

    If s Is Nothing Then
      Throw New ArgumentNullException("s")
    End If

    ' Starts as Empty and is filled by TryParse on success.
    md = New MonthDay()

    If MonthDay.TryParse(s, style, md) Then
      Return md
    Else
      ' The message includes the rejected input.
      Throw New FormatException(String.Format(My.Resources.Errors.MonthDay_InvalidMonthDay, s))
    End If
  End Function

  ''' <summary>
  ''' Converts the specified string representation of a Month and day to its MonthDay equivalent.
  ''' </summary>
  ''' <param name="s">A string containing a Month and day to convert.</param>
  ''' <returns>An object that is equivalent to the Month and day contained in s.</returns>
  ''' <exception cref="T:System.ArgumentNullException">s is null.</exception>
  ''' <exception cref="T:System.FormatException">s does not contain a valid string representation of a Month and day.</exception>
  Public Shared Function Parse(ByVal s As String) As MonthDay
    Dim md As MonthDay

    If s Is Nothing Then
      Throw New ArgumentNullException("s")
    End If

    md = New MonthDay()

    If TryParse(s, md) Then
      Return md
    Else
      Throw New FormatException(String.Format(My.Resources.Errors.MonthDay_InvalidMonthDay, s))
    End If
  End Function

  ''' <summary>
  ''' Converts the specified string to its MonthDay equivalent.
  ''' </summary>
  ''' <param name="s">A string containing a Month and day to convert.</param>
  ''' <param name="format">The Month and day format string.</param>
  ''' <returns>An Month and day object that is equivalent to the date contained in s.</returns>
  ''' <remarks>The specified format string must match the specified string exactly.</remarks>
  ''' <exception cref="T:System.ArgumentNullException">s is null.</exception>
  ''' <exception cref="T:System.FormatException">s does not contain a valid string representation of a Month and day.</exception>
  Public Shared Function ParseExact(ByVal s As String, ByVal format As String) As MonthDay
    Dim md As MonthDay

    If s Is Nothing Then
      Throw New ArgumentNullException("s")
    End If

    If MonthDay.TryParseExact(s, format, md) Then
      Return md
    Else
      Throw New FormatException(String.Format(My.Resources.Errors.MonthDay_InvalidMonthDay, s))
    End If
  End Function

  ''' <summary>
  ''' Converts the specified string to its MonthDay equivalent.
  ''' </summary>
  ''' <param name="s">A string containing a Month and day to convert.</param>
  ''' <param name="result">When this method returns, contains an MonthDay equivalent to the Month and day specified in s, if the conversion succeeded. The conversion fails if the s is null or is not in the correct format.</param>
  ''' <returns>True if s was converted successfully; otherwise, False.</returns>
  ''' <remarks>Use this method when the string may be specified in display or storage format.</remarks>
  Public Shared Function TryParse(ByVal s As String, ByRef result As MonthDay) As Boolean
    Dim success As Boolean

    ' Display format is tried first, so a string accepted by both styles is read as display
    ' format. Storage format is only the fallback.
    success = MonthDay.TryParse(s, MonthDayStyle.DisplayFormat, result)
    If Not success Then
      success = MonthDay.TryParse(s, MonthDayStyle.StorageFormat, result)
    End If

    Return success
  End Function

#End Region

#Region "Sort and compare"

  Public Function CompareTo(ByVal obj As Object) As Integer Implements IComparable.CompareTo
    ' Any other type, including Nothing, returns 1, so this instance sorts after it.
    If TypeOf obj Is MonthDay Then
      Return Me.CompareTo(DirectCast(obj, MonthDay))
    End If

    Return 1
  End Function

  ''' <summary>
  ''' Compares this instance to a given MonthDay value and returns an integer that indicates whether the Month and day comes before, after, or is the same as the given Month and day in the sort order.
  ''' </summary>
  ''' <param name="other">MonthDay value to compare to our value.</param>
  ''' <returns>
  ''' <para>A 32-bit signed integer that indicates whether this instance precedes, follows or appears in the same position in the sort order as the value parameter.</para>
  ''' <para>Less than zero - This instance precedes value.</para>
  ''' <para>Zero - This instance has the same position in the sort order as value.</para>
  ''' <para>Greater than zero - This instance follows value.</para>
  ''' </returns>
  Public Function CompareTo(ByVal other As MonthDay) As Integer Implements IComparable(Of MonthDay).CompareTo
    Return Compare(Me, other)
  End Function

  ''' <summary>
  ''' Compares two MonthDay values and returns an integer that indicates whether the first value precedes, follows, or is in the same position in the sort order as the second MonthDay value.
  ''' </summary>
  ''' <param name="m1">First MonthDay value to compare.</param>
  ''' <param name="m2">Second MonthDay value to compare.</param>
  ''' <returns>
  ''' <para>A 32-bit signed integer that indicates whether the value of m1 precedes, follows, or appears in the same position in the sort order as the m2 value.</para>
  ''' <para>Less than zero - m1 precedes m2.</para>
  ''' <para>Zero - m1 and m2 are equal.</para>
  ''' <para>Greater than zero - m1 follows m2.</para>
  ''' </returns>
  Public Shared Function Compare(ByVal m1 As MonthDay, ByVal m2 As MonthDay) As Integer
    ' Returns exactly -1, 0 or 1.
    If m1 = m2 Then
      Return 0
    ElseIf m1 > m2 Then
      Return 1
    Else
      Return -1
    End If
  End Function

#End Region

#Region "XML Serialization"

  Private Function GetSchema() As XmlSchema Implements IXmlSerializable.GetSchema
    ' No schema is supplied, as IXmlSerializable expects of implementers.
    Return Nothing
  End Function

  Private Sub ReadXml(ByVal reader As XmlReader) Implements IXmlSerializable.ReadXml
    Dim m As MonthDay

    If reader Is Nothing Then
      Throw New ArgumentNullException("reader")
    End If

    ' The element text may be in display or storage format, because Parse tries both. The fields
    ' are then copied into this instance, since deserialization fills the value in place.
    m = MonthDay.Parse(reader.ReadElementContentAsString)

    Me._month = m._month
    Me._day = m._day
  End Sub

  Private Sub WriteXml(ByVal writer As XmlWriter) Implements IXmlSerializable.WriteXml
    If writer Is Nothing Then
      Throw New ArgumentNullException("writer")
    End If

    ' Always writes the culture-independent storage format, which ReadXml reads back through the
    ' storage-format fallback.
    writer.WriteString(Me.ToStorageString)
  End Sub

#End Region

End Structure

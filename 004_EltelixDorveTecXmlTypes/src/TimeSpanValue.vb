#Region " Imports "
Imports System.Globalization
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports System
Imports System.Xml.XPath
#End Region

''' <summary>
''' Represents an XSD TimeSpanValue object 
''' </summary>
<Serializable(),
 XmlTypeAttribute(Namespace:="bb_dorvetec_commontypes"),
 XmlRootAttribute("TimeSpanValue", Namespace:="bb_dorvetec_commontypes")>
Public NotInheritable Class TimeSpanValue

#Region " Private variables "

  ''' <summary>
  ''' Stored in 100 ns ticks. Construction and the setter do not enforce the zero-to-one-day
  ''' range; only parsing does.
  ''' </summary>
  Private _ticks As Long

#End Region

#Region "Constants"

  ''' <summary>
  ''' The maximum number of fractional second digits used when formatting the time.
  ''' </summary>
  Private Const MAX_PRECISION As Integer = 7

#End Region

#Region " Public properties "

  ''' <summary>
  ''' Gets or sets the ticks that represent the value of the TimeSpanValue object.
  ''' </summary>
  Public Property Ticks() As Long
    Get
      Return _ticks
    End Get
    Set(ByVal value As Long)
      _ticks = value
    End Set
  End Property

#End Region

#Region " Public Constructors "

  ''' <summary>
  ''' Initializes a new instance of the TimeSpanValue class with a value
  ''' of zero ticks.
  ''' </summary>
  Public Sub New()
    _ticks = 0
  End Sub

  ''' <summary>
  ''' Initializes a new instance of the TimeSpanValue class with a long that
  ''' represents ticks.
  ''' </summary>
  Public Sub New(ticks As Long)
    _ticks = ticks
  End Sub

  ''' <summary>
  ''' Initializes a new instance of the TimeSpanValue class with the time of day
  ''' of a DateTime.
  ''' </summary>
  Public Sub New(ByVal dateTime As DateTime)
    ' Keeps only the time of day and drops the date. For example, 2:30 PM gives 14.5 ×
    ' 36,000,000,000 = 522,000,000,000 ticks.
    _ticks = dateTime.TimeOfDay.Ticks
  End Sub

  ''' <summary>
  ''' Initializes a new instance of the TimeSpanValue class with a TimeSpan that
  ''' represents ticks.
  ''' </summary>
  Public Sub New(ByVal timeSpan As TimeSpan)
    _ticks = timeSpan.Ticks
  End Sub

#End Region

#Region " Public Methods "

  Public Function ToTimeSpan() As TimeSpan
    Return New TimeSpan(_ticks)
  End Function

  ''' <summary>
  ''' Determines whether or not the timespan passed in is valid in the context of our application.
  ''' </summary>
  ''' <param name="ts"></param>
  ''' <returns>True if the timespan is valid, not otherwise.</returns>
  ''' <remarks>Timespans must be at least zero and less than a whole day.</remarks>
  Private Shared Function TimeSpanIsValidValue(ByVal ts As TimeSpan) As Boolean
    ' The valid range is [0, 864,000,000,000) ticks, so exactly 24:00 is rejected.
    Return (ts.Ticks >= TimeSpan.Zero.Ticks AndAlso _
     ts.Ticks < TimeSpan.TicksPerDay)
  End Function

  ''' <summary>
  ''' Null or empty input returns False with value Nothing. The fallback's return value is ignored
  ''' and success depends only on value. "9" parses as nine days, fails the range check, and falls
  ''' back to 09:00.
  ''' </summary>
  Public Shared Function TryParse(ByVal s As String, ByRef value As TimeSpanValue) As Boolean
    value = Nothing

    If Not String.IsNullOrEmpty(s) Then
      Dim parsedTs As TimeSpan = Nothing
      If TimeSpan.TryParse(s, parsedTs) AndAlso TimeSpanIsValidValue(parsedTs) Then
        value = New TimeSpanValue(parsedTs)
      Else
        TryParseInFallBackFormats(s, value)
      End If
    End If

    Return (value IsNot Nothing)
  End Function

  ''' <summary>
  ''' Tries Parse the string passed in assuming it has the format used by the first custom time format string
  ''' exclusively used for Hour/Minutes.
  ''' </summary>
  ''' <param name="s">The string you want to TryParse which we expect to be a time string
  ''' usually typed in by users in the UI.</param>
  ''' <returns>True if TryParse succeeds, which depends on the passed in time string being
  ''' successfully parsed by DateTime.TryParseExact.  If TryParse would fail, then
  ''' this method returns False.</returns>
  Private Shared Function TryParseInHourMinuteFormat(ByVal s As String, ByRef value As TimeSpanValue) As Boolean
    Dim parsedTs As Date
    Dim parsedTsWasSuccessful As Boolean
    Dim timeSep As String

    If s Is Nothing Then
      Return False
    End If

    ' Whitespace-only input reports True with value Nothing, so callers must check value rather
    ' than the return.
    If s.Trim() = String.Empty Then
      value = Nothing
      Return True
    End If

    Dim dtfi As DateTimeFormatInfo = Nothing

    If dtfi Is Nothing Then
      ' Patterns and designators come from the current culture.
      dtfi = DateTimeFormatInfo.CurrentInfo
    End If

    'Remove whitespace and upper-case
    s = s.Trim().ToUpper()

    'If they give us only one digit, assume they meant the hour.
    Dim sLength = s.Length
    ' Pads so two-digit hour patterns can match. For example, "9" becomes "09" and "930" becomes
    ' "0930".
    If sLength = 1 Then
      s = "0" & s

      'If they give us three digits assume that they meant hour:minute with no AM/PM specifier
    ElseIf sLength = 3 AndAlso IsNumeric(s) Then
      s = "0" & s
    End If

    timeSep = dtfi.TimeSeparator

    Dim formats As String()


    ' Cultures without AM/PM designators get only 24-hour patterns.
    If String.IsNullOrEmpty(dtfi.AMDesignator) OrElse String.IsNullOrEmpty(dtfi.PMDesignator) Then
      formats = {dtfi.ShortTimePattern, _
                 "H" & timeSep & "mm", _
                 "HHmm", _
                  "Hmm", _
                  "HH"}
    Else
      ' The first pattern that matches wins. "1230" matches "HHmm" as 12:30 before any 12-hour
      ' pattern is tried, and "930P" falls through to "hmmt" and gives 21:30.
      formats = {dtfi.ShortTimePattern, _
                 "h" & timeSep & "mmtt", _
                 "h" & timeSep & "mmt", _
                 "H" & timeSep & "mm", _
                 "HHmm", _
                 "Hmm", _
                 "hhmmtt", _
                 "hmmtt", _
                 "hhmmt", _
                 "hmmt", _
                 "htt", _
                 "ht", _
                 "HH"}
    End If

    parsedTsWasSuccessful = False
    Dim fmt As String
    For Each fmt In formats
      If Date.TryParseExact(s, fmt, dtfi, DateTimeStyles.AllowInnerWhite, parsedTs) Then
        parsedTsWasSuccessful = True
        Exit For
      End If
    Next fmt

    If Not parsedTsWasSuccessful Then
      Return False
    Else
      ' Seconds and fractions are dropped; only hour and minute are kept.
      value = New TimeSpanValue(New TimeSpan(parsedTs.Hour, parsedTs.Minute, 0))
      Return True
    End If

  End Function

  ''' <summary>
  ''' This method provides a fall-back attempt to parse logic in execution environments outside the UI before giving up.
  ''' </summary>
  ''' <returns>True if a failed parse in the standard format was able to be parsed in this fall-back format.  False if it was not.</returns>
  ''' <remarks>This fall back should be used when we fail to parse the time in the standard UI format.</remarks>
  Private Shared Function TryParseInFallBackFormats(ByVal s As String, ByRef value As TimeSpanValue) As Boolean
    ' Tries a full date-time parse first, then a bare 1–2 digit hour, then the hour-minute
    ' patterns. A 1–2 digit input never reaches the hour-minute patterns.
    Dim parsedTs As DateTime
    Dim valueAsInteger As Integer

    value = Nothing

    If Not String.IsNullOrEmpty(s) Then
      parsedTs = Nothing

      ' Try parsing the string as a time of day on today's date.
      If Date.TryParse(Today.ToShortDateString() & " " & s, parsedTs) Then
        value = New TimeSpanValue(parsedTs.TimeOfDay())
        Return True

      ElseIf Len(s) <= 2 AndAlso Integer.TryParse(s, valueAsInteger) AndAlso _
        (valueAsInteger >= 0 AndAlso valueAsInteger < 24) Then

        ' Ok, they input a time value of 1-2 digits so interpret as a single hour 

        If My.Application.Culture.DateTimeFormat.LongTimePattern.Contains("t") Then
          'We are in a 12 hr format and should interpret 9 as 9:00 AM.

          If (valueAsInteger > 0 AndAlso valueAsInteger < 13) Then
            ' In 12-hour cultures 1–12 are read as AM. "9" gives 09:00, and "12" gives 12:00 AM,
            ' which is 00:00.
            If Date.TryParse(Today.ToShortDateString() & " " & s & ":00 AM", parsedTs) Then
              value = New TimeSpanValue(parsedTs.TimeOfDay())
            End If
          ElseIf valueAsInteger = 0 OrElse (valueAsInteger > 12 AndAlso valueAsInteger < 24) Then
            ' 0 and 13–23 are read as 24-hour hours, for example "15" gives 15:00.
            If Date.TryParse(Today.ToShortDateString() & " " & s & ":00", parsedTs) Then
              value = New TimeSpanValue(parsedTs.TimeOfDay())
            End If
          End If

        Else
          'We are in a 24 hr window
          If (valueAsInteger >= 0 AndAlso valueAsInteger < 24) Then
            If Date.TryParse(Today.ToShortDateString() & " " & s & ":00", parsedTs) Then
              value = New TimeSpanValue(parsedTs.TimeOfDay())
            End If
          End If
        End If

      Else

        'This call uses a specialized parse, but other formats may exist so let's try those.
        If (TryParseInHourMinuteFormat(s, value)) Then
          Return True
        End If

      End If
    End If

    ' A 1–2 digit input whose date parse fails leaves value Nothing and returns False.
    Return (value IsNot Nothing)
  End Function

  ''' <summary>
  ''' Uses the invariant TimeSpan format, for example "14:30:00", not the culture; use
  ''' ToFormattedString for display.
  ''' </summary>
  Public Overrides Function ToString() As String
    Dim ts As New TimeSpan(_ticks)
    Return ts.ToString()
  End Function

  ''' <summary>
  ''' Equal only to another TimeSpanValue with the same tick count.
  ''' </summary>
  Public Overrides Function Equals(ByVal obj As Object) As Boolean
    If TypeOf obj Is TimeSpanValue Then
      Return Ticks = DirectCast(obj, TimeSpanValue).Ticks
    End If

    Return False
  End Function

  ''' <summary>
  ''' Hash code based on the tick count, consistent with Equals.
  ''' </summary>
  Public Overrides Function GetHashCode() As Integer
    Return _ticks.GetHashCode()
  End Function

  Public Function ToFormattedString() As String
    Return ToFormattedString(MAX_PRECISION)
  End Function

  ''' <summary>
  ''' Formats the time with hours, minutes, seconds and the given number of fractional second digits.
  ''' </summary>
  Public Function ToFormattedString(ByVal precision As Integer) As String
    Dim formattedTime As String
    Dim dt As DateTime
    Dim tempPrecision As Integer = precision

    'Handle invalid precision values
    If tempPrecision < 0 OrElse tempPrecision > MAX_PRECISION Then
      tempPrecision = 0
    End If

    Dim ts As TimeSpan = ToTimeSpan()

    ' The DateTime constructor throws for negative ticks. Values of a day or more wrap to their
    ' time of day because the format has no day part.
    dt = New DateTime(Ticks)

    formattedTime = Nothing

    With My.Application.Culture
      ' A "t" in LongTimePattern marks a 12-hour culture. F digits drop trailing zeros, so in
      ' en-US 14:30:05.5 gives "2:30:05.5 PM".
      If .DateTimeFormat.LongTimePattern.Contains("t") Then
        formattedTime = dt.ToString("h" & .DateTimeFormat.TimeSeparator & "mm" & .DateTimeFormat.TimeSeparator & _
                                    "ss" & IIf(tempPrecision > 0, .NumberFormat.NumberDecimalSeparator, Nothing) & _
                                    New String("F"c, tempPrecision) & " tt")
      Else
        formattedTime = dt.ToString("H" & .DateTimeFormat.TimeSeparator & "mm" & .DateTimeFormat.TimeSeparator & _
                                    "ss" & IIf(tempPrecision > 0, .NumberFormat.NumberDecimalSeparator, Nothing) & _
                                    New String("F"c, tempPrecision))
      End If
    End With

    Return formattedTime
  End Function

#End Region

#Region " Public Operators "

  Public Shared Widening Operator CType(ByVal timeSpanValue As TimeSpanValue) As String
    ' Nothing converts to Nothing; other values use the invariant TimeSpan format.
    Return If(timeSpanValue Is Nothing, Nothing, timeSpanValue.ToTimeSpan().ToString())
  End Operator

  Public Shared Widening Operator CType(ByVal timeSpanValue As TimeSpanValue) As TimeSpan
    ' Nothing converts to a zero TimeSpan, so Nothing and midnight look the same afterwards.
    Return If(timeSpanValue Is Nothing, New TimeSpan(), timeSpanValue.ToTimeSpan())
  End Operator

  Public Shared Narrowing Operator CType(ByVal timeSpan As TimeSpan) As TimeSpanValue
    ' No range check is made, so negative or day-plus spans are kept as given.
    Return New TimeSpanValue(timeSpan)
  End Operator

  Public Shared Narrowing Operator CType(ByVal s As String) As TimeSpanValue
    ' Nothing converts to Nothing instead of throwing; any other string goes through Parse,
    ' which throws on failure.
    Return If(s Is Nothing, Nothing, Parse(s))
  End Operator

#End Region

  ''' <summary>
  ''' Follows the same steps as TryParse but throws. The original parse exception is rethrown when
  ''' the fallback fails, and an out-of-range value that the fallback cannot read gives an
  ''' OverflowException.
  ''' </summary>
  Public Shared Function Parse(timeSpanString As String) As TimeSpanValue

    If timeSpanString Is Nothing Then
      Throw New ArgumentNullException("timeSpanString")
    End If

    Dim parsedTimeSpanRes As Boolean
    Dim parsedTimeSpan As TimeSpan
    Dim timeSpanValue As TimeSpanValue = Nothing

    parsedTimeSpan = New TimeSpan()
    parsedTimeSpanRes = False

    ' Try time span parse on input string first time.
    Try
      parsedTimeSpan = TimeSpan.Parse(timeSpanString)
      parsedTimeSpanRes = True
    Catch
      If (TryParseInFallBackFormats(timeSpanString, timeSpanValue) = False) Then
        ' A bare Throw rethrows the exception from TimeSpan.Parse with its stack intact.
        Throw
      End If
    End Try

    If parsedTimeSpanRes Then
      If (TimeSpanIsValidValue(parsedTimeSpan)) Then
        timeSpanValue = New TimeSpanValue(parsedTimeSpan)
      Else
        ' Parsed time span was outside of the valid range so try fallback parsing.
        If (TryParseInFallBackFormats(timeSpanString, timeSpanValue) = False) Then
          'Choose the appropriate overflow exception according the condition.
          If parsedTimeSpan.Ticks < TimeSpan.Zero.Ticks Then
            Throw New OverflowException("The value provided must be greater than or equal to a time span of zero.")
          ElseIf (parsedTimeSpan.Ticks >= TimeSpan.TicksPerDay) Then
            Throw New OverflowException("The value provided must be less than a time span of one day.")
          Else
            Throw New OverflowException("The value provided was invalid.")
          End If
        End If
      End If
    End If

    Return timeSpanValue
  End Function
End Class

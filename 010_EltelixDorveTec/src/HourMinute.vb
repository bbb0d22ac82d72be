Imports System.Globalization
Imports System.Text
Imports System.Xml
Imports System.Xml.Schema
Imports System.Xml.Serialization

''' <summary>
''' Represents an Hour and minute between 00:00 and 23:59.
''' </summary>
''' <remarks>
''' <para>Fundamentally, <see cref="T:HourMinute"></see> values can be thought of as culture-independent times stored using a twenty-four-hour time system 
''' ranging from 00:00 to 23:59, where 00:00 is midnight, and 23:59 is one minute before midnight.</para>
''' 
''' <para>Internally, <see cref="T:HourMinute">HourMinute</see> values are stored as integer values. For both internal storage and as the general-use data type, 
''' instances of <see cref="T:HourMinute">HourMinute</see> structs can be compared for sorting purposes, used as hash-table key values, or used as property values in code 
''' libraries without concern.</para> 
''' </remarks>
<Serializable()> _
Partial Public Structure HourMinute
  Implements IComparable, IComparable(Of HourMinute), IXmlSerializable

  ''' <summary>
  ''' Represents the smallest possible value of a HourMinute. The value of this constant is 00:00, equivalent to midnight.
  ''' </summary>
  Public Shared ReadOnly MinValue As HourMinute = New HourMinute(MinHourValue, MinMinuteValue)

  ''' <summary>
  ''' Represents the largest possible value of a HourMinute. The value of this constant is 23:59 and  equivalent to one minute before midnight.
  ''' </summary>
  Public Shared ReadOnly MaxValue As HourMinute = New HourMinute(MaxHourValue, MaxMinuteValue)

  ''' <summary>
  ''' Represents an empty HourMinute value. The value of this constant is an empty string.
  ''' </summary>
  Public Shared ReadOnly Empty As HourMinute

  ''' <summary>
  ''' Inclusive bounds for the constructor checks and for the range shown in its error messages.
  ''' </summary>
  Private Const MinHourValue As Integer = 0
  Private Const MaxHourValue As Integer = 23
  Private Const MinMinuteValue As Integer = 0
  Private Const MaxMinuteValue As Integer = 59

  ''' <summary>
  ''' Represents the empty HourMinute value in storage format. The value of the constant is String.Empty.
  ''' </summary>
  Public Const EmptyStorageString As String = ""

  Private _hour As Integer
  Private _minute As Integer
  ''' <summary>
  ''' Distinguishes the empty value from midnight. A default instance has False here, while
  ''' MinValue is 00:00 with True, so the two are unequal.
  ''' </summary>
  Private _hasValue As Boolean

  ''' <summary>
  ''' Gets the hour of this value.
  ''' </summary>
  Public ReadOnly Property Hour() As Integer
    Get
      Return Me._hour
    End Get
  End Property

  ''' <summary>
  ''' Gets the minute of this value.
  ''' </summary>
  Public ReadOnly Property Minute() As Integer
    Get
      Return Me._minute
    End Get
  End Property

  ''' <summary>
  ''' Gets or sets whether this value holds a time.
  ''' </summary>
  Public Property HasValue() As Boolean
    Get
      Return Me._hasValue
    End Get
    Set(ByVal value As Boolean)
      ' Hour and minute are kept when this changes. Setting True on an empty value gives 00:00.
      ' Setting False keeps the time, and = and the ordering operators still compare it.
      Me._hasValue = value
    End Set
  End Property

#Region "Constructors"

  ''' <summary>
  ''' Initializes a new <see cref="HourMinute">HourMinute</see> value that either holds midnight or is empty.
  ''' </summary>
  ''' <param name="hasValue">Whether the value holds a time.</param>
  Private Sub New(ByVal hasValue As Boolean)
    ' Hour and minute stay zero, so True gives midnight and False gives the empty value.
    Me._hasValue = hasValue
  End Sub

  ''' <summary>
  ''' Initializes a new <see cref="HourMinute">HourMinute</see> value to the value represented by the hour and minute.
  ''' </summary>
  ''' <param name="hour">A value that represents an hour within a 24-Hour system.</param>
  ''' <param name="minute">A value that represents a minute within an hour.</param>
  ''' <exception cref="T:System.ArgumentOutOfRangeException">
  ''' <para>The value specified for <paramref>hour</paramref> is less than zero or greater than 23.</para>
  ''' <para><b>-OR-</b></para>
  ''' <para>The value specified for <paramref>minute</paramref> is less than zero or greater than 59.</para>
  ''' </exception>
  Public Sub New(ByVal hour As Integer, ByVal minute As Integer)
    If Not IsValidHour(hour) Then
      ' The message is formatted with the allowed range, 0 to 23.
      Throw New ArgumentOutOfRangeException("hour", String.Format(My.Resources.Errors.HourMinute_InvalidHour, MinHourValue, MaxHourValue))
    End If
    If Not IsValidMinute(minute) Then
      Throw New ArgumentOutOfRangeException("minute", String.Format(My.Resources.Errors.HourMinute_InvalidMinute, MinMinuteValue, MaxMinuteValue))
    End If

    Me._hour = hour
    Me._minute = minute
    ' Any value built from an hour and minute holds a time, including 00:00.
    Me._hasValue = True
  End Sub

  Private Shared Function IsValidHour(ByVal hour As Integer) As Boolean
    If hour < MinHourValue OrElse hour > MaxHourValue Then
      Return False
    End If

    Return True
  End Function

  Private Shared Function IsValidMinute(ByVal minute As Integer) As Boolean
    If minute < MinMinuteValue OrElse minute > MaxMinuteValue Then
      Return False
    End If

    Return True
  End Function

#End Region

#Region "ToString"

  ''' <summary>
  ''' Converts the value of this HourMinute to its equivalent string representation in its default format.
  ''' </summary>
  ''' <returns>A string that represents this HourMinute instance in its default format. The contents of which vary by localization settings.</returns>
  Public Overrides Function ToString() As String
    Return Me.ToString(Nothing)
  End Function

  ''' <summary>
  ''' Converts the value of this HourMinute to its equivalent string representation using the specified format and the current culture.
  ''' </summary>
  ''' <param name="format">A HourMinute format string.</param>
  ''' <returns>A string representation of value of this HourMinute value, formatted as specified by the format parameter.</returns>
  Public Overloads Function ToString(ByVal format As String) As String
    ' The empty value returns here before any format provider is looked up.
    If Not Me._hasValue Then
      Return String.Empty
    End If

    Return Me.ToString(format, System.Globalization.DateTimeFormatInfo.CurrentInfo)
  End Function

  ''' <summary>
  ''' Converts the value of this HourMinute to its equivalent string representation using the specified format.
  ''' </summary>
  ''' <param name="format">A HourMinute format string.</param>
  ''' <param name="provider">An object that supplies culture-specific formatting information.</param>
  ''' <returns>A string representation of value of this HourMinute value, formatted as specified by the format parameter.</returns>
  ''' <remarks>
  ''' <para>The following format specifiers are recognized by the ToString... method for the HourMinute structure.  The output depends on the format provider.</para>
  ''' <list type="table">
  ''' <listheader><term>Format detail (case-sensitive)</term><description>Expected behavior</description></listheader>
  ''' <item><term>tt</term><description>Marks whether this is the AM or PM hour (e.g. "AM" for 8)</description></item> 
  ''' <item><term>HH</term><description>Hour (2 digits, 24 hour time) (e.g. "01" for 1; "13" for 13)</description></item> 
  ''' <item><term>H</term><description>Hour (24 hour time) (e.g. "1" for 1; "13" for 13)</description></item> 
  ''' <item><term>hh</term><description>Hour (2 digits, 12 hour time) (e.g. "08" for 8)</description></item> 
  ''' <item><term>h</term><description>Hour (12 hour time) (e.g. "8" for 8)</description></item> 
  ''' <item><term>mm</term><description>Minutes (e.g. "23" for 23)</description></item>
  ''' </list>
  ''' </remarks>
  Public Overloads Function ToString(ByVal format As String, ByVal provider As IFormatProvider) As String
    Dim tempTime As DateTime
    Dim dtfi As DateTimeFormatInfo
    Dim result As StringBuilder
    Dim twelveHour As Integer

    ' If the format parameter isn't specified, output the default string.
    If String.IsNullOrEmpty(format) Then
      ' The default format uses the current culture's short time pattern and does not consult
      ' the provider argument. Under en-US, 13:05 gives "1:05 PM".
      If Not Me._hasValue Then
        Return String.Empty
      End If
      ' The date part is arbitrary; only hour and minute reach the output.
      tempTime = New Date(2000, 1, 1, Me._hour, Me._minute, 0)
      Return tempTime.ToShortTimeString
    End If

    If Not Me._hasValue Then
      Return String.Empty
    End If

    dtfi = Nothing
    ' Retrieves an object to control the formatting.
    If Not (provider Is Nothing) Then
      ' Either a culture or a DateTimeFormatInfo can be passed, since both answer GetFormat for
      ' this type.
      dtfi = TryCast(provider.GetFormat(GetType(DateTimeFormatInfo)), DateTimeFormatInfo)
    End If
    ' Use the current culture info in case the format info can't be retrieved from the format provider.
    If dtfi Is Nothing Then
      ' Also covers providers that do not supply date-time formatting.
      dtfi = System.Globalization.DateTimeFormatInfo.CurrentInfo
    End If

    result = New StringBuilder(format)

    ' 12-hour clock: hours 0 and 12 both show 12, 13 shows 1 and 23 shows 11.
    If Me._hour = 12 OrElse Me._hour = 0 Then
      twelveHour = 12
    Else
      twelveHour = Me._hour Mod 12
    End If

    ' Two-letter specifiers are replaced before single ones; otherwise "HH" for 13 would become
    ' "1313". "H" and "h" stay separate because Replace is case-sensitive.
    If format.Contains("HH") Then result.Replace("HH", Me._hour.ToString("00"))

    If format.Contains("hh") Then result.Replace("hh", twelveHour.ToString("00"))

    If format.Contains("H") Then result.Replace("H", Me._hour.ToString())

    If format.Contains("h") Then result.Replace("h", twelveHour.ToString())

    If format.Contains("mm") Then result.Replace("mm", Me._minute.ToString("00"))

    ' The designator is inserted last, so any "h" or "H" letters in it are not replaced as
    ' specifiers.
    If format.Contains("tt") Then
      ' Hours 0 to 11 are AM and 12 to 23 are PM.
      If Me._hour < 12 Then
        result.Replace("tt", dtfi.AMDesignator)
      Else
        result.Replace("tt", dtfi.PMDesignator)
      End If
    End If

    Return result.ToString()
  End Function

  ''' <summary>
  ''' Converts the value of this HourMinute to its equivalent string representation in storage format ("HHmm").
  ''' </summary>
  ''' <returns>A string that represents this HourMinute instance in its storage format, "HHmm".</returns>
  Public Function ToStorageString() As String
    ' Empty stores as an empty string. Any other value stores as four digits; 9:05 becomes
    ' "0905".
    If Not Me._hasValue Then
      Return EmptyStorageString
    End If

    Return Me._hour.ToString("00") & Me._minute.ToString("00")
  End Function

#End Region

#Region "Operators"

  Public Overrides Function Equals(ByVal obj As Object) As Boolean
    Return TypeOf obj Is HourMinute AndAlso Me = DirectCast(obj, HourMinute)
  End Function

  ''' <summary>
  ''' Compares two hour minute values and returns an integer that indicates their order of precedence.
  ''' </summary>
  ''' <param name="hm1">Hour minute to be compared</param>
  ''' <param name="hm2">Hour minute value to compare against</param>
  ''' <returns>Zero if the values are equal, 1 if hm1 follows hm2, otherwise -1.</returns>
  Public Shared Function Compare(ByVal hm1 As HourMinute, ByVal hm2 As HourMinute) As Integer
    ' An empty value sorts before every value that holds a time.
    If hm1 = hm2 Then
      Return 0
    ElseIf hm1 > hm2 Then
      Return 1
    Else
      Return -1
    End If
  End Function

  Public Function CompareTo(ByVal other As HourMinute) As Integer Implements IComparable(Of HourMinute).CompareTo
    Return HourMinute.Compare(Me, other)
  End Function

  Public Function CompareTo(ByVal obj As Object) As Integer Implements IComparable.CompareTo
    If TypeOf obj Is HourMinute Then
      Return Me.CompareTo(DirectCast(obj, HourMinute))
    End If

    ' Any other type, including Nothing, returns 1.
    Return 1
  End Function


  Public Overrides Function GetHashCode() As Integer
    ' Values equal under = produce the same storage string, so they hash alike.
    Return Me.ToStorageString().GetHashCode()
  End Function

  Public Shared Operator =(ByVal hm1 As HourMinute, ByVal hm2 As HourMinute) As Boolean
    ' Equal only when hour, minute and HasValue all match. Xor is True when exactly one side
    ' holds a time.
    If hm1._hour <> hm2._hour OrElse hm1._minute <> hm2._minute OrElse (hm1.HasValue Xor hm2.HasValue) Then
      Return False
    Else
      Return True
    End If
  End Operator

  Public Shared Operator <>(ByVal hm1 As HourMinute, ByVal hm2 As HourMinute) As Boolean
    If hm1._hour = hm2._hour AndAlso hm1._minute = hm2._minute AndAlso Not (hm1.HasValue Xor hm2.HasValue) Then
      Return False
    Else
      Return True
    End If
  End Operator

  Public Shared Operator >(ByVal hm1 As HourMinute, ByVal hm2 As HourMinute) As Boolean
    ' A value that holds a time is greater than an empty one, and never less, whatever its hour and minute.
    If hm1._hasValue AndAlso Not hm2._hasValue Then
      Return True
    ElseIf hm2._hasValue AndAlso Not hm1._hasValue Then
      Return False
    End If

    If hm1._hour <= hm2._hour Then
      If hm1._hour <> hm2._hour OrElse hm1._minute <= hm2._minute Then
        Return False
      End If
    End If

    Return True
  End Operator

  Public Shared Operator <(ByVal hm1 As HourMinute, ByVal hm2 As HourMinute) As Boolean
    ' Mirror of >: an empty value is less than any value that holds a time.
    If Not hm1._hasValue AndAlso hm2._hasValue Then
      Return True
    ElseIf hm1._hasValue AndAlso Not hm2._hasValue Then
      Return False
    End If

    If hm1._hour >= hm2._hour Then
      If hm1._hour <> hm2._hour OrElse hm1._minute >= hm2._minute Then
        Return False
      End If
    End If

    Return True
  End Operator

  Public Shared Operator >=(ByVal hm1 As HourMinute, ByVal hm2 As HourMinute) As Boolean
    If hm1 > hm2 OrElse hm1 = hm2 Then
      Return True
    Else
      Return False
    End If
  End Operator

  Public Shared Operator <=(ByVal hm1 As HourMinute, ByVal hm2 As HourMinute) As Boolean
    If hm1 < hm2 OrElse hm1 = hm2 Then
      Return True
    Else
      Return False
    End If
  End Operator

  ''' <summary>
  ''' Explicitly converts a string in the storage or display format to a HourMinute.
  ''' </summary>
  ''' <param name="s">A string containing an Hour and minute to convert to a HourMinute value.</param>
  ''' <returns>A HourMinute equivalent to the time specified in s.</returns>
  ''' <exception cref="T:System.ArgumentNullException">s is null.</exception>
  ''' <exception cref="T:System.FormatException">s is not of the correct format.</exception>
  Public Shared Narrowing Operator CType(ByVal s As String) As HourMinute
    Return Parse(s)
  End Operator

  ''' <summary>
  ''' Explicitly converts a DateTime to a HourMinute.
  ''' </summary>
  ''' <param name="dt">A DateTime value to convert to a HourMinute value.</param>
  ''' <returns>A HourMinute equivalent to dt.</returns>
  Public Shared Narrowing Operator CType(ByVal dt As DateTime) As HourMinute
    ' Seconds and smaller units are dropped, not rounded: 13:05:59 becomes 13:05.
    Return New HourMinute(dt.Hour, dt.Minute)
  End Operator

  ''' <summary>
  ''' Implicitly converts a HourMinute value to a string.
  ''' </summary>
  ''' <param name="hm">A HourMinute value.</param>
  ''' <returns>An equivalent string.</returns>
  ''' <remarks>The string is returned in the default display format.</remarks>
  Public Shared Widening Operator CType(ByVal hm As HourMinute) As String
    Return hm.ToString()
  End Operator

#End Region

#Region "Parse and TryParse methods"

  ''' <summary>
  ''' Converts the specified string representation of a Hour and minute to its HourMinute equivalent using the current culture.
  ''' </summary>
  ''' <param name="s">A string containing a Hour and minutes to convert.</param>
  ''' <returns>An object that is equivalent to the HourMinute contained in s.</returns>
  ''' <exception cref="ArgumentNullException">s is null.</exception>
  ''' <exception cref="FormatException">s does not contain a valid string representation of a Hour and minute.</exception>
  Public Shared Function Parse(ByVal s As String) As HourMinute
    ' Parses with the current culture.
    Return Parse(s, System.Globalization.DateTimeFormatInfo.CurrentInfo)
  End Function

  Public Shared Function Parse(ByVal s As String, ByVal provider As IFormatProvider) As HourMinute
    Dim hm As HourMinute

    If s Is Nothing Then
      Throw New ArgumentNullException("s")
    End If

    If HourMinute.TryParse(s, provider, hm) Then
      Return hm
    Else
      Throw New FormatException(String.Format(My.Resources.Errors.HourMinute_InvalidHourMinute, s))
    End If
  End Function

  ''' <summary>
  ''' Converts the specified string to its HourMinute equivalent.
  ''' </summary>
  ''' <param name="s">A string containing an Hour and minute to convert.</param>
  ''' <param name="result">When this method returns, contains an HourMinute equivalent to the time specified in s, if the conversion succeeded. The conversion fails if the s is null or is not in the correct format.</param>
  ''' <returns>True if s was converted successfully; otherwise, False.</returns>
  ''' <remarks>Use this method when parsing a HourMinute from a string, but the string is specified in display or storage format.</remarks>
  Public Shared Function TryParse(ByVal s As String, ByRef result As HourMinute) As Boolean
    Return HourMinute.TryParse(s, System.Globalization.DateTimeFormatInfo.CurrentInfo, result)
  End Function

#End Region

#Region "XML Serialization"

  Private Function GetSchema() As XmlSchema Implements IXmlSerializable.GetSchema
    Return Nothing
  End Function

  Private Sub ReadXml(ByVal reader As XmlReader) Implements IXmlSerializable.ReadXml
    Dim hm As HourMinute

    If reader Is Nothing Then
      Throw New ArgumentNullException("reader")
    End If

    hm = HourMinute.Parse(reader.ReadElementContentAsString)

    ' All three fields are copied so that the HasValue state follows the parsed text.
    Me._hour = hm._hour
    Me._minute = hm._minute
    Me._hasValue = hm._hasValue
  End Sub

  Private Sub WriteXml(ByVal writer As XmlWriter) Implements IXmlSerializable.WriteXml
    If writer Is Nothing Then
      Throw New ArgumentNullException("writer")
    End If

    ' The empty value writes empty element text.
    writer.WriteString(Me.ToStorageString)
  End Sub

#End Region

End Structure

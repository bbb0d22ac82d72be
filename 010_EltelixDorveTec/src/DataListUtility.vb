''' <summary>
''' Parses values transmitted as strings from the KeyValueDataList.
''' </summary>
''' <remarks>
''' <para>This is similar to <see cref="System.Convert"></see>,
''' however the conversions used here are tuned for converting data list
''' string values to other types.  For example, as much as possible
''' boolean values are supported, including symbolic ones such as
''' "yes" and "no".
''' </para>
''' </remarks>
Public NotInheritable Class DataListUtility
    Private Sub New()
        ' Prevents creating instances.
    End Sub

    ''' <summary>
    ''' Parses Date values transmitted as strings from the KeyValueDatalist.
    ''' </summary>
    ''' <param name="value">String containg a Date value to parse.</param>
    ''' <returns>Returns a nullable Date type.
    ''' Returns null if the value is an empty string.</returns>
    ''' <remarks>
    ''' <para>The value is exchanged as a string using the ISO8601 standard
    ''' format.</para>
    ''' </remarks>
    Public Shared Function DataListStringValueToDate(ByVal value As String) As Nullable(Of Date)
        If Not String.IsNullOrEmpty(value) Then
            ' See http://msdn.microsoft.com/en-us/library/a23farey.aspx
            ' for full details.
            ' The Unspecified serialization mode makes sure that the DateTime
            ' is not adjusted depending on client time zone; we want the DateTime
            ' value to remain as-is when sending back and forth.
            Return Xml.XmlConvert.ToDateTime(value, Xml.XmlDateTimeSerializationMode.Unspecified)
        Else
            ' The return type is Nullable, so empty or null text gives no value rather than
            ' Date.MinValue. Text that is not in ISO 8601 form makes XmlConvert throw.
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Parses boolean values transmitted as strings from the KeyValueDatalist.
    ''' </summary>
    ''' <param name="value">String containg a boolean value to parse.</param>
    ''' <returns>Returns a boolean.</returns>
    Public Shared Function DataListStringValueToBool(ByVal value As String) As Boolean
        ' Missing text counts as False rather than an error.
        If String.IsNullOrEmpty(value) Then Return False

        Dim res As Boolean
        If Boolean.TryParse(value, res) Then Return res

        ' The numeric "-1" maps to True, matching the VB value of True.
        Select Case value.ToLower
            Case "no", "false", "0"
                Return False
            Case "yes", "true", "1", "-1"
                Return True
            Case Else
                ' This falls back to VB conversion rules, which accept numeric text, treating any
                ' nonzero number as True, and throw InvalidCastException for anything else.
                Return CType(value, Boolean)
        End Select
    End Function

    ''' <summary>
    ''' Parses <see cref="FuzzyDate"/> values transmitted as strings from the KeyValueDatalist.
    ''' </summary>
    ''' <param name="value">String containg a fuzzydate value to parse.</param>
    ''' <returns>Returns a fuzzydate value.
    ''' </returns>
    ''' <remarks>
    ''' <para>This uses the storage format.</para>
    ''' </remarks>
    Public Shared Function DataListStringValueToFuzzyDate(ByVal value As String) As FuzzyDate
        ' retVal is never assigned, so empty or unparseable text returns the default value instead
        ' of throwing.
        Dim retVal, fdResult As FuzzyDate
        If String.IsNullOrEmpty(value) Then Return retVal

        If FuzzyDate.TryParse(value, FuzzyDateStyle.StorageFormat, fdResult) Then Return fdResult

        Return retVal
    End Function

    ''' <summary>
    ''' Empty or unparseable text returns the default HourMinute instead of throwing.
    ''' </summary>
    Public Shared Function DataListStringValueToHourMinute(ByVal value As String) As HourMinute
        Dim retVal As HourMinute
        Dim hmResult As HourMinute

        If String.IsNullOrEmpty(value) Then Return retVal

        If HourMinute.TryParse(value, hmResult) Then Return hmResult

        Return retVal
    End Function

    ''' <summary>
    ''' Converts a string to a Nullable TimeSpan.  Validates whether or not
    ''' a TimeSpan (where Days Hours Minutes make up the time of day) is 
    ''' greater than 24 hours.
    ''' </summary>
    ''' <param name="value">A String to be converted into its TimeSpan value.</param>
    ''' <returns>A TimeSpan or Nothing</returns>
    ''' <exception cref="OverflowException">A TimeSpan greater than 24 hours</exception>
    ''' <remarks><para>This is used to convert a String value, 00:23:00, to a
    ''' TimeSpan that represents the time of day (23 minutes).
    ''' </para></remarks>
    Public Shared Function DataListStringValueToTimeSpan(ByVal value As String) As Nullable(Of TimeSpan)
        ' Check for empty string values and return a nothing so 
        ' that the property has a nothing value for a TimeSpan.
        If Not String.IsNullOrEmpty(value) Then
            ' Text that TimeSpan.Parse does not accept throws here.
            Dim parsedTimeSpan As TimeSpan = TimeSpan.Parse(value)
            ' 864000000000 ticks is 24 hours (10,000,000 ticks per second times 86,400 seconds).
            ' Exactly 1.00:00:00 is still accepted.
            If parsedTimeSpan.Ticks > 864000000000L Then
                ' .NET only throws OverflowExceptions for >= 10000 days.  
                Throw New OverflowException("The TimeSpan could not be parsed because at least one of the hours, minutes, or seconds components is outside its valid range.")
            Else
                Return parsedTimeSpan
            End If
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Parses <see cref="MonthDay"/> values transmitted as strings from the KeyValueDatalist.
    ''' </summary>
    ''' <param name="value">String containg a monthday value to parse.</param>
    ''' <returns>Returns a MonthDay structure.</returns>
    ''' <remarks>
    ''' <para>This uses the storage format (i.e. a UDT compatible string of
    ''' "MMdd").</para>
    ''' </remarks>
    Public Shared Function DataListStringValueToMonthDay(ByVal value As String) As MonthDay
        ' retVal is never assigned, so empty or unparseable text returns the default MonthDay
        ' instead of throwing.
        Dim retVal, mdResult As MonthDay

        If String.IsNullOrEmpty(value) Then Return retVal

        If MonthDay.TryParse(value, MonthDayStyle.StorageFormat, mdResult) Then Return mdResult

        Return retVal
    End Function

    ''' <summary>
    ''' Parses integers transmitted as strings from the DataList.
    ''' </summary>
    ''' <param name="value">String containg an integer to parse.</param>
    ''' <returns>Returns an integer.</returns>
    ''' <remarks>Uses TryParse by default and allows empty strings to be 
    ''' zero.</remarks>
    Public Shared Function DataListStringValueToInt(ByVal value As String) As Integer
        Dim res As Boolean
        Dim num As Integer

        If String.IsNullOrEmpty(value) Then Return 0

        If Integer.TryParse(value, num) Then Return num

        ' A VB Boolean True converts to -1, so "True" gives -1, the same as "yes".
        If Boolean.TryParse(value, res) Then Return CType(res, Integer)

        Select Case value.ToLower
            Case "no", "false"
                Return 0
            Case "yes", "true"
                Return -1
            Case Else
                ' Non-numeric text that reaches this point throws InvalidCastException.
                Return CType(value, Integer)
        End Select
    End Function

    ''' <summary>
    ''' Parses longs transmitted as strings from the datalist.
    ''' </summary>
    ''' <param name="value">String containg a long value to parse.</param>
    ''' <returns>Returns a long value.</returns>
    Public Shared Function DataListStringValueToLong(ByVal value As String) As Long
        If String.IsNullOrEmpty(value) Then Return 0
        ' Empty text gives 0, and non-numeric text throws InvalidCastException.
        Return CType(value, Long)
    End Function

    ''' <summary>
    ''' Parses shorts transmitted as strings from the datalist.
    ''' </summary>
    ''' <param name="value">String containg a short value to parse.</param>
    ''' <returns>Returns a short value.</returns>
    Public Shared Function DataListStringValueToShort(ByVal value As String) As Int16
        If String.IsNullOrEmpty(value) Then Return 0
        Return CType(value, Int16)
    End Function

    ''' <summary>
    ''' Parses Guids transmitted as strings from the datalist.
    ''' </summary>
    ''' <param name="value">String containg a guid value to parse.</param>
    ''' <returns>Returns a Guid value.</returns>
    Public Shared Function DataListStringValueToGuid(ByVal value As String) As Guid
        If String.IsNullOrEmpty(value) Then Return Guid.Empty
        ' Empty text gives Guid.Empty, and badly formed text throws FormatException.
        Return New Guid(value)
    End Function

    ''' <summary>
    ''' Parses decimals transmitted as strings from the datalist.
    ''' </summary>
    ''' <param name="value">String containg an decimal value to parse.</param>
    ''' <returns>Returns a decimal value.</returns>
    Public Shared Function DataListStringValueToDec(ByVal value As String) As Decimal
        If String.IsNullOrEmpty(value) Then Return New Decimal()
        Return CType(value, Decimal)
    End Function

    ''' <summary>
    ''' Parses bytes transmitted as strings from the datalist.
    ''' </summary>
    ''' <param name="value">String containg a byte value to parse.</param>
    ''' <returns>Returns a byte value.</returns>
    Public Shared Function DataListStringValueToByte(ByVal value As String) As Byte
        If String.IsNullOrEmpty(value) Then Return 0
        ' A Byte cannot hold -1, so this text gives 0 instead of an overflow.
        If value = "-1" Then Return 0
        Return CType(value, Byte)
    End Function


    ''' <summary>
    ''' Parses a byte array transmitted as a base64 string from the datalist.
    ''' </summary>
    ''' <param name="value">String containg a byte array value to parse.</param>
    ''' <returns>Returns a byte array value.</returns>
    Public Shared Function DataListStringValueToByteArray(ByVal value As String) As Byte()
        ' Empty text gives a zero-length array rather than Nothing. Text that is not valid base64
        ' throws FormatException.
        If String.IsNullOrEmpty(value) Then Return New Byte() {}
        Return System.Convert.FromBase64String(value)
    End Function
End Class

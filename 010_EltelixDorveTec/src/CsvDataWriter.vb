Imports System.Globalization
Imports System.IO
Imports System.Text

''' <summary>
''' Class that writes data to a CSV formatted file
''' </summary>
''' <remarks></remarks>
Public Class CsvDataWriter

#Region " Fields "

    ''' <summary>
    ''' Character used to quote strings
    ''' </summary>
    Protected Const QuoteChar As String = """"

    ''' <summary>
    ''' Rebuilt by CreateCurrencyFormat at the start of every WriteFile call. Amounts with no
    ''' CurrencyFormat, and all amounts when no currency options are set, use it with "c".
    ''' </summary>
    Private _currencyFormat As Globalization.NumberFormatInfo
    ''' <summary>
    ''' Taken from the culture that is current when the instance is created. CreateCurrencyFormat
    ''' sets it from the setting code, using the current culture's value for SystemSetting.
    ''' </summary>
    Private _currencyGroupSeparator As String = CultureInfo.CurrentCulture.NumberFormat.CurrencyGroupSeparator
    Private _currencyDecimalSeparator As String = CultureInfo.CurrentCulture.NumberFormat.CurrencyDecimalSeparator
    Private _includeByteOrderMark As Boolean
    Private _includeFieldHeaderRow As Boolean = True
    Private _formatOptions As ITextFormatOptions = New TextFormatOptions
    Private _closeWriterAfterWriting As Boolean = True

    Private _currencyFormats As Dictionary(Of Guid, CurrencyFormat)
    Private _defaultCurrencyFormat As CurrencyFormat

#End Region

#Region " Properties "

    ''' <summary>
    ''' Should the byte order mark be written at the beginning of the file?
    ''' </summary>
    ''' <remarks></remarks>
    Public Property IncludeByteOrderMark() As Boolean
        Get
            Return _includeByteOrderMark
        End Get
        Set(ByVal value As Boolean)
            _includeByteOrderMark = value
        End Set
    End Property

    ''' <summary>
    ''' Should a row of heading strings be written as the first row in the output?
    ''' </summary>
    ''' <remarks></remarks>
    Public Property IncludeFieldHeaderRow() As Boolean
        Get
            Return _includeFieldHeaderRow
        End Get
        Set(ByVal value As Boolean)
            _includeFieldHeaderRow = value
        End Set
    End Property

    ''' <summary>
    ''' Optional class that allows you to specify particular text format options to use when formatting output from the writer
    ''' </summary>
    ''' <remarks>
    ''' <para>If you do not set this property the text file writer will use the default options from the TextFormatOptions class.</para>
    ''' </remarks>
    Public Property FormatOptions() As ITextFormatOptions
        Get
            Return _formatOptions
        End Get
        Set(ByVal value As ITextFormatOptions)
            ' Nothing is ignored, so _formatOptions is never Nothing and the formatting code below
            ' reads it without a check.
            If value IsNot Nothing Then
                _formatOptions = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' The format options coerced to ICurrencyFormatOptions
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private ReadOnly Property CurrencyFormatOptions() As ICurrencyFormatOptions
        Get
            ' Nothing here means the options object does not implement ICurrencyFormatOptions.
            ' WriteFile then skips the per-row currency lookup and money is formatted only with
            ' _currencyFormat.
            If _formatOptions IsNot Nothing AndAlso TypeOf _formatOptions Is ICurrencyFormatOptions Then
                Return _formatOptions
            End If
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' Should the writer close the writer stream when it is done writing data?
    ''' </summary>
    ''' <value><b>True</b> for the Text File Writer to close the writer stream; <b>False</b> otherwise</value>
    ''' <remarks>
    ''' <para>Defaults to True so that we do not break legacy functionality of the writer even when consumer wants to close the stream</para>
    ''' </remarks>
    Public Property CloseWriterAfterWriting() As Boolean
        Get
            Return _closeWriterAfterWriting
        End Get
        Set(ByVal value As Boolean)
            _closeWriterAfterWriting = value
        End Set
    End Property

    ''' <summary>
    ''' Collection of multicurrency formats by currency ID.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property CurrencyFormats() As Dictionary(Of Guid, CurrencyFormat)
        Get
            ' Created on first access, so callers can add formats before calling WriteFile.
            ' FormatValueForOutput still checks the field for Nothing because this property may
            ' never be read.
            If _currencyFormats Is Nothing Then
                _currencyFormats = New Dictionary(Of Guid, CurrencyFormat)
            End If
            Return _currencyFormats
        End Get
    End Property

    ''' <summary>
    ''' The callers default currency format.
    ''' </summary>
    ''' <value>The default currency formatter.</value>
    ''' <returns>The default currency formatter.</returns>
    ''' <remarks></remarks>
    Public Property DefaultCurrencyFormat() As CurrencyFormat
        Get
            Return _defaultCurrencyFormat
        End Get
        Set(ByVal value As CurrencyFormat)
            _defaultCurrencyFormat = value
        End Set
    End Property

    ''' <summary>
    ''' Gets a value indicating whether the currency format [currency symbol undecorated].
    ''' </summary>
    ''' <value><c>true</c> if [currency format CurrencySymbol undecorated]; otherwise, <c>false</c>.</value>
    ''' <remarks></remarks>
    Private ReadOnly Property CurrencyFormatCurrencySymbolUndecorated() As Boolean
        Get
            ' With no currency options the symbol or ISO code is always shown.
            If CurrencyFormatOptions Is Nothing Then
                Return False
            Else
                Return CurrencyFormatOptions.CurrencySymbolDisplaySettingCode = CurrencySymbolDisplaySettingCode.None
            End If
        End Get
    End Property

#End Region

#Region " Constructors "

    ''' <summary>
    ''' Create a new instance of the class
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Create a new instance of the class
    ''' </summary>
    ''' <param name="formatOptions">Supplies options for how you want to format the output produced by the writer</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal formatOptions As ITextFormatOptions)
        If formatOptions IsNot Nothing Then
            _formatOptions = formatOptions
        End If
    End Sub

    ''' <summary>
    ''' Create a new instance of the class
    ''' </summary>
    ''' <param name="formatOptions">Supplies options for how you want to format the output produced by the writer</param>
    ''' <param name="currencyFormats">Supplies option for custom format for currencies </param>
    ''' <remarks></remarks>
    Public Sub New(ByVal formatOptions As ITextFormatOptions, ByVal currencyFormats As Dictionary(Of Guid, CurrencyFormat))
        If formatOptions IsNot Nothing Then
            _formatOptions = formatOptions
        End If
        If currencyFormats IsNot Nothing Then
            ' The caller's dictionary is kept by reference, so later changes to it affect the next
            ' write.
            _currencyFormats = currencyFormats
        End If
    End Sub

#End Region

#Region " Methods "

    ''' <summary>
    ''' Check whether fieldInfo is null, if null create field information to use based on the IDataReader
    ''' </summary>
    ''' <param name="rdr">IDataReader to be written</param>
    ''' <param name="fieldInfo">Field information for the IDataReader to be written</param>
    ''' <returns>Field information to use for the IDataReader</returns>
    ''' <remarks></remarks>
    Private Shared Function GetNamesToUse(ByVal rdr As IDataReader, ByVal fieldInfo As IList(Of CsvDataWriterFieldInfo)) As CsvDataWriterFieldInfo()
        Dim namesToUse() As CsvDataWriterFieldInfo

        If fieldInfo Is Nothing Then
            namesToUse = CsvDataWriterFieldInfo.CreateArrayFromReader(rdr)
        Else
            ' Entry i describes reader column i. A list longer than the reader's FieldCount fails
            ' on the first row. A shorter list leaves the trailing columns out.
            ReDim namesToUse(fieldInfo.Count - 1)
            Dim i As Integer
            For i = 0 To fieldInfo.Count - 1
                namesToUse(i) = fieldInfo(i)
            Next
        End If

        Return namesToUse
    End Function

    ''' <summary>
    ''' Write the byte order mark into the writer
    ''' </summary>
    ''' <param name="tw">TextWriter that we are writing the byte order mark to</param>
    ''' <remarks></remarks>
    Protected Sub WriteByteOrderMark(ByVal tw As TextWriter)
        If tw Is Nothing Then
            Throw New ArgumentNullException("tw")
        End If

        ' Must be written before the header or any row, because it is only meaningful at the start
        ' of the output.
        If _includeByteOrderMark Then
            ' These are the UTF-8 byte order mark bytes. They are decoded to characters, so the
            ' bytes that reach the file depend on the TextWriter's own encoding.
            Dim bom() As Byte = New Byte() {239, 187, 191}
            tw.Write(Encoding.UTF8.GetChars(bom))
        End If
    End Sub

    ''' <summary>
    ''' Write the header fields for the TextWrtier
    ''' </summary>
    ''' <param name="tw">The TextWrtier who we are writing the header fields to</param>
    ''' <param name="info">Field information of the header fields to be written</param>
    ''' <remarks></remarks>
    Private Sub WriteHeader(ByVal tw As TextWriter, ByVal info() As CsvDataWriterFieldInfo)
        If _includeFieldHeaderRow Then

            Dim fieldInfo As CsvDataWriterFieldInfo
            For i As Integer = 0 To info.Length - 1
                fieldInfo = info(i)
                If i > 0 Then
                    ' The separator is the current culture's list separator, not always a comma
                    ' (many cultures use ";"). Data rows use the same value, so headers and data
                    ' stay aligned.
                    tw.Write(CultureInfo.CurrentCulture.TextInfo.ListSeparator)
                End If
                tw.Write(QuoteChar)
                ' A Nothing header is written as an empty quoted field.
                tw.Write(CleanString(fieldInfo.HeaderText))
                tw.Write(QuoteChar)
            Next
            tw.WriteLine()
        End If
    End Sub

    ''' <summary>
    ''' Write an entire file from a data reader. 
    ''' </summary>
    ''' <param name="tw">TextWriter to write data to</param>
    ''' <param name="rdr">IDataReader that provides the data to write</param>
    ''' <remarks></remarks>
    Public Sub WriteFile(ByVal tw As TextWriter, ByVal rdr As IDataReader)
        WriteFile(tw, rdr, Nothing)
    End Sub

    ''' <summary>
    ''' Write an entire file from a data reader. 
    ''' </summary>
    ''' <param name="tw">TextWriter to write data to</param>
    ''' <param name="rdr">IDataReader that provides the data to write</param>
    ''' <param name="fieldInfo">List of CsvDataWriterFieldInfo that desribe how to write the file information for each field</param>
    ''' <remarks></remarks>
    Public Sub WriteFile(ByVal tw As TextWriter, ByVal rdr As IDataReader, ByVal fieldInfo As IList(Of CsvDataWriterFieldInfo))
        If tw Is Nothing Then
            Throw New ArgumentNullException("tw")
        End If

        If rdr Is Nothing Then
            Throw New ArgumentNullException("rdr")
        End If

        ' Order matters: the byte order mark first, then the currency format, which must exist
        ' before any money value is formatted, then the header.
        WriteByteOrderMark(tw)

        'Create the currency format 
        CreateCurrencyFormat()

        Dim fi As CsvDataWriterFieldInfo
        Dim fieldInfoList() As CsvDataWriterFieldInfo = GetNamesToUse(rdr, fieldInfo)
        ' Write out each column header
        WriteHeader(tw, fieldInfoList)


        Dim val As Object
        Dim valString As String

        'Write the result set one row at a time
        'See if there are more rows of data
        Try
        While rdr.Read
            'Get each column's value for the current row.
            'Write it to the output as some type of quoting, when necessary.
            For i As Integer = 0 To fieldInfoList.Length - 1
                fi = fieldInfoList(i)
                If i > 0 Then
                    tw.Write(CultureInfo.CurrentCulture.TextInfo.ListSeparator)
                End If
                ' Every field is quoted, including empty and null ones, so a null value is written
                ' as "".
                tw.Write(QuoteChar)

                ' Indexes the reader by list position, which ties the field list order to the
                ' reader's column order.
                If Not rdr.IsDBNull(i) Then
                    val = rdr.GetValue(i)
                    valString = String.Empty
                    If fieldInfoList(i).UdtType = CsvDataWriterFieldType.Money Then
                        If Me.CurrencyFormatOptions IsNot Nothing Then
                            ' An index of -1, or a null currency id in this row, falls back to the
                            ' default currency format.
                            If fieldInfoList(i).CurrencyIdFieldIndex >= 0 AndAlso Not rdr.IsDBNull(fieldInfoList(i).CurrencyIdFieldIndex) Then
                                Dim currencyIdValue As Object = rdr.GetValue(fieldInfoList(i).CurrencyIdFieldIndex)
                                ' The id column may hold any type whose string form parses as a
                                ' Guid. Anything else uses the default format.
                                If currencyIdValue IsNot Nothing AndAlso ValueValidator.IsValidGuid(currencyIdValue.ToString()) Then
                                    valString = FormatValueForOutput(fi, val, New Guid(currencyIdValue.ToString()))
                                Else
                                    valString = FormatValueForOutput(fi, val, Guid.Empty)
                                End If
                            Else
                                valString = FormatValueForOutput(fi, val, Guid.Empty)
                            End If
                        Else
                            ' Without currency options, money is formatted only with
                            ' _currencyFormat.
                            valString = FormatValueForOutput(fi, val)
                        End If
                    Else
                        valString = FormatValueForOutput(fi, val)
                    End If
                    tw.Write(valString)
                End If
                tw.Write(QuoteChar)
            Next
            tw.WriteLine()
        End While

        Finally
        ' Runs after the rows are written or when a row fails, so the reader and the writer are
        ' closed in both cases.
        rdr.Close()

        If _closeWriterAfterWriting Then
            ' Set CloseWriterAfterWriting to False to keep using the writer, for example to read
            ' back a StringWriter.
            tw.Close()
        End If
        End Try
    End Sub

    ''' <summary>
    ''' Formats the currency.
    ''' </summary>
    ''' <param name="d">The value to format as currency.</param>
    ''' <param name="cf">The format.</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Function FormatCurrency(ByVal d As Decimal, ByVal cf As CurrencyFormat) As String
        ' When there is no CurrencyFormat, the result falls through to plain "c" formatting with
        ' the options' symbol and separators.
        If cf IsNot Nothing Then
            Dim cs As CurrencyFormatStyle = cf.FormatStyle
            Dim dd As Integer = cf.DecimalDigits

            ' Requires CurrencyFormatOptions to be non-Nothing. WriteFile reaches this only
            ' through the branch that checks it.
            With CurrencyFormatOptions()
                Select Case .CurrencySymbolDisplaySettingCode
                    Case CurrencySymbolDisplaySettingCode.CurrencySetting
                        ' don't change anything he currency code and symbol as retrieved.
                    Case CurrencySymbolDisplaySettingCode.IsoCode
                        cs = CurrencyFormatStyle.IsoCode
                    Case CurrencySymbolDisplaySettingCode.Symbol
                        cs = CurrencyFormatStyle.CurrencySymbol
                    Case CurrencySymbolDisplaySettingCode.None
                        ' don't change anything he currency code and symbol as retrieved.
                End Select

                Select Case .CurrencyDecimalDigitsDisplaySettingCode
                    Case CurrencyDecimalDigitsDisplaySettingCode.CurrencySetting
                        ' don't change anything he decimal digits as retrieved.
                    Case CurrencyDecimalDigitsDisplaySettingCode.Custom
                        ' A custom digit count replaces the currency's own digit count for every
                        ' currency.
                        dd = .CurrencyDecimalDigits
                End Select
            End With

            ' The None setting drops both the symbol and the ISO code, whatever style was chosen
            ' above.
            If CurrencyFormatCurrencySymbolUndecorated Then
                ' Separators come from the instance fields set by CreateCurrencyFormat, not from
                ' the currency format.
                Return CurrencyFormat.FormatMoneyWithoutCurrency(d, dd, _currencyGroupSeparator, _currencyDecimalSeparator)
            Else
                Return CurrencyFormat.FormatMoney(d, cf.IsoCurrencyCode, dd, cf.CurrencySymbol, cs, _currencyGroupSeparator, _currencyDecimalSeparator)
            End If
        End If

        ' return string with the decoration without caring about how many decimals are actually in the doll.
        Return d.ToString("c", _currencyFormat)
    End Function

    ''' <summary>
    ''' Returns the value as a string using the appropriate .ToString method for the field's data type.
    ''' </summary>
    ''' <param name="info"></param>
    ''' <param name="value"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function FormatValueForOutput(ByVal info As CsvDataWriterFieldInfo, ByVal value As Object, ByVal currencyID As Guid) As String

        If value Is Nothing Then
            Return String.Empty
        End If

        If info.UdtType = CsvDataWriterFieldType.Money AndAlso TypeOf value Is Decimal Then
            Dim dec As Decimal = DirectCast(value, Decimal)
            Dim cf As CurrencyFormat = Nothing

            ' An id missing from CurrencyFormats uses DefaultCurrencyFormat. If that is also
            ' Nothing, FormatCurrency uses plain "c" formatting.
            If currencyID <> Guid.Empty Then
                If _currencyFormats Is Nothing OrElse Not _currencyFormats.TryGetValue(currencyID, cf) Then
                    cf = _defaultCurrencyFormat
                End If
            Else
                cf = _defaultCurrencyFormat
            End If
            Return FormatCurrency(dec, cf)
        Else
            Return FormatValueForOutput(info, value)
        End If
    End Function

    ''' <summary>
    ''' Returns the value as a string using the appropriate .ToString method for the field's data type.
    ''' </summary>
    ''' <param name="info"></param>
    ''' <param name="value"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function FormatValueForOutput(ByVal info As CsvDataWriterFieldInfo, ByVal value As Object) As String
        If value Is Nothing Then
            Return ""
        End If

        If TypeOf value Is DateTime Then
            Dim dt As DateTime = DirectCast(value, DateTime)
            ' A value whose time is exactly midnight is written as a date only. Any other time
            ' adds the hour and minute format.
            If dt.Date = dt Then
                'Date value
                Return dt.ToString(_formatOptions.DateFormat)
            Else
                'Date + Hour & Minute value
                Return dt.ToString(_formatOptions.DateFormat + " " + _formatOptions.HourMinuteFormat)
            End If
        ElseIf TypeOf value Is TimeSpan Then
            Dim time As TimeSpan = DirectCast(value, TimeSpan)
            ' Only the hours through milliseconds are used, so a span of 1 day 2:30 formats the
            ' same as 2:30. The span is placed on today's date so the DateTime time format can be
            ' applied.
            Dim todays As Date = Today
            Dim subst As Date = New DateTime(todays.Year, Today.Month, Today.Day, time.Hours, time.Minutes, time.Seconds, time.Milliseconds)
            Return subst.ToString(_formatOptions.TimeFormat)
        ElseIf TypeOf value Is DateTimeOffset Then
            Dim dto As DateTimeOffset = DirectCast(value, DateTimeOffset)
            ' "zzz" appends the offset, for example +02:00.
            Return dto.ToString(_formatOptions.DateFormat + " " + _formatOptions.HourMinuteFormat + " zzz")
        ElseIf info.UdtType = CsvDataWriterFieldType.Money AndAlso TypeOf value Is Decimal Then
            Dim dec As Decimal = DirectCast(value, Decimal)
            Return dec.ToString("c", _currencyFormat)
        Else
            ' All other values, including money that is not Decimal, are formatted from their
            ' ToString text.
            Return FormatValueForOutput(value.ToString, info)
        End If
    End Function

    ''' <summary>
    ''' Returns the value as a string formatted for output in the file. This is the string (vs object) funciton
    ''' </summary>
    ''' <param name="value"></param>
    ''' <param name="info"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function FormatValueForOutput(ByVal value As String, ByVal info As CsvDataWriterFieldInfo) As String

        ' Empty text goes straight to CleanString and is written as an empty field.
        If Not String.IsNullOrEmpty(value) Then
            Select Case info.UdtType
                Case CsvDataWriterFieldType.FuzzyDate
                    Dim fd As FuzzyDate
                    ' Each case returns the parsed form only on success. Text that fails to parse
                    ' falls through and is written as it came.
                    If FuzzyDate.TryParse(value, FuzzyDateStyle.StorageFormat, fd, True) Then
                        Return fd.ToString(_formatOptions.FuzzyDateFormat)
                    End If
                Case CsvDataWriterFieldType.HourMinute
                    Dim hm As HourMinute
                    If HourMinute.TryParse(value, hm) Then
                        Return hm.ToString(_formatOptions.HourMinuteFormat)
                    End If
                Case CsvDataWriterFieldType.Time
                    Dim d As DateTime
                    ' The value is prefixed with today's short date so that DateTime.TryParse
                    ' accepts a bare time in the current culture.
                    If DateTime.TryParse(Today.ToShortDateString & " " & value, d) Then
                        Return d.ToString(_formatOptions.TimeFormat)
                    End If
                Case CsvDataWriterFieldType.Money
                    Dim m As Decimal = Nothing
                    If Decimal.TryParse(value, m) Then
                        Return m.ToString("c", _currencyFormat)
                    End If
                Case CsvDataWriterFieldType.MonthDay
                    Dim md As MonthDay
                    If MonthDay.TryParse(value, md) Then
                        Return md.ToString(_formatOptions.MonthDayFormat)
                    End If
                Case CsvDataWriterFieldType.YearValue
                    ' "0" is treated as no year and written empty.
                    If value = "0" Then
                        Return String.Empty
                    End If
                    Dim yr As YearValue
                    If YearValue.TryParse(value, yr) Then
                        Return yr.ToString()
                    End If
            End Select
        End If

        Return CleanString(value)
    End Function

    ''' <summary>
    ''' Runs at the start of every WriteFile call, so changes to FormatOptions take effect on the
    ''' next write.
    ''' </summary>
    Protected Sub CreateCurrencyFormat()
        ' A new NumberFormatInfo uses invariant patterns. With symbol "$", group ",", decimal "."
        ' and 2 digits, 1234.5 formats as "$1,234.50" and -3 as "($3.00)".
        _currencyFormat = New NumberFormatInfo
        ' NumberFormatInfo accepts only 0 to 99 digits and throws on other values.
        _currencyFormat.CurrencyDecimalDigits = _formatOptions.CurrencyDecimalDigits
        ' NumberFormatInfo rejects an empty decimal separator, so the culture's separator is used
        ' instead.
        If String.IsNullOrEmpty(_formatOptions.CurrencyDecimalSeparator) Then
            _currencyFormat.CurrencyDecimalSeparator = CultureInfo.CurrentCulture.NumberFormat.CurrencyDecimalSeparator
        Else
            _currencyFormat.CurrencyDecimalSeparator = _formatOptions.CurrencyDecimalSeparator
        End If
        ' The group separator and symbol may be empty but not Nothing; NumberFormatInfo throws on
        ' Nothing.
        _currencyFormat.CurrencyGroupSeparator = _formatOptions.CurrencyGroupSeparator
        _currencyFormat.CurrencySymbol = _formatOptions.CurrencySymbol

        If CurrencyFormatOptions IsNot Nothing Then
            With CurrencyFormatOptions
                Select Case .CurrencyGroupSeparatorDisplaySettingCode
                    Case CurrencyGroupSeparatorDisplaySettingCode.SystemSetting
                        ' take the value from the culture
                        _currencyGroupSeparator = CultureInfo.CurrentCulture.NumberFormat.CurrencyGroupSeparator
                    Case CurrencyGroupSeparatorDisplaySettingCode.Space
                        _currencyGroupSeparator = " "
                    Case CurrencyGroupSeparatorDisplaySettingCode.Custom
                        ' A custom group separator is taken as given, even if empty. An empty
                        ' custom decimal separator below keeps the current value instead.
                        _currencyGroupSeparator = .CurrencyGroupSeparator
                    Case CurrencyGroupSeparatorDisplaySettingCode.None
                        _currencyGroupSeparator = String.Empty
                End Select

                Select Case .CurrencyDecimalSeparatorDisplaySettingCode
                    Case CurrencyDecimalSeparatorDisplaySettingCode.SystemSetting
                        ' take the value from the culture
                        _currencyDecimalSeparator = CultureInfo.CurrentCulture.NumberFormat.CurrencyDecimalSeparator
                    Case CurrencyDecimalSeparatorDisplaySettingCode.Space
                        _currencyDecimalSeparator = " "
                    Case CurrencyDecimalSeparatorDisplaySettingCode.Custom
                        If Not String.IsNullOrEmpty(.CurrencyDecimalSeparator) Then
                            _currencyDecimalSeparator = .CurrencyDecimalSeparator
                        End If
                End Select
            End With
        End If
    End Sub

    ''' <summary>
    ''' Clean the string value for the writer.  Replaces invalid CSV stuff and quotes stuff
    ''' </summary>
    ''' <param name="value">String to clean</param>
    ''' <returns>Cleaned up string</returns>
    ''' <remarks></remarks>
    Protected Shared Function CleanString(ByVal value As String) As String
        If Not String.IsNullOrEmpty(value) Then
            ' Inner quotes are doubled, so a"b is written as a""b. CRLF becomes CR; a lone LF is
            ' kept, and both stay inside the quoted field.
            Return value.Replace(vbCrLf, vbCr).Replace(QuoteChar, """""")
        Else
            Return String.Empty
        End If
    End Function

#End Region

End Class

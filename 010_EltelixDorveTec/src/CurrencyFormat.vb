' Holds one currency's settings (ISO code, decimal digits, symbol, style, rounding kind) and
' converts between decimals and their text forms under those settings. Every parse overload ends
' in ParseValueToNullableMoneyCore, and every format overload ends in FormatMoneyCore or
' FormatMoneyWithoutCurrencyCore. Each core builds a private NumberFormatInfo through
' BuildCurrencyNumberFormat, starting from the format it is passed or from the current culture.
' Instance overloads pass Me. Shared overloads take either a CurrencyFormat, replaced by a default
' instance when Nothing, or the raw settings plus optional separators. A failed parse raises
' InvalidCastException, which the TryParse overloads turn into False, and the settings round-trip
' through XML via XmlSerializer.
#Region " Imports "

Imports System.Globalization
Imports System.IO
Imports System.Xml.Serialization

#End Region

Public NotInheritable Class CurrencyFormat

''' <summary>
''' Mirrors the integer codes of NumberFormatInfo.CurrencyNegativePattern so the empty-symbol
''' mapping can name them. In each name, Number is the amount, Symbol the currency sign and Space a
''' literal space, e.g. MinusNumberSpaceSymbol (8) renders as "-1.00 $".
''' </summary>
Private Enum CurrencyNegativePattern
		ParenthesesSymbolNumber = 0
		MinusSymbolNumber = 1
		SymbolMinusNumber = 2
		SymbolNumberMinus = 3
		ParenthesesNumberSymbol = 4
		MinusNumberSymbol = 5
		NumberMinusSymbol = 6
		NumberSymbolMinus = 7
		MinusNumberSpaceSymbol = 8
		MinusSymbolSpaceNumber = 9
		NumberSpaceSymbolMinus = 10
		SymbolSpaceNumberMinus = 11
		SymbolSpaceMinusNumber = 12
		NumberMinusSpaceSymbol = 13
		ParenthesesSymbolSpaceNumber = 14
		ParenthesesNumberSpaceSymbol = 15
End Enum

''' <summary>
''' Mirrors NumberFormatInfo.CurrencyPositivePattern codes 0 to 3, e.g. SymbolSpaceNumber (2)
''' renders as "$ 1.00".
''' </summary>
Private Enum CurrencyPositivePattern
		SymbolNumber = 0
		NumberSymbol = 1
		SymbolSpaceNumber = 2
		NumberSpaceSymbol = 3
End Enum	
	
#Region " Private Member Declarations "
    ''' <summary>
    ''' Plain storage behind the public properties, with no validation, so a negative digit count or
    ''' a Nothing symbol is accepted here and only fails later, when BuildCurrencyNumberFormat
    ''' applies it to a NumberFormatInfo.
    ''' </summary>
    Private _isoCurrencyCode As String
    Private _decimalDigits As Integer
    Private _currencySymbol As String
    Private _formatStyle As CurrencyFormatStyle
    Private _roundingType As CurrencyRoundingType
#End Region

#Region " Public Properties "
    ''' <summary>
    ''' These public read/write properties are what XmlSerializer writes in ToXml and reads in
    ''' CreateFromXml, so renaming one changes the XML element names.
    ''' </summary>
    Public Property IsoCurrencyCode() As String
        Get
            Return _isoCurrencyCode
        End Get
        Set(ByVal value As String)
            _isoCurrencyCode = value
        End Set
    End Property

    Public Property DecimalDigits() As Integer
        Get
            Return Me._decimalDigits
        End Get
        Set(ByVal value As Integer)
            Me._decimalDigits = value
        End Set
    End Property

    Public Property CurrencySymbol() As String
        Get
            Return Me._currencySymbol
        End Get
        Set(ByVal value As String)
            Me._currencySymbol = value
        End Set
    End Property

    Public Property FormatStyle() As CurrencyFormatStyle
        Get
            Return Me._formatStyle
        End Get
        Set(ByVal value As CurrencyFormatStyle)
            Me._formatStyle = value
        End Set
    End Property

    Public Property RoundingType() As CurrencyRoundingType
        Get
            Return Me._roundingType
        End Get
        Set(ByVal value As CurrencyRoundingType)
            Me._roundingType = value
        End Set
    End Property
#End Region

#Region " Constructors "
    ''' <summary>
    ''' The defaults read the current culture's digit count and symbol when the object is built, so
    ''' instances created under different cultures differ. The shared parse and format overloads
    ''' also use this constructor when handed Nothing for the currency.
    ''' </summary>
    Public Sub New()
        ' Strictly for XML serialization.
        Me.New(String.Empty, CultureInfo.CurrentCulture.NumberFormat.CurrencyDecimalDigits, CultureInfo.CurrentCulture.NumberFormat.CurrencySymbol, CurrencyFormatStyle.CurrencySymbol, CurrencyRoundingType.HalfRoundsAwayFromZero)
    End Sub

    ''' <summary>
    ''' Same as the five-argument constructor, with HalfRoundsAwayFromZero as the rounding kind.
    ''' </summary>
    Public Sub New(ByVal isoCurrencyCode As String, ByVal decimalDigits As Integer, ByVal currencySymbol As String, ByVal formatStyle As Eltelix.DorveTec.CurrencyFormatStyle)
        ' Strictly for binary compatibility.
        Me.New(isoCurrencyCode, decimalDigits, currencySymbol, formatStyle, CurrencyRoundingType.HalfRoundsAwayFromZero)
    End Sub

    Public Sub New(ByVal isoCurrencyCode As String, ByVal decimalDigits As Integer, ByVal currencySymbol As String, ByVal formatStyle As CurrencyFormatStyle, ByVal roundingType As CurrencyRoundingType)
        _isoCurrencyCode = isoCurrencyCode
        _decimalDigits = decimalDigits
        _currencySymbol = currencySymbol
        _formatStyle = formatStyle
        _roundingType = roundingType
    End Sub
#End Region

#Region " Public Methods "
    ''' <summary>
    ''' A shallow copy is enough because every field is a string, Integer or enum and strings are
    ''' immutable, so changing the clone's properties never affects this instance.
    ''' </summary>
    Public Function Clone() As CurrencyFormat
        Return CType(Me.MemberwiseClone(), CurrencyFormat)
    End Function

    ''' <summary>
    ''' Serializes with the runtime type; the class cannot be inherited, so that type is always
    ''' CurrencyFormat and CreateFromXml can read the output back.
    ''' </summary>
    Public Function ToXml() As String
        Dim serializer As XmlSerializer = New XmlSerializer(Me.GetType())

        Using s As StringWriter = New StringWriter()
            serializer.Serialize(s, Me)
            Return s.ToString
        End Using
    End Function

    ''' <summary>
    ''' XmlSerializer creates the object through the parameterless constructor and then sets only
    ''' the properties present in the XML, so any missing element keeps its current-culture default.
    ''' Text that cannot be deserialized makes Deserialize throw InvalidOperationException.
    ''' </summary>
    Public Shared Function CreateFromXml(ByVal currencyXml As String) As CurrencyFormat
        Using r As StringReader = New StringReader(currencyXml)
            Dim serializer As XmlSerializer = New XmlSerializer(GetType(CurrencyFormat))
            Return CType(serializer.Deserialize(r), CurrencyFormat)
        End Using
    End Function

    ''' <summary>
    ''' Uses this instance's settings and the current culture's separators.
    ''' </summary>
    Public Function TryParseValueToMoney(ByVal value As Object, ByRef result As Decimal) As Boolean
        Return TryParseValueToMoney(value, Me, result)
    End Function

    Public Shared Function TryParseValueToMoney(ByVal value As Object, ByVal currency As CurrencyFormat, ByRef result As Decimal) As Boolean
        Return TryParseValueToMoney(value, currency, Nothing, result)
    End Function

    ''' <summary>
    ''' Only InvalidCastException becomes False, and in that case result keeps whatever it held
    ''' before. Other exceptions, such as an OverflowException from CDec, still propagate. Nothing
    ''' and the empty string count as success and set result to 0.
    ''' </summary>
    Public Shared Function TryParseValueToMoney(ByVal value As Object, ByVal currency As CurrencyFormat, ByVal numberFormat As NumberFormatInfo, ByRef result As Decimal) As Boolean
        Dim converted As Boolean = True
        Try
            result = CurrencyFormat.ParseValueToMoney(value, currency, numberFormat)
        Catch ex As InvalidCastException
            converted = False
        End Try
        Return converted
    End Function


    ''' <summary>
    ''' Instance form of the shared overload; a string that does not parse throws
    ''' InvalidCastException.
    ''' </summary>
    Public Function ParseValueToMoney(ByVal value As Object) As Decimal
        Return CurrencyFormat.ParseValueToMoney(value, Me)
    End Function

    Public Shared Function ParseValueToMoney(ByVal value As Object, ByVal currency As CurrencyFormat) As Decimal
        Return CurrencyFormat.ParseValueToMoney(value, currency, Nothing)
    End Function

	''' <summary>
	''' Separators come from numberFormat when given, otherwise from the current culture, because
	''' the separator arguments are passed on as Nothing.
	''' </summary>
	Public Shared Function ParseValueToMoney(ByVal value As Object, ByVal currency As CurrencyFormat, ByVal numberFormat As NumberFormatInfo) As Decimal
		If currency Is Nothing Then
			currency = New CurrencyFormat
		End If
        Return ParseValueToMoneyCore(value, currency.IsoCurrencyCode, currency.DecimalDigits, currency.CurrencySymbol, currency.FormatStyle, Nothing, Nothing, numberFormat)
	End Function

	Public Shared Function ParseValueToMoney(ByVal value As Object, ByVal isoCurrencyCode As String, ByVal decimalDigits As Integer, ByVal currencySymbol As String, ByVal formatStyle As CurrencyFormatStyle) As Decimal
		Return ParseValueToMoneyCore(value, isoCurrencyCode, decimalDigits, currencySymbol, formatStyle, Nothing, Nothing, Nothing)
	End Function

	Public Shared Function ParseValueToMoney(ByVal value As Object, ByVal isoCurrencyCode As String, ByVal decimalDigits As Integer, ByVal currencySymbol As String, ByVal formatStyle As CurrencyFormatStyle, ByVal groupSeparator As String, ByVal decimalSeparator As String) As Decimal
		Return ParseValueToMoneyCore(value, isoCurrencyCode, decimalDigits, currencySymbol, formatStyle, groupSeparator, decimalSeparator, Nothing)
	End Function

    ''' <summary>
    ''' Collapses the nullable result, so Nothing and the empty string both become 0 and callers of
    ''' the non-nullable overloads cannot tell blank input from a real zero.
    ''' </summary>
    Private Shared Function ParseValueToMoneyCore(ByVal value As Object, ByVal isoCurrencyCode As String, ByVal decimalDigits As Integer, ByVal currencySymbol As String, ByVal formatStyle As CurrencyFormatStyle, ByVal groupSeparator As String, ByVal decimalSeparator As String, ByVal numberFormat As NumberFormatInfo) As Decimal
		Dim results As Nullable(Of Decimal) = ParseValueToNullableMoneyCore(value, isoCurrencyCode, decimalDigits, currencySymbol, formatStyle, groupSeparator, decimalSeparator, numberFormat)

		If results.HasValue Then
			Return results.Value
		End If
		Return 0.0
	End Function


    ''' <summary>
    ''' Instance form that keeps the distinction between blank input (no value) and zero.
    ''' </summary>
    Public Function ParseValueToNullableMoney(ByVal value As Object) As Nullable(Of Decimal)
        Return CurrencyFormat.ParseValueToNullableMoney(value, Me)
    End Function

    Public Shared Function ParseValueToNullableMoney(ByVal value As Object, ByVal currency As CurrencyFormat) As Nullable(Of Decimal)
        Return CurrencyFormat.ParseValueToNullableMoney(value, currency, Nothing)
    End Function

    Public Shared Function ParseValueToNullableMoney(ByVal value As Object, ByVal currency As CurrencyFormat, ByVal numberFormat As NumberFormatInfo) As Nullable(Of Decimal)
        If currency Is Nothing Then
            currency = New CurrencyFormat()
        End If
        Return ParseValueToNullableMoneyCore(value, currency.IsoCurrencyCode, currency.DecimalDigits, currency.CurrencySymbol, currency.FormatStyle, Nothing, Nothing, numberFormat)
    End Function

    Public Shared Function ParseValueToNullableMoney(ByVal value As Object, ByVal isoCurrencyCode As String, ByVal decimalDigits As Integer, ByVal currencySymbol As String, ByVal formatStyle As CurrencyFormatStyle) As Nullable(Of Decimal)
        Return ParseValueToNullableMoneyCore(value, isoCurrencyCode, decimalDigits, currencySymbol, formatStyle, Nothing, Nothing, Nothing)
    End Function

    Public Shared Function ParseValueToNullableMoney(ByVal value As Object, ByVal isoCurrencyCode As String, ByVal decimalDigits As Integer, ByVal currencySymbol As String, ByVal formatStyle As CurrencyFormatStyle, ByVal groupSeparator As String, ByVal decimalSeparator As String) As Nullable(Of Decimal)
        Return ParseValueToNullableMoneyCore(value, isoCurrencyCode, decimalDigits, currencySymbol, formatStyle, groupSeparator, decimalSeparator, Nothing)
    End Function

    ''' <summary>
    ''' Strings are parsed with the currency settings. Any other non-Nothing value goes through CDec
    ''' without looking at the settings, e.g. an Integer 5 becomes 5D. Nothing and the empty string
    ''' both yield a Nullable with no value.
    ''' </summary>
    Private Shared Function ParseValueToNullableMoneyCore(ByVal value As Object, ByVal isoCurrencyCode As String, ByVal decimalDigits As Integer, ByVal currencySymbol As String, ByVal formatStyle As CurrencyFormatStyle, ByVal groupSeparator As String, ByVal decimalSeparator As String, ByVal numberFormat As NumberFormatInfo) As Nullable(Of Decimal)
        Dim str As String
        Dim numberFormatInfo As NumberFormatInfo
        Dim converted As Decimal
        Dim strMoney As String

        If TypeOf (value) Is String Then

            str = CType(value, String)
            ' Only the empty string skips parsing; a whitespace-only string is parsed, finds no
            ' digits and throws.
            If Len(str) > 0 Then

                strMoney = str
                If Len(isoCurrencyCode) > 0 Then
                    ' Try to strip off the ISO code from the end of the string, if it has been passed in; may be formatted ' CAD' or formatted ' (CAD)', or something different entirely
                    strMoney = strMoney.TrimEnd(" "c)
                    ' Example with code CAD: "12.50 cad  " is trimmed to "12.50 cad", matches "
                    ' CAD" ignoring case and becomes "12.50". "12.50 (CAD)" misses the first form
                    ' and loses " (CAD)" instead. If neither form matches, the trimmed text is
                    ' parsed as it stands.
                    If (Not TryRemoveSuffix(" " & isoCurrencyCode, strMoney)) Then
                        TryRemoveSuffix(" (" & isoCurrencyCode & ")", strMoney)
                    End If
                End If

                ' Parsing always uses the CurrencySymbol style, whatever formatStyle was given, so
                ' the supplied symbol is the one NumberStyles.Currency accepts. Under a culture
                ' with comma grouping and a $ symbol, "1,234.50" parses to 1234.50 and
                ' "($1,234.50)" to -1234.50.
                numberFormatInfo = BuildCurrencyNumberFormat(numberFormat, decimalDigits, currencySymbol, CurrencyFormatStyle.CurrencySymbol, groupSeparator, decimalSeparator)
                If Decimal.TryParse(strMoney, NumberStyles.Currency, numberFormatInfo, converted) Then
                    Return converted
                Else
                    ' The message shows the original string, before the ISO code was stripped. The
                    ' TryParse overloads and IsMonetary depend on this exception type to report
                    ' failure.
                    Throw New InvalidCastException(String.Format(My.Resources.Errors.Currency_InvalidMoney, str))
                End If

            Else
                Return Nothing
            End If

        Else

            If value IsNot Nothing Then
                ' CDec follows Visual Basic conversion rules and raises InvalidCastException for a
                ' type it cannot convert, which TryParseValueToMoney reports as False.
                Return CDec(value)
            Else
                Return Nothing
            End If

        End If

    End Function

    ''' <summary>
    ''' Ordinal, case-insensitive match. value is rewritten only when it ends with suffix, and the
    ''' Boolean lets the caller try the second form only after the first one missed.
    ''' </summary>
    Private Shared Function TryRemoveSuffix(ByVal suffix As String, ByRef value As String) As Boolean
        If (value.EndsWith(suffix, StringComparison.OrdinalIgnoreCase)) Then
            value = value.Remove(value.Length - suffix.Length)
            Return True
        End If
        Return False
    End Function


    ''' <summary>
    ''' A missing value formats as an empty string rather than as zero; every nullable FormatMoney
    ''' overload does the same.
    ''' </summary>
    Public Function FormatMoney(ByVal value As Nullable(Of Decimal)) As String
        If Not (value.HasValue) Then
            Return String.Empty
        End If
        Return Me.FormatMoney(value.Value)
    End Function

    Public Function FormatMoney(ByVal value As Decimal) As String
        Return CurrencyFormat.FormatMoney(value, Me)
    End Function

    Public Shared Function FormatMoney(ByVal value As Nullable(Of Decimal), ByVal currency As CurrencyFormat) As String
        Return FormatMoney(value, currency, Nothing)
    End Function

    Public Shared Function FormatMoney(ByVal value As Nullable(Of Decimal), ByVal currency As CurrencyFormat, ByVal numberFormat As NumberFormatInfo) As String
        If (Not value.HasValue) Then
            Return String.Empty
        End If
        Return FormatMoney(value.Value, currency, numberFormat)
    End Function

    Public Shared Function FormatMoney(ByVal value As Decimal, ByVal currency As CurrencyFormat) As String
        Return CurrencyFormat.FormatMoney(value, currency, Nothing)
    End Function

    Public Shared Function FormatMoney(ByVal value As Decimal, ByVal currency As CurrencyFormat, ByVal numberFormat As NumberFormatInfo) As String
        If currency Is Nothing Then
            currency = New CurrencyFormat
        End If
        Return FormatMoneyCore(value, currency.IsoCurrencyCode, currency.DecimalDigits, currency.CurrencySymbol, currency.FormatStyle, Nothing, Nothing, numberFormat)
    End Function

    Public Shared Function FormatMoney(ByVal value As Nullable(Of Decimal), ByVal isoCurrencyCode As String, ByVal decimalDigits As Integer, ByVal currencySymbol As String, ByVal formatStyle As CurrencyFormatStyle) As String
        If (Not value.HasValue) Then
            Return String.Empty
        End If
        Return FormatMoneyCore(value.Value, isoCurrencyCode, decimalDigits, currencySymbol, formatStyle, Nothing, Nothing, Nothing)
    End Function

    Public Shared Function FormatMoney(ByVal value As Decimal, ByVal isoCurrencyCode As String, ByVal decimalDigits As Integer, ByVal currencySymbol As String, ByVal formatStyle As CurrencyFormatStyle) As String
		Return FormatMoneyCore(value, isoCurrencyCode, decimalDigits, currencySymbol, formatStyle, Nothing, Nothing, Nothing)
	End Function

	Public Shared Function FormatMoney(ByVal value As Decimal, ByVal isoCurrencyCode As String, ByVal decimalDigits As Integer, ByVal currencySymbol As String, ByVal formatStyle As CurrencyFormatStyle, ByVal groupSeparator As String, ByVal decimalSeparator As String) As String
        Return FormatMoneyCore(value, isoCurrencyCode, decimalDigits, currencySymbol, formatStyle, groupSeparator, decimalSeparator, Nothing)
    End Function

    ''' <summary>
    ''' Rounding to decimalDigits places happens inside the "c" format through
    ''' CurrencyDecimalDigits, and the sign and symbol layout comes from the base format's patterns.
    ''' </summary>
    Private Shared Function FormatMoneyCore(ByVal value As Decimal, ByVal isoCurrencyCode As String, ByVal decimalDigits As Integer, ByVal currencySymbol As String, ByVal formatStyle As CurrencyFormatStyle, ByVal groupSeparator As String, ByVal decimalSeparator As String, ByVal numberFormat As NumberFormatInfo) As String
        Dim curNumberFormatInfo As NumberFormatInfo
		
		curNumberFormatInfo = BuildCurrencyNumberFormat(numberFormat, decimalDigits, currencySymbol, formatStyle, groupSeparator, decimalSeparator)

        ' Example with IsoCode, code CAD, 2 digits and a culture whose positive pattern is 2
        ' (symbol, space, number): the symbol is blanked and the pattern becomes 0. So 1234.5
        ' renders as "1,234.50" and then "1,234.50 CAD"; without the pattern change it would begin
        ' with a stray space.
        If (formatStyle = CurrencyFormatStyle.IsoCode) Then
            Return String.Format("{0} {1}", value.ToString("c", curNumberFormatInfo), isoCurrencyCode)
        End If

        Return value.ToString("c", curNumberFormatInfo)
    End Function

    ''' <summary>
    ''' Without a digit count, the number of decimals is chosen by
    ''' GetLastSignificantMoneyDecimalDigit; a missing value gives an empty string.
    ''' </summary>
    Public Shared Function FormatMoneyWithoutCurrency(ByVal value As Nullable(Of Decimal)) As String
        If (Not value.HasValue) Then
            Return String.Empty
        End If
        Return FormatMoneyWithoutCurrency(value.Value)
    End Function

    ''' <summary>
    ''' Example with a culture of 2 currency digits: 12.5 gets 2 digits ("12.50"), 12.345 gets 3,
    ''' and 12.00005 rounds to 12.0001 and gets 4.
    ''' </summary>
    Public Shared Function FormatMoneyWithoutCurrency(ByVal value As Decimal) As String
        Dim numDigits As Integer = GetLastSignificantMoneyDecimalDigit(value)
        Return FormatMoneyWithoutCurrencyCore(value, numDigits, Nothing, Nothing, Nothing)
    End Function

    Public Shared Function FormatMoneyWithoutCurrency(ByVal value As Nullable(Of Decimal), ByVal numberFormat As NumberFormatInfo) As String
        If (Not value.HasValue) Then
            Return String.Empty
        End If
        Return FormatMoneyWithoutCurrency(value.Value, numberFormat)
    End Function

    Public Shared Function FormatMoneyWithoutCurrency(ByVal value As Decimal, ByVal numberFormat As NumberFormatInfo) As String
        Dim numDigits As Integer = GetLastSignificantMoneyDecimalDigit(value)
        Return FormatMoneyWithoutCurrencyCore(value, numDigits, Nothing, Nothing, numberFormat)
    End Function

    Public Shared Function FormatMoneyWithoutCurrency(ByVal value As Nullable(Of Decimal), ByVal decimalDigits As Integer) As String
        If (Not value.HasValue) Then
            Return String.Empty
        End If
        Return FormatMoneyWithoutCurrencyCore(value.Value, decimalDigits, Nothing, Nothing, Nothing)
    End Function

    Public Shared Function FormatMoneyWithoutCurrency(ByVal value As Decimal, ByVal decimalDigits As Integer) As String
        Return FormatMoneyWithoutCurrencyCore(value, decimalDigits, Nothing, Nothing, Nothing)
    End Function

    Public Shared Function FormatMoneyWithoutCurrency(ByVal value As Nullable(Of Decimal), ByVal decimalDigits As Integer, ByVal numberFormat As NumberFormatInfo) As String
        If (Not value.HasValue) Then
            Return String.Empty
        End If
        Return FormatMoneyWithoutCurrencyCore(value.Value, decimalDigits, Nothing, Nothing, numberFormat)
    End Function

    Public Shared Function FormatMoneyWithoutCurrency(ByVal value As Decimal, ByVal decimalDigits As Integer, ByVal numberFormat As NumberFormatInfo) As String
        Return FormatMoneyWithoutCurrencyCore(value, decimalDigits, Nothing, Nothing, numberFormat)
    End Function

	Public Shared Function FormatMoneyWithoutCurrency(ByVal value As Decimal, ByVal decimalDigits As Integer, ByVal groupSeparator As String, ByVal decimalSeparator As String) As String
        Return FormatMoneyWithoutCurrencyCore(value, decimalDigits, groupSeparator, decimalSeparator, Nothing)
	End Function

    ''' <summary>
    ''' IsoCode style blanks the symbol and removes the spaces that would surround it, and no ISO
    ''' code is appended here. The result is the bare number with the base grouping and sign layout,
    ''' e.g. -1234.5 with 2 digits and negative pattern 1 gives "-1,234.50".
    ''' </summary>
    Private Shared Function FormatMoneyWithoutCurrencyCore(ByVal value As Decimal, ByVal decimalDigits As Integer, ByVal groupSeparator As String, ByVal decimalSeparator As String, ByVal numberFormat As NumberFormatInfo) As String
        Dim curNumberFormatInfo As NumberFormatInfo

        curNumberFormatInfo = BuildCurrencyNumberFormat(numberFormat, decimalDigits, String.Empty, CurrencyFormatStyle.IsoCode, groupSeparator, decimalSeparator)
		Return value.ToString("c", curNumberFormatInfo)
	End Function
#End Region

#Region " Public Shared Methods"
	''' <summary>
	''' True for any value the parse accepts, including Nothing and the empty string. The literal
	''' passed ByRef receives the parsed amount in a temporary that is discarded, and the current
	''' culture's separators apply.
	''' </summary>
	Public Shared Function IsMonetary(ByVal value As Object, ByVal currency As CurrencyFormat) As Boolean
		Return TryParseValueToMoney(value, currency, 0.0)
	End Function
#End Region

#Region " Private Methods "
	''' <summary>
	''' Returns how many decimals a money value needs: the position of its last non-zero digit
	''' within the first four places. The result is never below the application culture's
	''' CurrencyDecimalDigits and never above four.
	''' </summary>
	Private Shared Function GetLastSignificantMoneyDecimalDigit(ByVal value As Decimal) As Integer
		Dim i, maxDecimalPrecision As Integer
		Dim fixedPhaseLength As Decimal = 10
		Dim roundedMoney As Decimal
		Dim remainder, total As Decimal
		Dim returnValue As Integer

		Dim minimumDecimalPrecision As Integer = My.Application.Culture.NumberFormat.CurrencyDecimalDigits
		maxDecimalPrecision = 4

		' if we are displaying 4 to 4 digits, return 4
		If minimumDecimalPrecision >= maxDecimalPrecision Then
			Return maxDecimalPrecision
		End If

		' if the minimum is smaller than 0, set it to 0
		If minimumDecimalPrecision < 0 Then
			minimumDecimalPrecision = 0
		End If

		' round money to 4 decimal places
		roundedMoney = Math.Round(value, maxDecimalPrecision, MidpointRounding.AwayFromZero)

		i = 0
		returnValue = 0

		' iterate 4 times looking for a non zero digit after beginning of decimal portion
		total = Math.Truncate(roundedMoney)
		remainder = roundedMoney - total
		' Each pass multiplies the fraction by ten and takes its integer part as the next digit,
		' and the last non-zero position wins, so 3.1020 yields digits 1, 0, 2, 0 and a result of
		' 3. Negative values work too, because Truncate moves toward zero and the test is against
		' zero: -1.05 yields 2.
		Do While i < maxDecimalPrecision
			roundedMoney = remainder * fixedPhaseLength 'shift the decimal one place to the right
			total = Math.Truncate(roundedMoney) 'grab the digit
			remainder = roundedMoney - total 'grab the fractional portion
			i = i + 1 'increment the counter

			' if the digit was not zero then this is a significant digit so set the return value
			If total <> 0 Then
				returnValue = i
			End If
		Loop

		' if the return value is less than the minimum, return the minimum
		If returnValue < minimumDecimalPrecision Then
			returnValue = minimumDecimalPrecision
		End If

		Return returnValue
	End Function

    ''' <summary>
    ''' Always modifies a clone of numberFormat or of the current culture's format, which can be
    ''' read-only, so the caller's object is never changed. A decimalDigits outside 0 to 99 makes
    ''' the CurrencyDecimalDigits setter throw ArgumentOutOfRangeException.
    ''' </summary>
    Private Shared Function BuildCurrencyNumberFormat(ByVal numberFormat As NumberFormatInfo, ByVal decimalDigits As Integer, ByVal currencySymbol As String, ByVal formatStyle As CurrencyFormatStyle, ByVal groupSeparator As String, ByVal decimalSeparator As String) As NumberFormatInfo
        Dim numberFmtInfo As NumberFormatInfo

        If numberFormat Is Nothing Then
            numberFmtInfo = CType(CultureInfo.CurrentCulture.NumberFormat.Clone(), NumberFormatInfo)
        Else
            numberFmtInfo = CType(numberFormat.Clone(), NumberFormatInfo)
        End If

        numberFmtInfo.CurrencyDecimalDigits = decimalDigits

        Select Case formatStyle
            ' With an empty symbol, the spaced patterns would leave a stray space beside the
            ' number, so they are mapped to their unspaced forms.
            Case CurrencyFormatStyle.IsoCode
                numberFmtInfo.CurrencySymbol = String.Empty
                numberFmtInfo.CurrencyPositivePattern = GetCurrencyPositivePatternForEmptySymbol(numberFmtInfo.CurrencyPositivePattern)
                numberFmtInfo.CurrencyNegativePattern = GetCurrencyNegativePatternForEmptySymbol(numberFmtInfo.CurrencyNegativePattern)
            Case CurrencyFormatStyle.CurrencySymbol
                numberFmtInfo.CurrencySymbol = currencySymbol
            ' Any other style value behaves like CurrencySymbol.
            Case Else
                numberFmtInfo.CurrencySymbol = currencySymbol
        End Select
		
		' Nothing keeps the base group separator, but an empty string is applied and removes
		' grouping, so 1234.5 formats as "1234.50".
		If (Not groupSeparator Is Nothing) Then
			numberFmtInfo.CurrencyGroupSeparator = groupSeparator
		End If
		
		' Unlike the group separator, an empty decimal separator is ignored and the base one kept,
		' which also avoids the ArgumentException the setter raises for an empty separator.
		If (Not decimalSeparator Is Nothing AndAlso Len(decimalSeparator) > 0) Then
			numberFmtInfo.CurrencyDecimalSeparator = decimalSeparator
		End If

        Return numberFmtInfo
    End Function

    ''' <summary>
    ''' Maps the two spaced positive patterns to their unspaced forms (2 to 0, 3 to 1). Patterns 0
    ''' and 1, and any code not in the enum, come back unchanged.
    ''' </summary>
    Private Shared Function GetCurrencyPositivePatternForEmptySymbol(ByVal originalCurrencyPositivePattern As Integer) As Integer
        Dim positivePattern As Integer

        positivePattern = originalCurrencyPositivePattern
        If [Enum].IsDefined(GetType(CurrencyPositivePattern), originalCurrencyPositivePattern) Then
            Select Case CType(originalCurrencyPositivePattern, CurrencyPositivePattern)
                Case CurrencyPositivePattern.SymbolSpaceNumber
                    positivePattern = CurrencyPositivePattern.SymbolNumber
                Case CurrencyPositivePattern.NumberSpaceSymbol
                    positivePattern = CurrencyPositivePattern.NumberSymbol
            End Select
        End If

        Return positivePattern
    End Function

    ''' <summary>
    ''' Maps each spaced negative pattern (8 to 15) to the same layout without the space, e.g. 8
    ''' ("-n $") to 5 ("-n$") and 14 ("($ n)") to 0 ("($n)"). Without this, IsoCode output would
    ''' read "-1.00  CAD" with two spaces. Codes 0 to 7, and any code outside the enum, pass through
    ''' unchanged.
    ''' </summary>
    Private Shared Function GetCurrencyNegativePatternForEmptySymbol(ByVal originalCurrencyNegativePattern As Integer) As Integer
        Dim negativePattern As Integer

        negativePattern = originalCurrencyNegativePattern
        If [Enum].IsDefined(GetType(CurrencyNegativePattern), originalCurrencyNegativePattern) Then
            Select Case CType(originalCurrencyNegativePattern, CurrencyNegativePattern)
                Case CurrencyNegativePattern.MinusNumberSpaceSymbol
                    negativePattern = CurrencyNegativePattern.MinusNumberSymbol
                Case CurrencyNegativePattern.MinusSymbolSpaceNumber
                    negativePattern = CurrencyNegativePattern.MinusSymbolNumber
                Case CurrencyNegativePattern.NumberSpaceSymbolMinus
                    negativePattern = CurrencyNegativePattern.NumberSymbolMinus
                Case CurrencyNegativePattern.SymbolSpaceNumberMinus
                    negativePattern = CurrencyNegativePattern.SymbolNumberMinus
                Case CurrencyNegativePattern.SymbolSpaceMinusNumber
                    negativePattern = CurrencyNegativePattern.SymbolMinusNumber
                Case CurrencyNegativePattern.NumberMinusSpaceSymbol
                    negativePattern = CurrencyNegativePattern.NumberMinusSymbol
                Case CurrencyNegativePattern.ParenthesesSymbolSpaceNumber
                    negativePattern = CurrencyNegativePattern.ParenthesesSymbolNumber
                Case CurrencyNegativePattern.ParenthesesNumberSpaceSymbol
                    negativePattern = CurrencyNegativePattern.ParenthesesNumberSymbol
            End Select
        End If
        Return negativePattern
    End Function
#End Region

End Class

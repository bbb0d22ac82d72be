Imports System.Globalization
Imports System.IO
Imports System.Text
Imports System.Threading
Imports System.Xml
Imports Eltelix.DorveTec
Imports Xunit

''' <summary>
''' Jobs of part 010 (Eltelix.DorveTec). Every test runs under en-US, so that date order,
''' separators and names do not depend on the machine.
''' </summary>
Public Class Part010Tests
    Implements IDisposable

    ''' <summary>
    ''' Field initializers run before the constructor body, so these capture the thread's cultures
    ''' before they are replaced. xUnit builds a new instance for each test, so each test restores
    ''' its own saved values.
    ''' </summary>
    Private ReadOnly _savedCulture As CultureInfo = Thread.CurrentThread.CurrentCulture
    Private ReadOnly _savedUICulture As CultureInfo = Thread.CurrentThread.CurrentUICulture

    ''' <summary>
    ''' With en-US forced, inputs such as 3/1984 and outputs such as 1,234.50 read the same on any
    ''' machine.
    ''' </summary>
    Public Sub New()
        Thread.CurrentThread.CurrentCulture = New CultureInfo("en-US")
        Thread.CurrentThread.CurrentUICulture = New CultureInfo("en-US")
    End Sub

    ''' <summary>
    ''' xUnit calls Dispose after each test. Tests that switch to th-TH, ar-SA or hu-HU rely on it
    ''' so that their culture does not carry over to later tests on the same thread.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Thread.CurrentThread.CurrentCulture = _savedCulture
        Thread.CurrentThread.CurrentUICulture = _savedUICulture
    End Sub

    <Fact>
    Public Sub CsvWrittenByCsvDataWriterIsReadBackByCsvDataReader()
        Dim table As New DataTable()
        table.Columns.Add("Name", GetType(String))
        table.Columns.Add("Born", GetType(String))
        ' The first value holds a comma and embedded quotes, so the writer must quote and escape
        ' it. The second is a storage-format fuzzy date for March 1984 with no day.
        table.Rows.Add("Smith, ""Jo""", "19840300")

        Dim options As New TextFormatOptions()
        ' With this option a FuzzyDate field is written as 1984-03 instead of its storage form, as
        ' the read-back below shows.
        options.FuzzyDateFormat = "yyyy-MM"
        Dim writer As New CsvDataWriter(options)
        Dim sw As New StringWriter()
        ' The field infos pick the columns and their kinds. Only because Born is marked FuzzyDate
        ' does the format above apply to it.
        writer.WriteFile(sw, table.CreateDataReader(), {New CsvDataWriterFieldInfo("Name"), New CsvDataWriterFieldInfo("Born", CsvDataWriterFieldType.FuzzyDate)})

        ' The reader takes the first line as column names, so GetName(1) returns Born.
        Using reader As New CsvDataReader(New MemoryStream(Encoding.UTF8.GetBytes(sw.ToString())))
            Assert.Equal("Born", reader.GetName(1))
            Assert.True(reader.Read())
            Assert.Equal("Smith, ""Jo""", reader.GetString(0))
            Assert.Equal("1984-03", reader.GetString(1))
            ' Exactly one data row follows the header.
            Assert.False(reader.Read())
        End Using
    End Sub

    <Fact>
    Public Sub CsvDataReaderLimitsQuotedFieldsLikePlainOnes()
        ' A quoted field of 99,999 characters is read in full. The same field with one more 'a'
        ' inside the quotes (100,000 characters) is refused below.
        Dim longest As New String("a"c, 99999)
        Using reader As New CsvDataReader(New MemoryStream(Encoding.UTF8.GetBytes("A" & vbCrLf & """" & longest & """")))
            Assert.True(reader.Read())
            Assert.Equal(longest, reader.GetString(0))
        End Using
        ' The over-long field is refused with ApplicationException while the reader is still being
        ' constructed, before any Read.
        Assert.Throws(Of ApplicationException)(Function() New CsvDataReader(New MemoryStream(Encoding.UTF8.GetBytes("A" & vbCrLf & """" & longest & "a"""))))
    End Sub

    <Fact>
    Public Sub CsvDataReaderReadsRowsOfOtherWidthsBesideAnExtraColumn()
        ' Under a two-field header come rows of 2, 1 and 4 fields.
        Using reader As New CsvDataReader(New MemoryStream(Encoding.UTF8.GetBytes("A,B" & vbCrLf & "1,2" & vbCrLf & "3" & vbCrLf & "4,5,6,7")), True, True)
            reader.AddExtraColumn(New DataColumn("Src") With {.DefaultValue = "x"})
            Assert.True(reader.Read())
            Assert.True(reader.Read())
            ' On the one-field row, index 1 gives x, the extra column's default.
            Assert.Equal("x", reader.GetValue(1))

            ' values(2) declares three elements (indices 0 to 2), so GetValues fills and reports
            ' only three, although this row holds four fields.
            Dim values(2) As Object
            Assert.True(reader.Read())
            Assert.Equal(3, reader.GetValues(values))
            Assert.Equal(New Object() {"4", "5", "6"}, values)
            ' The fourth field can still be reached by index, past the end of the array.
            Assert.Equal("7", reader.GetValue(3))
        End Using
    End Sub

    <Fact>
    Public Sub CsvDataWriterClosesReaderAndWriterWhenARowFails()
        Dim table As New DataTable()
        table.Columns.Add("Name", GetType(String))
        table.Rows.Add("a")
        Dim rdr As DataTableReader = table.CreateDataReader()
        Dim sw As New StringWriter()
        Dim writer As New CsvDataWriter()
        ' Missing names no column of the reader, so writing the row throws
        ' ArgumentOutOfRangeException.
        Assert.Throws(Of ArgumentOutOfRangeException)(Sub() writer.WriteFile(sw, rdr, {New CsvDataWriterFieldInfo("Name"), New CsvDataWriterFieldInfo("Missing")}))
        ' Even when a row fails, WriteFile closes the reader it was given.
        Assert.True(rdr.IsClosed)
        ' WriteFile also closes the writer: writing to the StringWriter afterwards throws
        ' ObjectDisposedException.
        Assert.Throws(Of ObjectDisposedException)(Sub() sw.Write("b"))
    End Sub

    <Fact>
    Public Sub XmlDataWriterWritesRowsAndLeavesNullsOut()
        Dim table As New DataTable()
        table.Columns.Add("Id", GetType(Integer))
        table.Columns.Add("Name", GetType(String))
        table.Rows.Add(1, "a")
        table.Rows.Add(2, DBNull.Value)

        Dim sb As New StringBuilder()
        Using xw As XmlWriter = XmlWriter.Create(sb, New XmlWriterSettings() With {.OmitXmlDeclaration = True})
            ' Fields are written as attributes of each row element rather than as child elements.
            Dim writer As New XmlDataWriter() With {.UseAttributesForFields = True}
            writer.WriteData(xw, table.CreateDataReader(), "rows")
        End Using

        ' The DBNull in row 2 produces no Name attribute at all, not an empty one. Each record
        ' becomes a row element under the rows root.
        Assert.Equal("<rows><row Id=""1"" Name=""a"" /><row Id=""2"" /></rows>", sb.ToString())
    End Sub

    <Fact>
    Public Sub FuzzyDateParsesFormatsAndRefusesBadInput()
        Dim fd As FuzzyDate = FuzzyDate.Parse("3/1984")
        Assert.Equal(New FuzzyDate(1984, 3), fd)
        Assert.Equal("3/1984", fd.ToString())
        ' Storage form is yyyyMMdd, with 00 for the missing day: 1984, 03, 00.
        Assert.Equal("19840300", fd.ToStorageString())
        Assert.Equal(fd, FuzzyDate.Parse("19840300", FuzzyDateStyle.StorageFormat))
        Assert.Equal(New FuzzyDate(1984, 3, 14), FuzzyDate.ParseExact("14 March 1984", "d MMMM yyyy"))
        ' Year 0 means no year. The weekday part (dddd) cannot be known, so the brackets stay
        ' empty, while MMMM d still gives March 14.
        Assert.Equal("[] March 14", New FuzzyDate(0, 3, 14).ToString("[dddd] MMMM d"))

        ' Under en-US the first part is the month, and 13 is out of range, so the parse fails with
        ' this exact message.
        Dim ex As FormatException = Assert.Throws(Of FormatException)(Function() FuzzyDate.Parse("13/45/1984"))
        Assert.Equal("'13/45/1984' is not a valid fuzzy date.", ex.Message)
    End Sub

    <Fact>
    Public Sub FuzzyDateReadsGregorianDatesUnderTheThaiCalendar()
        ' th-TH uses the Thai Buddhist calendar by default, whose years differ from Gregorian
        ' ones. Storage strings still hold Gregorian years, so 29 February 2000 stays 20000229.
        Thread.CurrentThread.CurrentCulture = New CultureInfo("th-TH")
        Assert.Equal("20000229", New FuzzyDate(2000, 2, 29).ToStorageString())
        Assert.Equal(New FuzzyDate(1984, 3), FuzzyDate.Parse("19840300", FuzzyDateStyle.StorageFormat))
        ' With the third argument True, 00000300 parses as March with neither year nor day.
        Assert.Equal(New FuzzyDate(0, 3, 0), FuzzyDate.Parse("00000300", FuzzyDateStyle.StorageFormat, True))
    End Sub

    <Fact>
    Public Sub DateHelpersStartUnderACalendarWithOtherYears()
        ' Read before the switch: MonthDay keeps a helper made under the culture of its first use.
        Dim noMonthDay As MonthDay = MonthDay.Empty
        ' ar-SA's default calendar also numbers years differently. Empty input must still give the
        ' Empty values, and the validator must accept the storage string that has no year.
        Thread.CurrentThread.CurrentCulture = New CultureInfo("ar-SA")
        Assert.Equal(FuzzyDate.Empty, FuzzyDate.Parse(""))
        Assert.Equal(noMonthDay, MonthDay.Parse(""))
        Assert.True(ValueValidator.IsValidFuzzyDate("00000300", True))
    End Sub

    <Fact>
    Public Sub DateValuesWorkWhereTheDateSeparatorHasTwoCharacters()
        ' Read before the switch: MonthDay keeps a helper made under the culture of its first use.
        Dim noMonthDay As MonthDay = MonthDay.Empty
        ' hu-HU's date separator is two characters long, a dot and a space, and formatting keeps
        ' both, as in 1984. 03. 14.
        Thread.CurrentThread.CurrentCulture = New CultureInfo("hu-HU")
        Assert.Equal("1984. 03. 14", New FuzzyDate(1984, 3, 14).ToString())
        ' MonthDay.Empty was read under en-US; parsing empty input under hu-HU must give an equal
        ' value.
        Assert.Equal(noMonthDay, MonthDay.Parse(""))
    End Sub

    <Fact>
    Public Sub MonthDayParsesFormatsAndRefusesBadInput()
        Dim md As MonthDay = MonthDay.Parse("3/14")
        Assert.Equal(New MonthDay(3, 14), md)
        Assert.Equal("3/14", md.ToString())
        ' Storage form is MMdd: four digits, 03 and 14.
        Assert.Equal("0314", md.ToStorageString())
        Assert.Equal(md, MonthDay.Parse("0314", MonthDayStyle.StorageFormat))
        Assert.Equal(md, MonthDay.ParseExact("Mar 14", "MMM d"))

        ' February has no 30th, so the parse fails even though 2 and 30 are each in range on their
        ' own.
        Dim ex As FormatException = Assert.Throws(Of FormatException)(Function() MonthDay.Parse("2/30"))
        Assert.Equal("'2/30' is not a valid month and day.", ex.Message)
    End Sub

    <Fact>
    Public Sub HourMinuteParsesFormatsAndRefusesBadInput()
        ' The 12-hour form with PM becomes 13:05.
        Dim hm As HourMinute = HourMinute.Parse("1:05 PM")
        Assert.Equal(New HourMinute(13, 5), hm)
        Assert.Equal("13:05", hm.ToString("HH:mm"))
        Assert.Equal("1305", hm.ToStorageString())
        ' Four digits with no separator are read as HHmm.
        Assert.Equal(New HourMinute(9, 5), HourMinute.Parse("0905"))
        Assert.Equal(HourMinute.Empty, HourMinute.Parse(""))
        Dim cleared As New HourMinute(10, 0)
        ' Clearing HasValue makes the 10:00 inside irrelevant to ordering. The valueless one sorts
        ' before 9:00 even though 10:00 would sort after it.
        cleared.HasValue = False
        Assert.Equal(-1, HourMinute.Compare(cleared, New HourMinute(9, 0)))

        Dim ex As FormatException = Assert.Throws(Of FormatException)(Function() HourMinute.Parse("25:00"))
        Assert.Equal("'25:00' is not a valid hour and minute.", ex.Message)
    End Sub

    <Fact>
    Public Sub YearValueParsesFormatsAndRefusesBadInput()
        Assert.Equal("1984", YearValue.Parse("1984").ToString())
        ' The two-digit year 84 is widened to 1984.
        Assert.Equal(1984, YearValue.Parse("84").Value)

        ' 1700 is refused, so the accepted range begins above it.
        Dim ex As FormatException = Assert.Throws(Of FormatException)(Function() YearValue.Parse("1700"))
        Assert.Equal("'1700' is not a valid year.", ex.Message)
        Dim year As YearValue
        ' TryParse reports a negative year by returning False rather than throwing.
        Assert.False(YearValue.TryParse("-5", year))
    End Sub

    ''' <summary>
    ''' Each date value is followed by a plain string. If reading a date's element consumed too much
    ''' or too little, the member after it would come back wrong.
    ''' </summary>
    Public Class DateValuesHolder
        Public Born As FuzzyDate
        Public A As String
        Public Birthday As MonthDay
        Public B As String
        Public Opens As HourMinute
        Public C As String
        Public Year As YearValue
        Public D As String
    End Class

    <Fact>
    Public Sub DateValuesXmlRoundTripKeepsTheMembersThatFollow()
        Dim holder As New DateValuesHolder() With {.Born = New FuzzyDate(1971, 4), .A = "a", .Birthday = New MonthDay(3, 14), .B = "b", .Opens = New HourMinute(13, 5), .C = "c", .Year = YearValue.Parse("1984"), .D = "d"}
        ' XmlSerializer writes the public fields in declaration order. Each date type's own XML
        ' handling must read exactly its element and no more.
        Dim serializer As New Serialization.XmlSerializer(GetType(DateValuesHolder))
        Dim sw As New StringWriter()
        serializer.Serialize(sw, holder)

        Dim back As DateValuesHolder = CType(serializer.Deserialize(New StringReader(sw.ToString())), DateValuesHolder)
        ' Every string after a date comes back intact, so no date value swallowed the element that
        ' follows it.
        Assert.Equal({"19710400", "a", "0314", "b", "1305", "c", "1984", "d"}, {back.Born.ToStorageString(), back.A, back.Birthday.ToStorageString(), back.B, back.Opens.ToStorageString(), back.C, back.Year.ToString(), back.D})

        ' A year-less month and day reads back too.
        holder.Born = New FuzzyDate(0, 12, 25)
        ' 00001225 is year 0000, month 12, day 25. The missing year must survive the round trip as
        ' zero.
        sw = New StringWriter()
        serializer.Serialize(sw, holder)
        back = CType(serializer.Deserialize(New StringReader(sw.ToString())), DateValuesHolder)
        Assert.Equal("00001225", back.Born.ToStorageString())
    End Sub

    <Fact>
    Public Sub PhoneFormatHelperAppliesMaskAndKeepsExtension()
        ' Format1 puts ten digits into the (xxx) xxx-xxxx mask whatever separators the input used,
        ' and keeps the x12 extension after it.
        Assert.Equal("(555) 123-4567 x12", PhoneFormatHelper.FormatPhoneNumber("555.123.4567 x12", PhoneFormatCode.Format1))
        ' Seven digits take the shorter xxx-xxxx form when no format code is given.
        Assert.Equal("555-1234", New PhoneFormatHelper().FormatPhoneNumber("5551234"))
    End Sub

    <Fact>
    Public Sub CurrencyFormatFormatsAndParsesMoney()
        ' The invariant number format fixes a comma as the group separator and a point as the
        ' decimal separator.
        Dim invariant As NumberFormatInfo = CultureInfo.InvariantCulture.NumberFormat
        Dim usd As New CurrencyFormat("USD", 2, "$", CurrencyFormatStyle.CurrencySymbol)
        ' Precision and symbol match the USD format. The style alone moves the display from a
        ' leading symbol to the ISO code after the number.
        Dim cad As New CurrencyFormat("CAD", 2, "$", CurrencyFormatStyle.IsoCode)

        ' A negative amount is shown in parentheses, and parsing turns the parentheses back into a
        ' minus sign.
        Assert.Equal("($1,234.50)", CurrencyFormat.FormatMoney(-1234.5D, usd, invariant))
        Assert.Equal(-1234.5D, CurrencyFormat.ParseValueToMoney("($1,234.50)", usd, invariant))
        Assert.Equal("1,234.50 CAD", CurrencyFormat.FormatMoney(1234.5D, cad, invariant))
        Assert.Equal(1234.5D, CurrencyFormat.ParseValueToMoney("1,234.50 CAD", cad, invariant))

        ' Unreadable text raises InvalidCastException rather than FormatException.
        Dim ex As InvalidCastException = Assert.Throws(Of InvalidCastException)(Function() CurrencyFormat.ParseValueToMoney("abc", usd, invariant))
        Assert.Equal("'abc' is not a valid amount of money.", ex.Message)
    End Sub

    <Fact>
    Public Sub CurrencyMathRoundsAndConverts()
        ' 2.345 is exactly halfway. Rounding away from zero gives 2.35; rounding to even gives
        ' 2.34, because 4 is even.
        Assert.Equal(2.35D, CurrencyMath.RoundCurrency(2.345D, 2, CurrencyRoundingType.HalfRoundsAwayFromZero))
        Assert.Equal(2.34D, CurrencyMath.RoundCurrency(2.345D, 2, CurrencyRoundingType.HalfRoundsToNearestEvenNumber))
        ' The last kept digit moves to the nearest multiple of 5: 1.23 becomes 1.25.
        Assert.Equal(1.25D, CurrencyMath.RoundCurrency(1.23D, 2, CurrencyRoundingType.Round1DigitToNearestMultipleOf5))
        ' 10 × 1.2345 = 12.345, which rounds half away from zero to 12.35.
        Assert.Equal(12.35D, CurrencyMath.ConvertCurrency(10D, 1.2345D, 2, CurrencyRoundingType.HalfRoundsAwayFromZero))
        ' The amounts are added before rounding: 0.004 + 0.004 = 0.008, which rounds to 0.01.
        ' Rounding each amount first would give 0.00.
        Assert.Equal(0.01D, CurrencyMath.SumCurrencies({0.004D, 0.004D}, {1D, 1D}, 2, CurrencyRoundingType.HalfRoundsAwayFromZero))

        ' The amounts and rates must pair one to one; 2 amounts against 1 rate is refused with
        ' this message.
        Dim ex As ArgumentException = Assert.Throws(Of ArgumentException)(Function() CurrencyMath.SumCurrencies({1D, 2D}, {1D}, 2, CurrencyRoundingType.HalfRoundsAwayFromZero))
        Assert.Equal("There are 2 amounts but 1 rates; each amount needs one rate.", ex.Message)
    End Sub

    <Fact>
    Public Sub DataSetCompressionRoundTrips()
        Dim ds As New DataSet("Gifts")
        Dim table As DataTable = ds.Tables.Add("Gift")
        table.Columns.Add("Id", GetType(Integer))
        table.Columns.Add("Amount", GetType(Decimal))
        table.Rows.Add(7, 12.5D)

        Dim back As DataSet = DataSetCompression.DecompressDataSet(DataSetCompression.CompressDataSet(ds))

        ' The Decimal column type comes back too, so the schema travels with the data, not only
        ' the values.
        Assert.Equal(GetType(Decimal), back.Tables("Gift").Columns("Amount").DataType)
        Assert.Equal(7, back.Tables("Gift").Rows(0)("Id"))
        Assert.Equal(12.5D, back.Tables("Gift").Rows(0)("Amount"))
    End Sub

    <Fact>
    Public Sub FuzzyStringMatcherFindsNearNames()
        ' Two swapped letters still count as similar.
        Assert.True(FuzzyStringMatcher.StringsAreSimilar("teh", "the"))
        ' Matching ignores case, the exact match comes first, and the unrelated fourth name is
        ' left out.
        Assert.Equal({"Jonson", "Johnson", "Jonsen"}, FuzzyStringMatcher.FindSortedMatches("jonson", {"Johnson", "Jonson", "Smith", "Jonsen"}))
    End Sub

    <Fact>
    Public Sub DataListUtilityConvertsStoredStrings()
        ' Stored strings use the same forms as ToStorageString: yyyyMMdd, MMdd and HHmm.
        Assert.Equal(New FuzzyDate(1984, 3), DataListUtility.DataListStringValueToFuzzyDate("19840300"))
        Assert.Equal(New MonthDay(3, 14), DataListUtility.DataListStringValueToMonthDay("0314"))
        ' Swapping the leading '0' for ChrW(&H660) yields MonthDay.Empty instead of 3/14, so that
        ' character is not read as '0'.
        Assert.Equal(MonthDay.Empty, DataListUtility.DataListStringValueToMonthDay(ChrW(&H660) & "314"))
        Assert.Equal(New HourMinute(13, 5), DataListUtility.DataListStringValueToHourMinute("1305"))
        ' Dates are read from the sortable yyyy-MM-ddTHH:mm:ss form.
        Assert.Equal(New Date(2020, 1, 2, 3, 4, 5), DataListUtility.DataListStringValueToDate("2020-01-02T03:04:05").Value)
        Assert.True(DataListUtility.DataListStringValueToBool("yes"))
        ' The text True converts to -1, the Visual Basic integer value of True.
        Assert.Equal(-1, DataListUtility.DataListStringValueToInt("True"))
    End Sub

End Class

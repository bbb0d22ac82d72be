Imports System
Imports System.Data
''' <summary>
''' Meta data about a specific field to be output by the CsvDataWriter
''' </summary>
''' <remarks></remarks>
<Serializable()> _
Public NotInheritable Class CsvDataWriterFieldInfo

    ''' <summary>
    ''' Heading text to use for the field
    ''' </summary>
    ''' <remarks></remarks>
    Private _headerText As String
    ''' <summary>
    ''' A Nothing header is written as an empty quoted heading.
    ''' </summary>
    Public Property HeaderText() As String
        Get
            Return _headerText
        End Get
        Set(ByVal value As String)
            _headerText = value
        End Set
    End Property

    ''' <summary>
    ''' Type of field this UDT holds data about
    ''' </summary>
    ''' <remarks>Used to determine how to convert it for output</remarks>
    Private _udtType As CsvDataWriterFieldType
    Public Property UdtType() As CsvDataWriterFieldType
        Get
            Return _udtType
        End Get
        Set(ByVal value As CsvDataWriterFieldType)
            _udtType = value
        End Set
    End Property

    ''' <summary>
    ''' CurrencyID for a multicurrency field.
    ''' </summary>
    ''' <remarks></remarks>
    Private _currencyIdFieldIndex As Integer = -1
    ''' <summary>
    ''' The default of -1 means there is no currency id column. Otherwise it must be a column index
    ''' in the same reader, read on every row.
    ''' </summary>
    Public Property CurrencyIdFieldIndex() As Integer
        Get
            Return _currencyIdFieldIndex
        End Get
        Set(ByVal value As Integer)
            _currencyIdFieldIndex = value
        End Set
    End Property

    ''' <summary>
    ''' Create and array of fields using the names from the fields in a data reader
    ''' </summary>
    ''' <param name="rdr">IDataRecord to create the field info for</param>
    ''' <returns>Array of field info based on an IDataRecord</returns>
    ''' <remarks></remarks>
    Public Shared Function CreateArrayFromReader(ByVal rdr As IDataRecord) As CsvDataWriterFieldInfo()
        If rdr Is Nothing Then
            Throw New ArgumentNullException("rdr")
        End If

        Dim result As CsvDataWriterFieldInfo()
        ' A reader with no fields gives an empty array, and the header row is then an empty line.
        ReDim result(rdr.FieldCount - 1)

        For i As Integer = 0 To rdr.FieldCount - 1
            ' The header is the reader's column name.
            result(i) = New CsvDataWriterFieldInfo(rdr.GetName(i))
            ' Only the exact type name "money", in any case, is detected. Other numeric types keep
            ' the default type and are written from ToString.
            If String.Equals(rdr.GetDataTypeName(i), "money", StringComparison.OrdinalIgnoreCase) Then
                result(i).UdtType = CsvDataWriterFieldType.Money
            End If
        Next
        Return result
    End Function

    ''' <summary>
    ''' Create a new instance of the CsvDataWriterFieldinfo class
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Create a new instance of the CsvDataWriterFieldinfo class
    ''' </summary>
    ''' <param name="headerText">Set the header text</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal headerText As String)
        _headerText = headerText
    End Sub

    ''' <summary>
    ''' Create a new instance of the CsvDataWriterFieldinfo class
    ''' </summary>
    ''' <param name="headerText">Set the header text</param>
    ''' <param name="udtType">Set the UDT Type</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal headerText As String, ByVal udtType As CsvDataWriterFieldType)
        _headerText = headerText
        _udtType = udtType
    End Sub

    ''' <summary>
    ''' Create a new instance of the CsvDataWriterFieldinfo class
    ''' </summary>
    ''' <param name="value">Initial field information</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal value As ExportDataWriterFieldInfo)
        ' Nothing leaves every default, including currency index -1.
        If value IsNot Nothing Then
            _headerText = value.HeaderText
            Select Case value.UdtType
                Case ExportDataWriterFieldType.FuzzyDate
                    _udtType = CsvDataWriterFieldType.FuzzyDate
                Case ExportDataWriterFieldType.MonthDay
                    _udtType = CsvDataWriterFieldType.MonthDay
                Case ExportDataWriterFieldType.Money
                    _udtType = CsvDataWriterFieldType.Money
                Case ExportDataWriterFieldType.HourMinute
                    _udtType = CsvDataWriterFieldType.HourMinute
                Case ExportDataWriterFieldType.YearValue
                    _udtType = CsvDataWriterFieldType.YearValue
                Case ExportDataWriterFieldType.Time
                    _udtType = CsvDataWriterFieldType.Time
                ' Unmapped types become Auto, which formats by the value's runtime type.
                Case Else
                    _udtType = CsvDataWriterFieldType.Auto
            End Select
            ' The index is copied as is and must match the reader passed to WriteFile.
            _currencyIdFieldIndex = value.CurrencyIdFieldIndex
        End If
    End Sub
End Class

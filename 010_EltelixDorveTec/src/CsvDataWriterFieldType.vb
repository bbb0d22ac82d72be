''' <summary>
''' Seven field kinds, 0 to 6, with Auto as the zero default; ExportDataWriterFieldType repeats
''' these numbers and adds Numeric.
''' </summary>
Public Enum CsvDataWriterFieldType
    Auto = 0
    FuzzyDate = 1
    MonthDay = 2
    Money = 3
    HourMinute = 4
    YearValue = 5
    Time = 6
End Enum 'CsvDataWriterFieldType

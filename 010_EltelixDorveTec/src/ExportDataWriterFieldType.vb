''' <summary>
''' Eight field kinds, 0 to 7; 0 to 6 match CsvDataWriterFieldType, and Numeric (7) is the extra
''' kind.
''' </summary>
Public Enum ExportDataWriterFieldType
    Auto = 0
    FuzzyDate = 1
    MonthDay = 2
    Money = 3
    HourMinute = 4
    YearValue = 5
    Time = 6
    Numeric = 7
End Enum 'ExportDataWriterFieldType

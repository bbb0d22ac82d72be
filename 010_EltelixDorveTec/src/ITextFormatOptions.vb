''' <summary>
''' Provides configuration options for how values should be formatted as text.
''' </summary>
Public Interface ITextFormatOptions
    ''' <summary>
    ''' Unlike ICurrencyFormatOptions, these members hold plain values with no display-setting
    ''' codes to select a mode.
    ''' </summary>
    Property CurrencySymbol() As String
    Property CurrencyGroupSeparator() As String
    Property CurrencyDecimalSeparator() As String
    Property CurrencyDecimalDigits() As Integer
    Property DateFormat() As String
    Property FuzzyDateFormat() As String
    Property MonthDayFormat() As String
    Property HourMinuteFormat() As String
    Property TimeFormat() As String
End Interface 'ITextFormatOptions

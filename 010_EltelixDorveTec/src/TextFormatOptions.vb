' Holds a set of currency, date and time format settings as read-write properties with no
' validation, so any value, including Nothing, is stored as given. The currency and date defaults
' are copied from the current culture when an instance is created, while the time and month-day
' defaults are fixed patterns.
Imports System.Globalization

<Serializable()> _
Public NotInheritable Class TextFormatOptions
    Implements ITextFormatOptions

    ''' <summary>
    ''' Field initializers run for each instance, so every object takes the current culture's values
    ''' at the moment it is constructed and keeps them if the culture later changes.
    ''' </summary>
    Private _currencySymbol As String = NumberFormatInfo.CurrentInfo.CurrencySymbol
    Private _currencyGroupSeparator As String = NumberFormatInfo.CurrentInfo.CurrencyGroupSeparator
    Private _currencyDecimalSeparator As String = NumberFormatInfo.CurrentInfo.CurrencyDecimalSeparator
    Private _currencyDecimalDigits As Integer = NumberFormatInfo.CurrentInfo.CurrencyDecimalDigits
    Private _dateFormat As String = DateTimeFormatInfo.CurrentInfo.ShortDatePattern
    ''' <summary>
    ''' Starts equal to the date pattern but is stored separately, so the two can be set
    ''' independently.
    ''' </summary>
    Private _fuzzyDateFormat As String = DateTimeFormatInfo.CurrentInfo.ShortDatePattern
    ''' <summary>
    ''' Uses a 12-hour clock, shows the hour without a leading zero, and adds the AM/PM designator.
    ''' </summary>
    Private _hourMinuteFormat As String = "h:mm tt"
    ''' <summary>
    ''' Uppercase F digits drop trailing zeros of the fraction, so with an English culture
    ''' 13:05:30.25 shows as 1:05:30.25 PM.
    ''' </summary>
    Private _timeFormat As String = "h:mm:ss.FFFFFFF tt"
    ''' <summary>
    ''' In .NET custom formats, the / is replaced by the culture's date separator when formatting.
    ''' </summary>
    Private _monthDayFormat As String = "MM/dd"

    Public Property CurrencySymbol() As String Implements ITextFormatOptions.CurrencySymbol
        Get
            Return _currencySymbol
        End Get
        Set(ByVal value As String)
            _currencySymbol = value
        End Set
    End Property

    Public Property CurrencyGroupSeparator() As String Implements ITextFormatOptions.CurrencyGroupSeparator
        Get
            Return _currencyGroupSeparator
        End Get
        Set(ByVal value As String)
            _currencyGroupSeparator = value
        End Set
    End Property

    Public Property CurrencyDecimalSeparator() As String Implements ITextFormatOptions.CurrencyDecimalSeparator
        Get
            Return _currencyDecimalSeparator
        End Get
        Set(ByVal value As String)
            _currencyDecimalSeparator = value
        End Set
    End Property

    Public Property CurrencyDecimalDigits() As Integer Implements ITextFormatOptions.CurrencyDecimalDigits
        Get
            Return _currencyDecimalDigits
        End Get
        Set(ByVal value As Integer)
            _currencyDecimalDigits = value
        End Set
    End Property

    Public Property DateFormat() As String Implements ITextFormatOptions.DateFormat
        Get
            Return _dateFormat
        End Get
        Set(ByVal value As String)
            _dateFormat = value
        End Set
    End Property

    Public Property FuzzyDateFormat() As String Implements ITextFormatOptions.FuzzyDateFormat
        Get
            Return _fuzzyDateFormat
        End Get
        Set(ByVal value As String)
            _fuzzyDateFormat = value
        End Set
    End Property

    Public Property HourMinuteFormat() As String Implements ITextFormatOptions.HourMinuteFormat
        Get
            Return _hourMinuteFormat
        End Get
        Set(ByVal value As String)
            _hourMinuteFormat = value
        End Set
    End Property

    Public Property TimeFormat() As String Implements ITextFormatOptions.TimeFormat
        Get
            Return _timeFormat
        End Get
        Set(ByVal value As String)
            _timeFormat = value
        End Set
    End Property
    Public Property MonthDayFormat() As String Implements ITextFormatOptions.MonthDayFormat
        Get
            Return _monthDayFormat
        End Get
        Set(ByVal value As String)
            _monthDayFormat = value
        End Set
    End Property
End Class

''' <summary>
''' Provides configuration options for how money should be formatted as a string.
''' </summary>
Public Interface ICurrencyFormatOptions

    ''' <summary>
    ''' Gets or sets the option governing whether and how the currency code should appear
    ''' when the currency value is formatted as a string.
    ''' </summary>
    Property CurrencySymbolDisplaySettingCode() As CurrencySymbolDisplaySettingCode

    ''' <summary>
    ''' Gets or sets the option governing whether the digit separator should be displayed,
    ''' and what the separator should be if displayed.
    ''' </summary>
    Property CurrencyGroupSeparatorDisplaySettingCode() As CurrencyGroupSeparatorDisplaySettingCode

    ''' <summary>
    ''' Gets or sets the user-defined digit separator used in the currency value when
    ''' CurrencyGroupSeparatorDisplaySettingCode is set to Custom (2).
    ''' </summary>
    Property CurrencyGroupSeparator() As String

    ''' <summary>
    ''' Gets or sets the option governing whether the decimal symbol separator should be displayed,
    ''' and what the separator should be if displayed.
    ''' </summary>
    Property CurrencyDecimalSeparatorDisplaySettingCode() As CurrencyDecimalSeparatorDisplaySettingCode

    ''' <summary>
    ''' Gets or sets the user-defined decimal symbol separator used in the currency value when
    ''' CurrencyDecimalSeparatorDisplaySettingCode is set to Custom (2).
    ''' </summary>
    Property CurrencyDecimalSeparator() As String

    ''' <summary>
    ''' Gets or sets the option governing whether the fractional portion of the currency value
    ''' should be displayed, and what the digit precision is if displayed.
    ''' </summary>
    Property CurrencyDecimalDigitsDisplaySettingCode() As CurrencyDecimalDigitsDisplaySettingCode

    ''' <summary>
    ''' Gets or sets the user-defined decimal digit precision used in the currency value when
    ''' CurrencyDecimalDigitsDisplaySettingCode is set to Custom (1).
    ''' </summary>
    Property CurrencyDecimalDigits() As Integer
End Interface 'ICurrencyFormatOptions

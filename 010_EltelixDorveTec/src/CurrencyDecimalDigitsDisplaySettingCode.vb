''' <summary>
''' Two choices, 0 and 1; per ICurrencyFormatOptions, Custom (1) makes its CurrencyDecimalDigits
''' value apply.
''' </summary>
Public Enum CurrencyDecimalDigitsDisplaySettingCode
    CurrencySetting = 0
    Custom = 1
End Enum 'CurrencyDecimalDigitsDisplaySettingCode

''' <summary>
''' Three choices, 0 to 2; per ICurrencyFormatOptions, Custom (2) makes its CurrencyDecimalSeparator
''' string apply.
''' </summary>
Public Enum CurrencyDecimalSeparatorDisplaySettingCode
    SystemSetting = 0
    Space = 1
    Custom = 2
End Enum 'CurrencyDecimalSeparatorDisplaySettingCode

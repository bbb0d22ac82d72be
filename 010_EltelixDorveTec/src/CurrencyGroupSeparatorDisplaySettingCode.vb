''' <summary>
''' Four choices, 0 to 3; per ICurrencyFormatOptions, Custom (2) makes its CurrencyGroupSeparator
''' string apply.
''' </summary>
Public Enum CurrencyGroupSeparatorDisplaySettingCode
    SystemSetting = 0
    Space = 1
    Custom = 2
    None = 3
End Enum 'CurrencyGroupSeparatorDisplaySettingCode

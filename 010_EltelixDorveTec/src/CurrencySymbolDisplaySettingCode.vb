''' <summary>
''' Four choices, 0 to 3, held by ICurrencyFormatOptions.CurrencySymbolDisplaySettingCode, with
''' CurrencySetting as the zero default.
''' </summary>
Public Enum CurrencySymbolDisplaySettingCode
    CurrencySetting = 0
    IsoCode = 1
    Symbol = 2
    None = 3
End Enum 'CurrencySymbolDisplaySettingCode

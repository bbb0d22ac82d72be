''' <summary>
''' Two styles, 0 and 1, with IsoCode as the zero default.
''' </summary>
Public Enum CurrencyFormatStyle
    IsoCode = 0
    CurrencySymbol = 1
End Enum 'CurrencyFormatStyle

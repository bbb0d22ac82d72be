''' <summary>
''' Four rounding choices, 0 to 3, with HalfRoundsAwayFromZero as the zero default.
''' </summary>
Public Enum CurrencyRoundingType
    HalfRoundsAwayFromZero = 0
    HalfRoundsToNearestEvenNumber = 1
    Round1DigitToNearestMultipleOf5 = 2
    Round2DigitsToNearestMultipleOf50 = 3
End Enum 'CurrencyRoundingType

''' <summary>
''' Performs arithmetic operations for currency, following the rules of money.
''' </summary>
''' <remarks>
''' <para>Amounts are scaled by the currency's number of decimal digits so that
''' rounding is applied to whole units of the smallest denomination.</para>
''' 
''' <para>When totalling amounts in several currencies, each amount is
''' converted without rounding, the converted amounts are added together, and
''' only the final sum is rounded to the desired number of decimal
''' places.</para>
''' </remarks>
Public NotInheritable Class CurrencyMath

    ''' <summary>
    ''' Only shared members are exposed, so the constructor is private to stop instances being
    ''' created.
    ''' </summary>
    Private Sub New()
    End Sub

    ''' <summary>
    ''' Converts a currency to another currency and rounds the converted
    ''' amount to the number of decimal digits and using the specified rounding
    ''' type.
    ''' </summary>
    ''' <param name="amount">The amount to convert.</param>
    ''' <param name="rate">The exchange rate between currencies.</param>
    ''' <param name="newDecimalDigits">The number of decimal digits to
    ''' round to for the converted amount.</param>
    ''' <param name="newRoundingType">The rounding type to apply to the
    ''' converted amount.</param>
    ''' <returns>The converted amount rounded.</returns>
    ''' <exception cref="ArgumentException">If the number of decimal digits is
    ''' less than 0 or greater than 3 or if the rounding type is invalid for the
    ''' currency math.</exception>
    Public Shared Function ConvertCurrency(ByVal amount As Decimal, ByVal rate As Decimal, ByVal newDecimalDigits As Integer, ByVal newRoundingType As CurrencyRoundingType) As Decimal
        ' The product is not rounded here, so rounding happens once, on the final converted
        ' amount. A product beyond the Decimal range throws OverflowException.
        Dim intermediateConversion As Decimal = amount * rate

        Return RoundCurrency(intermediateConversion, newDecimalDigits, newRoundingType)
    End Function

    ''' <summary>
    ''' Converts a currency to another currency without rounding the
    ''' converted value.
    ''' </summary>
    ''' <param name="amount">The currency amount to convert.</param>
    ''' <param name="rate">The exchange rate to use when converting
    ''' currencies.</param>
    ''' <returns>Returns the unrounded converted amount.</returns>
    ''' <remarks>
    ''' <para>This is a convenience function that's similar to the
    ''' <see cref="ConvertCurrency(Decimal, Decimal, Integer, CurrencyRoundingType)"/>
    ''' function except that the converted amount is not rounded.
    ''' You could use this function when summing the value of multiple amounts
    ''' in one currency and apply rounding to the final sum after looping
    ''' through each converted amount.</para>
    ''' </remarks>
    Public Shared Function ConvertCurrencyWithoutRounding(ByVal amount As Decimal, ByVal rate As Decimal) As Decimal
        ' This is the same product ConvertCurrency makes before rounding, so a sum of these values
        ' rounded once matches the rules in the class remarks.
        Return amount * rate
    End Function

    ''' <summary>
    ''' Converts and totals an array of currency amounts into a single
    ''' currency, rounding the final converted sum to the specified newly
    ''' desired number of decimal digits.
    ''' </summary>
    ''' <param name="amounts">The array of currency amounts to convert and
    ''' total.</param>
    ''' <param name="rates">The array of exchange rates to use when converting
    ''' each of the corresponding currency amounts.</param>
    ''' <param name="newDecimalDigits">The number of decimal digits to
    ''' round the final sum to.</param>
    ''' <param name="newRoundingType">The rounding type to apply to the
    ''' converted sum.</param>
    ''' <returns>Returns the rounded converted sum.</returns>
    ''' <exception cref="ArgumentException">The length of amounts and rates
    ''' array mismatched.</exception>
    ''' <exception cref="ArgumentException">The number of decimal digits is less
    ''' than 0 or greater than 3 or if the rounding type is invalid for the
    ''' currency math.</exception>
    Public Shared Function SumCurrencies(ByVal amounts As IList(Of Decimal), ByVal rates As IList(Of Decimal), ByVal newDecimalDigits As Integer, ByVal newRoundingType As CurrencyRoundingType) As Decimal
        Dim totalCurrency As Decimal = 0

        ' The counts are checked before the loop, so a mismatch never yields a partial total. Two
        ' empty lists give a total of 0.
        If amounts.Count <> rates.Count Then
            Throw New ArgumentException(String.Format(My.Resources.Errors.CurrencyMath_SumLengthMismatch, amounts.Count.ToString, rates.Count.ToString))
        End If

        For i As Integer = 0 To amounts.Count - 1
            ' Each amount is added unrounded so that rounding errors do not pile up. For example,
            ' 0.004 + 0.004 at rate 1 rounded to 2 digits gives 0.01, while rounding each amount
            ' first would give 0.00.
            totalCurrency += ConvertCurrencyWithoutRounding(amounts.Item(i), rates.Item(i))
        Next

        Return RoundCurrency(totalCurrency, newDecimalDigits, newRoundingType)
    End Function

    ''' <summary>
    ''' Rounds a currency amount to the number of decimal digits specified
    ''' using the specified rounding type.
    ''' </summary>
    ''' <param name="amount">The amount to round.</param>
    ''' <param name="decimalDigits">The number of decimal digits to round to for
    ''' the currency amount.</param>
    ''' <param name="roundingType">The rounding type to apply to the currency
    ''' amount.</param>
    ''' <returns>Returns the rounded amount.</returns>
    ''' <exception cref="ArgumentException">The number of decimal digits is less
    ''' than 0 or greater than 3 or if the rounding type is invalid for the
    ''' currency math.</exception>
    Public Shared Function RoundCurrency(ByVal amount As Decimal, ByVal decimalDigits As Integer, ByVal roundingType As CurrencyRoundingType) As Decimal
        ' This range check covers every rounding type. The step-of-5 and step-of-50 rules shift
        ' the digit count lower before scaling, so 0 digits rounds to steps of 5 or 50 whole
        ' units.
        If decimalDigits < 0 OrElse decimalDigits > 3 Then
            Throw New ArgumentException(String.Format(My.Resources.Errors.CurrencyMath_InvalidNumberOfDigits, decimalDigits.ToString))
        End If

        Select Case roundingType
            Case CurrencyRoundingType.HalfRoundsAwayFromZero
                Return RoundUsingHalfRoundsAwayFromZero(amount, decimalDigits)
            Case CurrencyRoundingType.HalfRoundsToNearestEvenNumber
                Return RoundUsingHalfRoundsToNearestEvenNumber(amount, decimalDigits)
            Case CurrencyRoundingType.Round1DigitToNearestMultipleOf5
                Return RoundUsingRound1DigitToNearestMultipleOf5(amount, decimalDigits)
            Case CurrencyRoundingType.Round2DigitsToNearestMultipleOf50
                Return RoundUsingRound2DigitsToNearestMultipleOf50(amount, decimalDigits)
            ' An enum variable can hold any integer, so values that are not listed are rejected
            ' here rather than returned unrounded.
            Case Else
                Throw New ArgumentException(My.Resources.Errors.CurrencyMath_InvalidRoundingType, "roundingType")
        End Select
    End Function

    ''' <summary>
    ''' Returns the upper limit of a rounded currency amount that when
    ''' converted and rounded to another currency will be (just barely) greater
    ''' than the converted and rounded version of the original amount.
    ''' </summary>
    ''' <param name="amount">The currency amount to convert.</param>
    ''' <param name="decimalDigits">The number of decimal digits to
    ''' round the currency amount to.</param>
    ''' <param name="roundingType">The rounding type to apply to the
    ''' currency amount.</param>
    ''' <param name="fromCurrencyDecimalDigits">The number of default decimal
    ''' digits for the source currency.</param>
    ''' <param name="rate">The exchange rate between currencies.</param>
    ''' <returns>Returns the rounded currency amount.</returns>
    Public Shared Function GetConvertUpperLimit(ByVal amount As Decimal, ByVal decimalDigits As Integer, ByVal roundingType As CurrencyRoundingType, ByVal fromCurrencyDecimalDigits As Integer, ByVal rate As Decimal) As Decimal
        Dim excludeUpperLimit As Boolean
        Dim delta As Decimal
        Dim upperLimit As Decimal

        ' This finds the largest target-currency amount that still rounds to the same value as
        ' amount. It also reports whether that boundary belongs to the next rounding bin. An
        ' unlisted rounding type leaves the limit at amount itself, included.
        Call GetRoundingUpperLimit(amount, decimalDigits, roundingType, upperLimit, excludeUpperLimit)

        ' Now convert the limit value back into the base currency
        Dim unroundedConversion As Decimal = upperLimit / rate
        Dim maxFromCurrencyDecimalPlaces As Decimal = (10 ^ fromCurrencyDecimalDigits)
        Dim scaledConversion As Decimal = unroundedConversion * maxFromCurrencyDecimalPlaces
        ' Truncation drops source-currency fractions smaller than the smallest denomination. For
        ' example, a limit of 10.005 at rate 2 with 2 source digits gives 5.0025, scaled to
        ' 500.25, truncated to 500, which returns 5.00.
        Dim convertedAmount As Decimal = Decimal.Truncate(scaledConversion)
        ' Compute the amount of rounding being applied
        delta = scaledConversion - convertedAmount
        ' Adjust the value down a notch so that it does not exceed the
        ' bin noted by decimalDigits
        If delta < 0 Then
            convertedAmount = convertedAmount - 1
        ElseIf delta = 0 Then
            ' An exact hit on an excluded boundary would round into the next bin. For example, a
            ' limit of 10.005 at rate 1 with 3 digits is scaled to 10005, stepped to 10004, and
            ' returned as 10.004.
            If excludeUpperLimit Then
                convertedAmount = convertedAmount - 1
            End If
        End If
        ' Now return the adjusted value
        Return convertedAmount / maxFromCurrencyDecimalPlaces
    End Function

    ''' <summary>
    ''' Decimal.Truncate moves toward zero, so afterDecimal has the sign of amount and each sign has
    ''' its own half test. With 2 digits, 1.235 becomes 123.5 and returns 1.24, and -1.235 returns
    ''' -1.24.
    ''' </summary>
    Private Shared Function RoundUsingHalfRoundsAwayFromZero(ByVal amount As Decimal, ByVal decimalDigits As Integer) As Decimal
        ' Scale the amount, split it at the decimal point and round halves
        ' away from zero
        Dim divisor As Decimal = 10 ^ decimalDigits
        amount = amount * divisor
        Dim beforeDecimal As Decimal = Decimal.Truncate(amount)
        Dim afterDecimal As Decimal = amount - beforeDecimal ' Can be negative

        If afterDecimal >= 0.5D Then
            Return ((beforeDecimal + 1) / divisor)
        ElseIf afterDecimal <= -0.5D Then
            Return ((beforeDecimal - 1) / divisor)
        Else
            Return (beforeDecimal / divisor)
        End If
    End Function

    ''' <summary>
    ''' An exact half goes to the even neighbour. With 2 digits, 0.125 becomes 12.5 and returns
    ''' 0.12, and 0.135 becomes 13.5 and returns 0.14.
    ''' </summary>
    Private Shared Function RoundUsingHalfRoundsToNearestEvenNumber(ByVal amount As Decimal, ByVal decimalDigits As Integer) As Decimal
        ' Scale the amount, split it at the decimal point and round halves
        ' to the nearest even number
        Dim divisor As Decimal = 10 ^ decimalDigits
        amount = amount * divisor
        Dim beforeDecimal As Decimal = Decimal.Truncate(amount)
        Dim afterDecimal As Decimal = amount - beforeDecimal

        If afterDecimal > 0.5D Then
            Return ((beforeDecimal + 1) / divisor)
        ElseIf afterDecimal < -0.5D Then
            Return ((beforeDecimal - 1) / divisor)
        ElseIf afterDecimal = 0.5D OrElse afterDecimal = -0.5D Then
            ' Round to the nearest even number (ex. -4)
            Dim nearestEvenNumber As Decimal = beforeDecimal + (beforeDecimal Mod 2)
            Return (nearestEvenNumber / divisor)
        Else
            Return (beforeDecimal / divisor)
        End If
    End Function

    Private Shared Function RoundUsingRound1DigitToNearestMultipleOf5(ByVal amount As Decimal, ByVal decimalDigits As Integer) As Decimal
        ' Take one decimal digit less than the desired number of decimal digits
        ' and round it to a multiple of 5.  This means splicing the decimal
        ' at the desired number of decimal digits, all digits to the left will
        ' be rounded to the nearest multiple of 5.

        ' For example, rounding the number to two decimal digits using this
        ' method converts the number into increments of penny/nickel amounts.
        ' In effect, the number is rounded to the nearest nickel.
        Dim divisor As Decimal = Math.Pow(10, decimalDigits - 1)
        ' Scaling uses one digit fewer, so a half step is 0.5 after scaling. The cut-offs 0.25 and
        ' 0.75 are the midpoints between 0, 0.5 and 1, and ties move away from zero. With 2
        ' digits, 1.22 returns 1.20, 1.23 returns 1.25 and 1.28 returns 1.30.
        amount = amount * divisor
        Dim beforeDecimal As Decimal = Decimal.Truncate(amount)
        Dim afterDecimal As Decimal = amount - beforeDecimal

        If afterDecimal >= 0 Then
            If afterDecimal >= 0.75D Then
                ' Round up to next integer
                Return ((beforeDecimal + 1) / divisor)
            ElseIf afterDecimal < 0.25D Then
                ' Round down to the integer
                Return (beforeDecimal / divisor)
            Else
                ' 0.25 <= afterDecimal < 0.75
                ' Round to next multiple of five
                Return ((beforeDecimal + 0.5D) / divisor)
            End If
        Else ' afterDecimal < 0 Then
            If afterDecimal <= -0.75D Then
                ' Round down to next integer
                Return ((beforeDecimal - 1) / divisor)
            ElseIf afterDecimal > -0.25D Then
                ' Round up to the integer
                Return (beforeDecimal / divisor)
            Else
                ' -0.75 < afterDecimal <= -0.25
                ' Round to previous multiple of five
                Return ((beforeDecimal - 0.5D) / divisor)
            End If
        End If
    End Function

    Private Shared Function RoundUsingRound2DigitsToNearestMultipleOf50(ByVal amount As Decimal, ByVal decimalDigits As Integer) As Decimal
        ' Take two decimal digits less than the desired number of decimal digits
        ' and round them to a multiple of 50.  This means splicing the decimal
        ' at the desired number of decimal digits, all digits to the left will
        ' be rounded to the nearest multiple of 50.

        ' For example, rounding the number to two decimal digits using this
        ' method converts the number into increments of 50 cents.
        Return RoundUsingRound1DigitToNearestMultipleOf5(amount, decimalDigits - 1)
    End Function

    Private Shared Sub GetRoundingUpperLimit(ByVal amount As Decimal, ByVal decimalDigits As Integer, ByVal roundingType As CurrencyRoundingType, ByRef upperLimit As Decimal, ByRef excludeUpperLimit As Boolean)
        ' These starting values are what the caller gets when no case below matches.
        upperLimit = amount
        excludeUpperLimit = False

        Select Case roundingType
            Case CurrencyRoundingType.HalfRoundsAwayFromZero
                Call GetRoundingUpperLimitUsingHalfRoundsAwayFromZero(amount, decimalDigits, upperLimit, excludeUpperLimit)
            Case CurrencyRoundingType.HalfRoundsToNearestEvenNumber
                Call GetRoundingUpperLimitUsingHalfRoundsToNearestEvenNumber(amount, decimalDigits, upperLimit, excludeUpperLimit)
            Case CurrencyRoundingType.Round1DigitToNearestMultipleOf5
                Call GetRoundingUpperLimitUsingRound1DigitToNearestMultipleOf5(amount, decimalDigits, upperLimit, excludeUpperLimit)
            Case CurrencyRoundingType.Round2DigitsToNearestMultipleOf50
                Call GetRoundingUpperLimitUsingRound2DigitsToNearestMultipleOf50(amount, decimalDigits, upperLimit, excludeUpperLimit)
        End Select
    End Sub

    Private Shared Sub GetRoundingUpperLimitUsingHalfRoundsAwayFromZero(ByVal amount As Decimal, ByVal decimalDigits As Integer, ByRef upperLimit As Decimal, ByRef excludeUpperLimit As Boolean)
        ' Scale the amount and split it at the decimal point; the limit lies
        ' at the half between two integers
        Dim divisor As Decimal = 10 ^ decimalDigits
        amount = amount * divisor
        Dim beforeDecimal As Decimal = Decimal.Truncate(amount)
        Dim afterDecimal As Decimal = amount - beforeDecimal ' Can be negative

        ' For amounts of zero or more, a half rounds up into the next bin, so the half point is
        ' excluded. With 2 digits, 1.234 becomes 123.4, giving a limit of 1.235, excluded.
        If amount >= 0 Then
            upperLimit = beforeDecimal + 0.5D
            excludeUpperLimit = True
        Else
            ' A negative whole value such as -123 keeps -122.5 in its own bin, because halves
            ' round away from zero. That limit is therefore included.
            If afterDecimal = 0 Then
                upperLimit = beforeDecimal + 0.5D
                excludeUpperLimit = False
            Else
                upperLimit = beforeDecimal - 0.5D
                excludeUpperLimit = False
            End If
        End If

        upperLimit = upperLimit / divisor
    End Sub

    Private Shared Sub GetRoundingUpperLimitUsingHalfRoundsToNearestEvenNumber(ByVal amount As Decimal, ByVal decimalDigits As Integer, ByRef upperLimit As Decimal, ByRef excludeUpperLimit As Boolean)
        ' Scale the amount and split it at the decimal point; whether the
        ' half is included depends on whether the integer part is even
        Dim divisor As Decimal = 10 ^ decimalDigits
        amount = amount * divisor
        Dim beforeDecimal As Decimal = Decimal.Truncate(amount)
        Dim afterDecimal As Decimal = amount - beforeDecimal

        ' Mod returns 0 for negative even values too, so -12 takes the even branch and odd
        ' negatives take the odd branch.
        If beforeDecimal Mod 2 = 0 Then
            ' beforeDecimal is even
            If amount >= 0 Then
                ' amount >= 0
                upperLimit = beforeDecimal + 0.5D
                ' An even integer part keeps its half. With 2 digits, 12.5 rounds to 12, so 0.125
                ' is the included limit for 0.12.
                excludeUpperLimit = False
            Else
                ' amount < 0
                If afterDecimal = 0 Then
                    upperLimit = beforeDecimal + 0.5D
                    excludeUpperLimit = False
                Else
                    upperLimit = beforeDecimal - 0.5D
                    excludeUpperLimit = True
                End If
            End If
        Else
            ' beforeDecimal is odd
            If amount >= 0 Then
                ' amount >= 0
                upperLimit = beforeDecimal + 0.5D
                ' An odd integer part loses its half. With 2 digits, 13.5 rounds to 14, so 0.135
                ' is excluded as the limit for 0.13.
                excludeUpperLimit = True
            Else
                If afterDecimal = 0 Then
                    upperLimit = beforeDecimal + 0.5D
                    excludeUpperLimit = True
                Else
                    upperLimit = beforeDecimal - 0.5D
                    excludeUpperLimit = False
                End If
            End If
        End If

        upperLimit = upperLimit / divisor
    End Sub

    Private Shared Sub GetRoundingUpperLimitUsingRound1DigitToNearestMultipleOf5(ByVal amount As Decimal, ByVal decimalDigits As Integer, ByRef upperLimit As Decimal, ByRef excludeUpperLimit As Boolean)
        ' Take one decimal digit less than the desired number of decimal digits
        ' and round it to a multiple of 5.  This means splicing the decimal
        ' at the desired number of decimal digits, all digits to the left will
        ' be rounded to the nearest multiple of 5.

        ' For example, rounding the number to two decimal digits using this
        ' method converts the number into increments of penny/nickel amounts.
        ' In effect, the number is rounded to the nearest nickel.
        Dim divisor As Decimal = 10 ^ (decimalDigits - 1)
        amount = amount * divisor
        Dim beforeDecimal As Decimal = Decimal.Truncate(amount)
        Dim afterDecimal As Decimal = amount - beforeDecimal ' Can be negative

        ' For an amount already on a step of 5, the limit sits a quarter step above it and is
        ' excluded, because that point rounds up. With 2 digits, 1.20 gives 1.225 and 1.25 gives
        ' 1.275.
        If amount >= 0 Then
            If afterDecimal < 0.5D Then
                upperLimit = beforeDecimal + 0.25D
                excludeUpperLimit = True
            Else
                upperLimit = (beforeDecimal + 0.75D)
                excludeUpperLimit = True
            End If
        Else
            ' amount < 0
            If afterDecimal = 0 Then
                upperLimit = beforeDecimal + 0.25D
                excludeUpperLimit = False
            Else
                If afterDecimal < -0.5D Then
                    upperLimit = beforeDecimal - 0.75D
                    excludeUpperLimit = False
                Else
                    upperLimit = beforeDecimal - 0.25D
                    excludeUpperLimit = False
                End If
            End If
        End If

        upperLimit = upperLimit / divisor
    End Sub

    Private Shared Sub GetRoundingUpperLimitUsingRound2DigitsToNearestMultipleOf50(ByVal amount As Decimal, ByVal decimalDigits As Integer, ByRef upperLimit As Decimal, ByRef excludeUpperLimit As Boolean)
        ' Take two decimal digits less than the desired number of decimal digits
        ' and round them to a multiple of 50.  This means splicing the decimal
        ' at the desired number of decimal digits, all digits to the left will
        ' be rounded to the nearest multiple of 50 (treated as a multiple of 5
        ' one digit further left).

        ' For example, rounding the number to two decimal digits using this
        ' method converts the number into increments of 50 cents.
        Call GetRoundingUpperLimitUsingRound1DigitToNearestMultipleOf5(amount, decimalDigits - 1, upperLimit, excludeUpperLimit)
    End Sub

End Class

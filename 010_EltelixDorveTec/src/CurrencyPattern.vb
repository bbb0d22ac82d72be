''' <summary>
''' Defines the positive and negative currency layout codes, numbered as in .NET NumberFormatInfo (0
''' to 3 and 0 to 15). CurrencyPattern maps each layout that puts a space between the symbol and the
''' number onto the spaceless layout with the same order of sign, symbol and number, for use when
''' the symbol is empty. Each mapping has an Integer overload that checks Enum.IsDefined and hands
''' defined codes to the enum overload. Undefined codes come back unchanged, and layouts without a
''' space pass through as they are.
''' </summary>
Public Enum CurrencyNegativePattern
    'Summary: 
    '     ($n)
    ParenthesesSymbolNumber = 0
    'Summary: 
    '     -$n
    MinusSymbolNumber = 1
    'Summary: 
    '     $-n
    SymbolMinusNumber = 2
    'Summary: 
    '     $n-
    SymbolNumberMinus = 3
    'Summary: 
    '     (n$)
    ParenthesesNumberSymbol = 4
    'Summary: 
    '     -n$
    MinusNumberSymbol = 5
    'Summary: 
    '     n-$
    NumberMinusSymbol = 6
    'Summary: 
    '     n$-
    NumberSymbolMinus = 7
    'Summary: 
    '     -n $
    MinusNumberSpaceSymbol = 8
    'Summary: 
    '     -$ n
    MinusSymbolSpaceNumber = 9
    'Summary: 
    '     n $-
    NumberSpaceSymbolMinus = 10
    'Summary: 
    '     $ n-
    SymbolSpaceNumberMinus = 11
    'Summary: 
    '     $ -n
    SymbolSpaceMinusNumber = 12
    'Summary: 
    '     n- $
    NumberMinusSpaceSymbol = 13
    'Summary: 
    '     ($ n)
    ParenthesesSymbolSpaceNumber = 14
    'Summary: 
    '     (n $)
    ParenthesesNumberSpaceSymbol = 15
End Enum


''' <summary>
''' Only the two spaced values, 2 and 3, have spaceless partners, 0 and 1, and the positive mapping
''' below relies on exactly this pairing.
''' </summary>
Public Enum CurrencyPositivePattern
    'Summary: 
    '     $n
    SymbolNumber = 0
    'Summary: 
    '     n$
    NumberSymbol = 1
    'Summary: 
    '     $ n
    SymbolSpaceNumber = 2
    'Summary: 
    '     n $
    NumberSpaceSymbol = 3
End Enum

''' <summary>
''' Holds only shared functions, and the private constructor prevents callers from creating
''' instances.
''' </summary>
Public NotInheritable Class CurrencyPattern

    Private Sub New()
    End Sub

    ''' <summary>
    ''' Enum.IsDefined on an Integer succeeds only for 0 to 3 here, so any other code, for example
    ''' 7, is returned unchanged instead of raising an error.
    ''' </summary>
    Public Shared Function GetCurrencyPositivePatternForEmptySymbol(ByVal originalCurrencyPositivePattern As Integer) As Integer
        If System.Enum.IsDefined(GetType(CurrencyPositivePattern), originalCurrencyPositivePattern) Then
            ' The cast selects the enum-typed overload, named through its full namespace path, so
            ' an Integer caller gets the same mapping, for example 3 (n $) becomes 1 (n$).
            Return Eltelix.DorveTec.CurrencyPattern.GetCurrencyPositivePatternForEmptySymbol(CType(originalCurrencyPositivePattern, CurrencyPositivePattern))
        End If
        Return originalCurrencyPositivePattern
    End Function

    ''' <summary>
    ''' Starts from the input so that the unspaced layouts 0 and 1 fall through the Select Case
    ''' unchanged.
    ''' </summary>
    Public Shared Function GetCurrencyPositivePatternForEmptySymbol(ByVal originalCurrencyPositivePattern As CurrencyPositivePattern) As CurrencyPositivePattern
        Dim result As CurrencyPositivePattern = originalCurrencyPositivePattern
        Select Case originalCurrencyPositivePattern
            Case CurrencyPositivePattern.SymbolSpaceNumber
                result = CurrencyPositivePattern.SymbolNumber
            Case CurrencyPositivePattern.NumberSpaceSymbol
                result = CurrencyPositivePattern.NumberSymbol
        End Select
        Return result
    End Function

    ''' <summary>
    ''' Uses the same guard as the positive version, over codes 0 to 15, so for example 20 is
    ''' returned as it is.
    ''' </summary>
    Public Shared Function GetCurrencyNegativePatternForEmptySymbol(ByVal originalCurrencyNegativePattern As Integer) As Integer
        If System.Enum.IsDefined(GetType(CurrencyNegativePattern), originalCurrencyNegativePattern) Then
            Return Eltelix.DorveTec.CurrencyPattern.GetCurrencyNegativePatternForEmptySymbol(CType(originalCurrencyNegativePattern, CurrencyNegativePattern))
        End If
        Return originalCurrencyNegativePattern
    End Function

    ''' <summary>
    ''' The eight spaced layouts, 8 to 15, each map to an unspaced one, for example 9 (-$ n) to 1
    ''' (-$n) and 14 (($ n)) to 0 (($n)); codes 0 to 7 are returned as given.
    ''' </summary>
    Public Shared Function GetCurrencyNegativePatternForEmptySymbol(ByVal originalCurrencyNegativePattern As CurrencyNegativePattern) As CurrencyNegativePattern
        Dim result As CurrencyNegativePattern = originalCurrencyNegativePattern
        Select Case originalCurrencyNegativePattern
            Case CurrencyNegativePattern.MinusNumberSpaceSymbol
                result = CurrencyNegativePattern.MinusNumberSymbol
            Case CurrencyNegativePattern.MinusSymbolSpaceNumber
                result = CurrencyNegativePattern.MinusSymbolNumber
            Case CurrencyNegativePattern.NumberSpaceSymbolMinus
                result = CurrencyNegativePattern.NumberSymbolMinus
            Case CurrencyNegativePattern.SymbolSpaceNumberMinus
                result = CurrencyNegativePattern.SymbolNumberMinus
            Case CurrencyNegativePattern.SymbolSpaceMinusNumber
                result = CurrencyNegativePattern.SymbolMinusNumber
            Case CurrencyNegativePattern.NumberMinusSpaceSymbol
                result = CurrencyNegativePattern.NumberMinusSymbol
            Case CurrencyNegativePattern.ParenthesesSymbolSpaceNumber
                result = CurrencyNegativePattern.ParenthesesSymbolNumber
            Case CurrencyNegativePattern.ParenthesesNumberSpaceSymbol
                result = CurrencyNegativePattern.ParenthesesNumberSymbol
        End Select
        Return result
    End Function
End Class

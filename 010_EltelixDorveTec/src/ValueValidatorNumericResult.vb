''' <summary>
''' Represents the result of a numeric value validation operation.
''' </summary>
Public NotInheritable Class ValueValidatorNumericResult
    Implements IValueValidatorResult
    ''' <summary>
    ''' Unlike the other results, this type has no shared invalid instance.
    ''' </summary>
    Private _isValidNumber As Boolean
    Private _isValidForType As Boolean
    Private _isValidForMaxValue As Boolean
    Private _isValidForMinValue As Boolean
    Private _decimalValue As Decimal
    Private _specifiedMinValue As Decimal
    Private _specifiedMaxValue As Decimal

    ''' <summary>
    ''' Indicates whether the value has passed validation for number, type, min value and max value.
    ''' </summary>
    Public ReadOnly Property IsValid() As Boolean Implements IValueValidatorResult.IsValid
        Get
            ' The number, type, min and max checks must all pass.
            If (Not _isValidNumber OrElse Not _isValidForType OrElse Not _isValidForMaxValue OrElse Not _isValidForMinValue) Then
                Return False
            End If

            Return True
        End Get
    End Property

    ''' <summary>
    ''' Indicates whether the value represents a valid number in the current culture.
    ''' </summary>
    Public ReadOnly Property IsValidNumber() As Boolean
        Get
            Return _isValidNumber
        End Get
    End Property

    ''' <summary>
    ''' Indicates whether the value is within range of the typed .NET value it will be parsed into.
    ''' </summary>
    Public ReadOnly Property IsValidForType() As Boolean
        Get
            Return _isValidForType
        End Get
    End Property

    ''' <summary>
    ''' Indicates whether the value is less than or equal to the specified max value.
    ''' </summary>
    Public ReadOnly Property IsValidForMaxValue() As Boolean
        Get
            Return _isValidForMaxValue
        End Get
    End Property

    ''' <summary>
    ''' Indicates whether the value is greater than or equal to the specified min value.
    ''' </summary>
    Public ReadOnly Property IsValidForMinValue() As Boolean
        Get
            Return _isValidForMinValue
        End Get
    End Property

    ''' <summary>
    ''' The parsed value validated as a system Decimal value.
    ''' </summary>
    Public ReadOnly Property DecimalValue() As Decimal
        Get
            Return _decimalValue
        End Get
    End Property

    ''' <summary>
    '''     Valid minimum value.
    ''' </summary>
    Public ReadOnly Property SpecifiedMinValue() As Decimal
        Get
            Return _specifiedMinValue
        End Get
    End Property

    ''' <summary>
    '''     Valid maximum value.
    ''' </summary>
    Public ReadOnly Property SpecifiedMaxValue() As Decimal
        Get
            Return _specifiedMaxValue
        End Get
    End Property

    Private Sub New()
    End Sub

    ''' <summary>
    ''' Only the number and type flags are passed in. The range flags are computed here from the
    ''' value and the bounds, and the bounds are kept for reporting.
    ''' </summary>
    Friend Sub New(ByVal isValidNumber As Boolean, ByVal validForType As Boolean, ByVal actualValue As Decimal, ByVal minValue As Decimal, ByVal maxValue As Decimal)
        _isValidNumber = isValidNumber
        _isValidForType = validForType
        _decimalValue = actualValue
        ' Both bounds are inclusive, and both range flags are False whenever the type check
        ' failed. For example, value 5 with min 0 and max 10 passes both checks, while value
        ' 15 fails only the max check.
        _isValidForMinValue = (validForType AndAlso actualValue >= minValue)
        ' isValidNumber plays no part in the range flags; only validForType gates them.
        _isValidForMaxValue = (validForType AndAlso actualValue <= maxValue)
        _specifiedMinValue = minValue
        _specifiedMaxValue = maxValue
    End Sub

    Public Overrides Function Equals(ByVal obj As Object) As Boolean
        Dim result As ValueValidatorNumericResult = TryCast(obj, ValueValidatorNumericResult)
        If (result Is Nothing) Then
            Return False
        Else
            ' Equal only when the value, both bounds and every flag match.
            If (Me.DecimalValue <> result.DecimalValue) OrElse (Me.IsValid <> result.IsValid) OrElse (Me.IsValidForMaxValue <> result.IsValidForMaxValue) OrElse (Me.IsValidForMinValue <> result.IsValidForMinValue) OrElse (Me.IsValidForType <> result.IsValidForType) OrElse (Me.IsValidNumber <> result.IsValidNumber) OrElse (Me.SpecifiedMaxValue <> result.SpecifiedMaxValue) OrElse (Me.SpecifiedMinValue <> result.SpecifiedMinValue) Then
                Return False
            End If

            Return True
        End If
    End Function

    Public Overrides Function GetHashCode() As Integer
        Return _decimalValue.GetHashCode() Xor _specifiedMinValue.GetHashCode() Xor _specifiedMaxValue.GetHashCode()
    End Function

    Public Overrides Function ToString() As String
        ' Gives only the overall outcome, not which check failed.
        If Me.IsValid Then
            Return "Valid"
        Else
            Return "Invalid"
        End If
    End Function
End Class 'ValueValidatorNumericResult

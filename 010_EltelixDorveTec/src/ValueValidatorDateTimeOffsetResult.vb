''' <summary>
''' Represents the result of a DateTimeOffset value validation operation.
''' </summary>
Public Class ValueValidatorDateTimeOffsetResult
    Implements IValueValidatorResult
    ''' <summary>
    ''' Shared invalid result. It is created on first request and reused afterwards.
    ''' </summary>
    Private Shared _invalidInstance As ValueValidatorDateTimeOffsetResult
    Private _isValidForType As Boolean
    Private _isValidForMaxValue As Boolean
    Private _isValidForMinValue As Boolean
    Private _valueForStorage As DateTimeOffset

    ''' <summary>
    ''' Provides access to a singleton instance of an "invalid" ValueValidatorDateTimeOffsetResult that
    ''' provides reasonable defaults in case it's used unexpectedly.
    ''' </summary>
    Public Shared ReadOnly Property InvalidInstance() As ValueValidatorDateTimeOffsetResult
        Get
            ' The private constructor leaves every flag False and ValueForStorage at the
            ' default DateTimeOffset, so IsValid is False.
            If _invalidInstance Is Nothing Then
                _invalidInstance = New ValueValidatorDateTimeOffsetResult()
            End If
            Return _invalidInstance
        End Get
    End Property

    ''' <summary>
    ''' Indicates whether the value has passed validation for type, maxvalue and minvalue.
    ''' </summary>
    Public ReadOnly Property IsValid() As Boolean Implements IValueValidatorResult.IsValid
        Get
            ' The type, max and min checks must all pass. A single failure makes the value
            ' invalid.
            If (Not _isValidForType OrElse Not _isValidForMaxValue OrElse Not _isValidForMinValue) Then
                Return False
            End If

            Return True
        End Get
    End Property

    ''' <summary>
    ''' The raw value passed validation for type.
    ''' </summary>
    Public ReadOnly Property IsValidForType() As Boolean
        Get
            Return _isValidForType
        End Get
    End Property

    ''' <summary>
    ''' The value converted to DateTimeOffset passed validation for the max/min range.
    ''' </summary>
    Public ReadOnly Property IsValidForMaxValue() As Boolean
        Get
            Return _isValidForMaxValue
        End Get
    End Property

    ''' <summary>
    ''' Counterpart of IsValidForMaxValue for the lower end of the range.
    ''' </summary>
    Public ReadOnly Property IsValidForMinValue() As Boolean
        Get
            Return _isValidForMinValue
        End Get
    End Property

    ''' <summary>
    ''' The parsed, validated value.
    ''' </summary>
    Public ReadOnly Property ValueForStorage() As DateTimeOffset
        Get
            Return _valueForStorage
        End Get
    End Property

    Private Sub New()
    End Sub

    ''' <summary>
    ''' Argument order is type, max, min, then the value. The value is stored even when a flag
    ''' is False.
    ''' </summary>
    Friend Sub New(ByVal validForType As Boolean, ByVal validForMaxValue As Boolean, ByVal validForMinValue As Boolean, ByVal validValueForStorage As DateTimeOffset)
        _isValidForType = validForType
        _isValidForMaxValue = validForMaxValue
        _isValidForMinValue = validForMinValue
        _valueForStorage = validValueForStorage
    End Sub

    Public Overrides Function Equals(ByVal obj As Object) As Boolean
        Dim result As ValueValidatorDateTimeOffsetResult = TryCast(obj, ValueValidatorDateTimeOffsetResult)
        If (result Is Nothing) Then
            Return False
        Else
            ' Equal only when every flag and the stored value match. DateTimeOffset comparison
            ' is by instant, so the same moment with different offsets counts as equal.
            If (Me.IsValid <> result.IsValid) OrElse (Me.IsValidForMaxValue <> result.IsValidForMaxValue) OrElse (Me.IsValidForMinValue <> result.IsValidForMinValue) OrElse (Me.IsValidForType <> result.IsValidForType) OrElse (Me.ValueForStorage <> result.ValueForStorage) Then
                Return False
            End If

            Return True
        End If
    End Function

    Public Overrides Function GetHashCode() As Integer
        Return _isValidForType.GetHashCode() Xor (_isValidForMaxValue.GetHashCode() << 1) Xor (_isValidForMinValue.GetHashCode() << 2) Xor _valueForStorage.GetHashCode()
    End Function

    Public Overrides Function ToString() As String
        ' Gives only the overall outcome, not which check failed.
        If Me.IsValid Then
            Return "Valid"
        Else
            Return "Invalid"
        End If
    End Function
End Class 'ValueValidatorDateTimeOffsetResult

''' <summary>
''' Represents the result of a month day value validation operation.
''' </summary>
Public Class ValueValidatorMonthDayResult
    Implements IValueValidatorResult
    ''' <summary>
    ''' Shared invalid result. It is created on first request and reused afterwards.
    ''' </summary>
    Private Shared _invalidInstance As ValueValidatorMonthDayResult
    Private _validLength As Boolean
    Private _validFormat As Boolean
    Private _validMonth As Boolean
    Private _validDay As Boolean
    Private _valueForStorage As String

    ''' <summary>
    ''' Provides access to a singleton instance of an "invalid" ValueValidatorMonthDayResult that
    ''' provides reasonable defaults in case it's used unexpectedly.
    ''' </summary>
    Public Shared ReadOnly Property InvalidInstance() As ValueValidatorMonthDayResult
        Get
            ' The private constructor leaves all four flags False and the storage string
            ' Nothing, so IsValid is always False.
            If _invalidInstance Is Nothing Then
                _invalidInstance = New ValueValidatorMonthDayResult()
            End If
            Return _invalidInstance
        End Get
    End Property

    ''' <summary>
    ''' Indicates whether the value has passed validation for length, format, days, and months
    ''' </summary>
    Public ReadOnly Property IsValid() As Boolean Implements IValueValidatorResult.IsValid
        Get
            ' Length, format, month and day must all pass. There is no year check for a
            ' month-day value.
            If (Not _validLength OrElse Not _validFormat OrElse Not _validMonth OrElse Not _validDay) Then
                Return False
            End If

            Return True
        End Get
    End Property

    ''' <summary>
    ''' The raw value passed validation for length.
    ''' </summary>
    Public ReadOnly Property IsValidLength() As Boolean
        Get
            Return _validLength
        End Get
    End Property

    ''' <summary>
    ''' The raw value passed validation for format.
    ''' </summary>
    Public ReadOnly Property IsValidFormat() As Boolean
        Get
            Return _validFormat
        End Get
    End Property

    ''' <summary>
    ''' The raw value passed validation for month.
    ''' </summary>
    Public ReadOnly Property IsValidMonth() As Boolean
        Get
            Return _validMonth
        End Get
    End Property

    ''' <summary>
    ''' The raw value passed validation for day.
    ''' </summary>
    Public ReadOnly Property IsValidDay() As Boolean
        Get
            Return _validDay
        End Get
    End Property

    ''' <summary>
    ''' The value in its storage form.
    ''' </summary>
    Public ReadOnly Property ValueForStorage() As String
        Get
            Return _valueForStorage
        End Get
    End Property

    Private Sub New()
    End Sub

    ''' <summary>
    ''' Argument order is format, length, month, day, then the storage string. Format comes
    ''' before length here, unlike the field order.
    ''' </summary>
    Friend Sub New(ByVal validFormat As Boolean, ByVal validLength As Boolean, ByVal validMonth As Boolean, ByVal validDay As Boolean, ByVal valueForStorage As String)
        _validFormat = validFormat
        _validLength = validLength
        _validMonth = validMonth
        _validDay = validDay
        _valueForStorage = valueForStorage
    End Sub

    ''' <summary>
    ''' There is no Equals override, so results compare by reference. Two results with the same
    ''' flags are not equal.
    ''' </summary>
    Public Overrides Function ToString() As String
        If Me.IsValid Then
            Return "Valid"
        Else
            Return "Invalid"
        End If
    End Function
End Class ' ValueValidatorMonthDayResult

''' <summary>
''' Represents the result of a validation operation for EmailAddressValue.
''' </summary>
Public Class ValueValidatorEmailAddressResult
    Implements IValueValidatorResult
    ''' <summary>
    ''' Shared invalid result, created on first request.
    ''' </summary>
    Private Shared _invalidInstance As ValueValidatorEmailAddressResult
    Private _isValidForType As Boolean
    Private _isValidForMaxLength As Boolean
    Private _isValidEmail As Boolean

    ''' <summary>
    ''' Provides access to a singleton instance of an "invalid" ValueValidatorEmailAddressResult that
    ''' provides reasonable defaults in case it's used unexpectedly.
    ''' </summary>
    Public Shared ReadOnly Property InvalidInstance() As ValueValidatorEmailAddressResult
        Get
            ' The private constructor leaves all three flags False, so IsValid is always False
            ' for this instance.
            If _invalidInstance Is Nothing Then
                _invalidInstance = New ValueValidatorEmailAddressResult()
            End If
            Return _invalidInstance
        End Get
    End Property

    ''' <summary>
    ''' Indicates whether the value has passed validation for type, max length and format.
    ''' </summary>
    Public ReadOnly Property IsValid() As Boolean Implements IValueValidatorResult.IsValid
        Get
            ' Type, maximum length and e-mail format must all pass.
            If (Not _isValidForType OrElse Not _isValidForMaxLength OrElse Not _isValidEmail) Then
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
    ''' The raw value passed validation for maxlength.
    ''' </summary>
    Public ReadOnly Property IsValidForMaxLength() As Boolean
        Get
            Return _isValidForMaxLength
        End Get
    End Property

    ''' <summary>
    ''' The value passed validation for email format.
    ''' </summary>
    Public ReadOnly Property IsValidEmail() As Boolean
        Get
            Return _isValidEmail
        End Get
    End Property

    Private Sub New()
    End Sub

    ''' <summary>
    ''' Argument order is e-mail format, type, maximum length. This differs from the field order
    ''' above.
    ''' </summary>
    Friend Sub New(ByVal isValidEmail As Boolean, ByVal validForType As Boolean, ByVal validForMaxLength As Boolean)
        _isValidEmail = isValidEmail
        _isValidForType = validForType
        _isValidForMaxLength = validForMaxLength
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
End Class 'ValueValidatorEmailAddressResult

''' <summary>
''' Represents the result of a string value validation operation.
''' </summary>
Public Class ValueValidatorStringResult
    Implements IValueValidatorResult
    ''' <summary>
    ''' Shared invalid result, created on first request.
    ''' </summary>
    Private Shared _invalidInstance As ValueValidatorStringResult
    Private _isValidForType As Boolean
    Private _isValidForMaxLength As Boolean

    ''' <summary>
    ''' Provides access to a singleton instance of an "invalid" ValueValidatorStringResult that
    ''' provides reasonable defaults in case it's used unexpectedly.
    ''' </summary>
    Public Shared ReadOnly Property InvalidInstance() As ValueValidatorStringResult
        Get
            ' The private constructor leaves both flags False, so this instance always reports
            ' IsValid as False.
            If _invalidInstance Is Nothing Then
                _invalidInstance = New ValueValidatorStringResult()
            End If
            Return _invalidInstance
        End Get
    End Property

    ''' <summary>
    ''' Indicates whether the string value has passed validation for type and max length.
    ''' </summary>
    Public ReadOnly Property IsValid() As Boolean Implements IValueValidatorResult.IsValid
        Get
            ' Both the type check and the maximum length check must pass.
            If (Not _isValidForType OrElse Not _isValidForMaxLength) Then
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

    Private Sub New()
    End Sub

    ''' <summary>
    ''' Argument order is type, then maximum length.
    ''' </summary>
    Friend Sub New(ByVal validForType As Boolean, ByVal validForMaxLength As Boolean)
        _isValidForType = validForType
        _isValidForMaxLength = validForMaxLength
    End Sub

    ''' <summary>
    ''' There is no Equals override, so results compare by reference, not by flags.
    ''' </summary>
    Public Overrides Function ToString() As String
        If Me.IsValid Then
            Return "Valid"
        Else
            Return "Invalid"
        End If
    End Function
End Class 'ValueValidatorStringResult

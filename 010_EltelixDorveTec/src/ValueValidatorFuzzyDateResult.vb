''' <summary>
''' Represents the result of a fuzzy date value validation operation.
''' </summary>
Public NotInheritable Class ValueValidatorFuzzyDateResult
    Implements IValueValidatorResult
    ''' <summary>
    ''' Created on first request by InvalidInstance; after that every caller shares this one
    ''' object.
    ''' </summary>
    Private Shared _invalidInstance As ValueValidatorFuzzyDateResult
    Private _isValidLength As Boolean
    Private _isValidFormat As Boolean
    Private _isValidMonth As Boolean
    Private _isValidDay As Boolean
    Private _isValidYear As Boolean
    Private _valueForStorage As String
    Private _specifiedDay As String
    Private _specifiedMonth As String
    Private _specifiedYear As String


    ''' <summary>
    ''' Provides access to a singleton instance of an "invalid" ValueValidatorFuzzyDateResult that
    ''' provides reasonable defaults in case it's used unexpectedly.
    ''' </summary>
    Public Shared ReadOnly Property InvalidInstance() As ValueValidatorFuzzyDateResult
        Get
            ' The private constructor leaves every flag False and every string Nothing, so
            ' this shared instance always reports IsValid as False.
            If _invalidInstance Is Nothing Then
                _invalidInstance = New ValueValidatorFuzzyDateResult()
            End If
            Return _invalidInstance
        End Get
    End Property

    ''' <summary>
    ''' Indicates whether the value has passed validation for length, format, month, day and year.
    ''' </summary>
    Public ReadOnly Property IsValid() As Boolean Implements IValueValidatorResult.IsValid
        Get
            ' All five checks must pass. One False flag makes the whole value invalid,
            ' whatever the stored strings hold.
            If (Not _isValidLength OrElse Not _isValidFormat OrElse Not _isValidMonth OrElse Not _isValidDay OrElse Not _isValidYear) Then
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
            Return _isValidLength
        End Get
    End Property

    ''' <summary>
    ''' The raw value passed validation for format.
    ''' </summary>
    Public ReadOnly Property IsValidFormat() As Boolean
        Get
            Return _isValidFormat
        End Get
    End Property

    ''' <summary>
    ''' The value passed validation for month.
    ''' </summary>
    Public ReadOnly Property IsValidMonth() As Boolean
        Get
            Return _isValidMonth
        End Get
    End Property

    ''' <summary>
    ''' The value passed validation for day.
    ''' </summary>
    Public ReadOnly Property IsValidDay() As Boolean
        Get
            Return _isValidDay
        End Get
    End Property

    ''' <summary>
    ''' The value passed validation for year.
    ''' </summary>
    Public ReadOnly Property IsValidYear() As Boolean
        Get
            Return _isValidYear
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

    ''' <summary>
    ''' The day specified in the value.
    ''' </summary>
    Public ReadOnly Property SpecifiedDay() As String
        Get
            Return _specifiedDay
        End Get
    End Property

    ''' <summary>
    ''' The month specified in the value.
    ''' </summary>
    Public ReadOnly Property SpecifiedMonth() As String
        Get
            Return _specifiedMonth
        End Get
    End Property

    ''' <summary>
    ''' The year specified in the value.
    ''' </summary>
    Public ReadOnly Property SpecifiedYear() As String
        Get
            Return _specifiedYear
        End Get
    End Property

    ''' <summary>
    ''' Used only for the invalid singleton. The Boolean and String field defaults give a result
    ''' where every check failed.
    ''' </summary>
    Private Sub New()
    End Sub

    ''' <summary>
    ''' Argument order is format, length, month, day, year, then the storage, month, day and
    ''' year strings. This differs from the field order above, so callers must follow the
    ''' parameter list, not the fields.
    ''' </summary>
    Friend Sub New(ByVal validFormat As Boolean, ByVal validLength As Boolean, ByVal validMonth As Boolean, ByVal validDay As Boolean, ByVal validYear As Boolean, ByVal valueForStorage As String, ByVal specifiedMonth As String, ByVal specifiedDay As String, ByVal specifiedYear As String)
        _isValidFormat = validFormat
        _isValidLength = validLength
        _isValidMonth = validMonth
        _isValidDay = validDay
        _isValidYear = validYear
        _valueForStorage = valueForStorage
        _specifiedMonth = specifiedMonth
        _specifiedDay = specifiedDay
        _specifiedYear = specifiedYear
    End Sub

    Public Overrides Function Equals(ByVal obj As Object) As Boolean
        Dim result As ValueValidatorFuzzyDateResult = TryCast(obj, ValueValidatorFuzzyDateResult)
        If (result Is Nothing) Then
            Return False
        Else
            ' Two results are equal only when every flag and every string matches. IsValid is
            ' derived from the flags, so comparing it never changes the outcome.
            If (Me.IsValid <> result.IsValid) OrElse _
                (Me.IsValidDay <> result.IsValidDay) OrElse _
                (Me.IsValidFormat <> result.IsValidFormat) OrElse _
                (Me.IsValidLength <> result.IsValidLength) OrElse _
                (Me.IsValidMonth <> result.IsValidMonth) OrElse _
                (Me.IsValidYear <> result.IsValidYear) OrElse _
                (Me.SpecifiedDay <> result.SpecifiedDay) OrElse _
                (Me.SpecifiedMonth <> result.SpecifiedMonth) OrElse _
                (Me.SpecifiedYear <> result.SpecifiedYear) OrElse _
                (Me.ValueForStorage <> result.ValueForStorage) Then
                Return False
            End If

            Return True
        End If
    End Function

    Public Overrides Function GetHashCode() As Integer
        ' Built from the flags only, so results that Equals calls equal always share a hash,
        ' whatever string comparison rules the project uses.
        Dim hash As Integer = 0
        If _isValidLength Then hash = hash Or 1
        If _isValidFormat Then hash = hash Or 2
        If _isValidMonth Then hash = hash Or 4
        If _isValidDay Then hash = hash Or 8
        If _isValidYear Then hash = hash Or 16
        Return hash
    End Function

    Public Overrides Function ToString() As String
        ' Gives only the overall outcome. Read the individual flags to learn which check
        ' failed.
        If Me.IsValid Then
            Return "Valid"
        Else
            Return "Invalid"
        End If
    End Function
End Class 'ValueValidatorFuzzyDateResult

''' <summary>
''' Represents the result of a data value validation operation.
''' </summary>
Public Interface IValueValidatorResult
    ''' <summary>
    ''' Indicates whether the value has passed validation or not.
    ''' </summary>
    ReadOnly Property IsValid() As Boolean
End Interface

Namespace ValidationErrors
''' <summary>
''' Generic group of validation errors. 
''' </summary>
Public Class GroupGeneric
    Inherits ValidationError

    ''' <summary>
    ''' Name is not provided
    ''' </summary>
    Public Shared ReadOnly Property CatalogPageMissingName() As GroupGeneric
        Get
            ' Each access returns a new instance rather than a shared one.
            Return New GroupGeneric(SpecValidationStandardMessages.B_MISSING_NAME_MSG)
        End Get
    End Property

    ''' <summary>
    ''' Protected, so outside code gets instances through the shared properties. Every error carries
    ''' the same group name.
    ''' </summary>
    Protected Sub New(ByVal messageID As Integer)
        MyBase.New(SpecValidationStandardMessages.B_VALIDATION_SPEC_GRP_NAME, messageID)
    End Sub
End Class

End Namespace

''' <summary>
''' Names the form data field that an activity argument feeds (RelationshipConfigurationEditForm).
''' </summary>
<AttributeUsage(AttributeTargets.Property, AllowMultiple:=False)> _
Public NotInheritable Class AssignValuesToFormDataFieldAttribute : Inherits Attribute

    Public Sub New(ByVal fieldName As String)
        _fieldName = fieldName
    End Sub

    Private _fieldName As String
    Public ReadOnly Property FieldName() As String
        Get
            Return _fieldName
        End Get
    End Property

End Class

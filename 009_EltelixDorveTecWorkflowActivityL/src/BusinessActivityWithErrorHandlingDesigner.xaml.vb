''' <summary>
''' Adds no members or logic; an empty code-behind for this designer's XAML markup.
''' </summary>
Public Class BusinessActivityWithErrorHandlingDesigner
End Class

''' <summary>
''' Holds no state or code; an empty code-behind for this designer's XAML.
''' </summary>
Public Class TryRecordOpAndWaitForErrorTaskDesigner
End Class

' Activity designer code-behind whose constructor loads its XAML-defined content through
' InitializeComponent.
Imports System.Xaml
Partial Public Class LogMessageDesigner
    Inherits System.Activities.Presentation.ActivityDesigner

    Public Sub New()
        InitializeComponent()
    End Sub
End Class

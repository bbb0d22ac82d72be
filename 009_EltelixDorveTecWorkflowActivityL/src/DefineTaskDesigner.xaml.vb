' Code-behind class whose constructor loads its XAML-defined designer content through
' InitializeComponent.
Partial Public Class DefineTaskDesigner

    Public Sub New()
        InitializeComponent()
    End Sub
End Class

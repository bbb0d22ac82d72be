' Code-behind class whose constructor loads its XAML-defined designer content through
' InitializeComponent.
Imports System.Activities.Presentation.Metadata
Imports System.ComponentModel.Design

Partial Public Class GetCurrentInstanceIdDesigner

    Public Sub New()
        InitializeComponent()
    End Sub
End Class

' Code-behind for an activity designer; the constructor loads its XAML markup.
Imports System.Activities.Presentation

Partial Public Class CodeTableEntryGetIdDesigner
    Inherits ActivityDesigner
    Public Sub New()
        InitializeComponent()
    End Sub
End Class

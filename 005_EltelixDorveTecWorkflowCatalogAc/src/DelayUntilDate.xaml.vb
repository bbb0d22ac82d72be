Imports System.Activities

' The half of DelayUntilDate that XamlBuildTask generates from DelayUntilDate.xaml (x:Class and
' x:Members) on Windows; that task does not run with the .NET SDK here. The XAML declares no body.
Partial Public Class DelayUntilDate
    Inherits Activity

    Public Property delayUntilUtcDate As InArgument(Of DateTime)

End Class

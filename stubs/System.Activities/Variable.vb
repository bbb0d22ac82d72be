' Stand-in for Windows Workflow Foundation 4's System.Activities (not in Mono), written from the project's callers.
' Variables, delegate arguments and activity actions: named values that live in a scope while it runs.

Namespace System.Activities

    Public MustInherit Class Variable

        Friend Sub New()
        End Sub

        Public Property Name As String

        ''' <summary>Sets the variable to its default as its scope starts.</summary>
        Friend MustOverride Sub Initialize(owner As ActivityInstance)

    End Class

    Public NotInheritable Class Variable(Of T)
        Inherits Variable

        Friend Value As T

        Public Sub New()
        End Sub

        ''' <summary>Evaluated each time the scope starts; Nothing gives default(T).</summary>
        Public Property [Default] As Activity(Of T)

        Public Function [Get](context As ActivityContext) As T
            Return Value
        End Function

        Public Sub [Set](context As ActivityContext, value As T)
            Me.Value = value
        End Sub

        Friend Overrides Sub Initialize(owner As ActivityInstance)
            If [Default] Is Nothing Then
                Value = Nothing
            Else
                Value = owner.Run.Evaluate([Default], owner)
            End If
        End Sub

    End Class

    Public MustInherit Class DelegateArgument

        Friend Sub New()
        End Sub

        Public Property Name As String

    End Class

    Public NotInheritable Class DelegateInArgument(Of T)
        Inherits DelegateArgument

        Friend Value As T

        Public Sub New()
        End Sub

        Public Function [Get](context As ActivityContext) As T
            Return Value
        End Function

    End Class

    Public MustInherit Class ActivityDelegate

        Friend Sub New()
        End Sub

        Public Property Handler As Activity

    End Class

    Public NotInheritable Class ActivityAction(Of T)
        Inherits ActivityDelegate

        Public Property Argument As DelegateInArgument(Of T)

    End Class

End Namespace

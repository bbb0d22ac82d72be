' Stand-in for Windows Workflow Foundation 4's System.Activities (not in Mono), written from the project's callers.
' The expressions an argument, a variable default or a condition is bound to: a constant, a lambda, a variable.

Namespace System.Activities.Expressions

    Friend NotInheritable Class Literal(Of T)
        Inherits CodeActivity(Of T)

        Private ReadOnly _value As T

        Friend Sub New(value As T)
            _value = value
        End Sub

        Protected Overrides Function Execute(context As CodeActivityContext) As T
            Return _value
        End Function

    End Class

    Friend NotInheritable Class LambdaValue(Of T)
        Inherits CodeActivity(Of T)

        Private ReadOnly _expression As Func(Of ActivityContext, T)

        Friend Sub New(expression As Func(Of ActivityContext, T))
            _expression = expression
        End Sub

        Protected Overrides Function Execute(context As CodeActivityContext) As T
            Return _expression(context)
        End Function

    End Class

    Friend NotInheritable Class VariableValue(Of T)
        Inherits CodeActivity(Of T)

        Private ReadOnly _variable As Variable(Of T)

        Friend Sub New(variable As Variable(Of T))
            _variable = variable
        End Sub

        Protected Overrides Function Execute(context As CodeActivityContext) As T
            Return _variable.Get(context)
        End Function

    End Class

End Namespace

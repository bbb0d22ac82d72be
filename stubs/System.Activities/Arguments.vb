' Stand-in for Windows Workflow Foundation 4's System.Activities (not in Mono), written from the project's callers.
' Arguments: each holds its value for the execution under way. An in argument is evaluated from its
' expression before its activity runs; an out argument bound to a variable writes the variable.

Imports System.Activities.Expressions

Namespace System.Activities

    Public MustInherit Class Argument

        Friend Sub New()
        End Sub

        ''' <summary>Called as the owning activity starts, before its work.</summary>
        Friend MustOverride Sub BeforeExecute(owner As ActivityInstance)

        Friend MustOverride Function GetValue() As Object

        Friend MustOverride Sub SetValue(value As Object)

        Friend MustOverride ReadOnly Property IsInput As Boolean

        Friend MustOverride ReadOnly Property IsOutput As Boolean

    End Class

    ''' <summary>What every in argument shares, whatever its type: its expression.</summary>
    Public MustInherit Class InArgument
        Inherits Argument

        Friend Sub New()
        End Sub

        Public ReadOnly Property Expression As Activity
            Get
                Return ExpressionActivity
            End Get
        End Property

        Friend MustOverride ReadOnly Property ExpressionActivity As Activity

    End Class

    Public NotInheritable Class InArgument(Of T)
        Inherits InArgument

        Private _value As T

        Public Sub New()
        End Sub

        Public Sub New(constValue As T)
            Expression = New Literal(Of T)(constValue)
        End Sub

        Public Sub New(expression As Func(Of ActivityContext, T))
            Me.Expression = New LambdaValue(Of T)(expression)
        End Sub

        Public Shadows Property Expression As Activity(Of T)

        Friend Overrides ReadOnly Property ExpressionActivity As Activity
            Get
                Return Expression
            End Get
        End Property

        ''' <summary>The evaluated value; default(T) when nothing is bound.</summary>
        Public Function [Get](context As ActivityContext) As T
            ' Ignores the context and returns the value stored on this argument object, which
            ' BeforeExecute last set; in Windows Workflow Foundation 4 the value lives in the
            ' environment of the activity instance the context belongs to, so each instance holds
            ' its own.
            Return _value
        End Function

        Friend Overrides Sub BeforeExecute(owner As ActivityInstance)
            If Expression Is Nothing Then
                _value = Nothing
            Else
                _value = owner.Run.Evaluate(Expression, owner)
            End If
        End Sub

        Friend Overrides Function GetValue() As Object
            Return _value
        End Function

        Friend Overrides Sub SetValue(value As Object)
            _value = DirectCast(value, T)
        End Sub

        Friend Overrides ReadOnly Property IsInput As Boolean
            Get
                Return True
            End Get
        End Property

        Friend Overrides ReadOnly Property IsOutput As Boolean
            Get
                Return False
            End Get
        End Property

        Public Shared Widening Operator CType(constValue As T) As InArgument(Of T)
            Return New InArgument(Of T)(constValue)
        End Operator

        Public Shared Widening Operator CType(variable As Variable(Of T)) As InArgument(Of T)
            Return New InArgument(Of T) With {.Expression = New VariableValue(Of T)(variable)}
        End Operator

    End Class

    Public NotInheritable Class OutArgument(Of T)
        Inherits Argument

        Private _value As T
        Private ReadOnly _variable As Variable(Of T)

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Private in this stub, so only the widening conversion from a variable binds one; Windows
        ''' Workflow Foundation 4's OutArgument(Of T) has a public constructor taking a variable.
        ''' </summary>
        Private Sub New(variable As Variable(Of T))
            _variable = variable
        End Sub

        ''' <summary>The value set in this execution (or the bound variable's value).</summary>
        Public Function [Get](context As ActivityContext) As T
            If _variable IsNot Nothing Then Return _variable.Value
            Return _value
        End Function

        Public Sub [Set](context As ActivityContext, value As T)
            _value = value
            If _variable IsNot Nothing Then _variable.Value = value
        End Sub

        Friend Overrides Sub BeforeExecute(owner As ActivityInstance)
            _value = Nothing
        End Sub

        Friend Overrides Function GetValue() As Object
            Return [Get](Nothing)
        End Function

        Friend Overrides Sub SetValue(value As Object)
            [Set](Nothing, DirectCast(value, T))
        End Sub

        Friend Overrides ReadOnly Property IsInput As Boolean
            Get
                Return False
            End Get
        End Property

        Friend Overrides ReadOnly Property IsOutput As Boolean
            Get
                Return True
            End Get
        End Property

        Public Shared Widening Operator CType(variable As Variable(Of T)) As OutArgument(Of T)
            Return New OutArgument(Of T)(variable)
        End Operator

    End Class

    Public NotInheritable Class InOutArgument(Of T)
        Inherits Argument

        Private _value As T
        Private ReadOnly _variable As Variable(Of T)

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Private here as well, unlike the public constructor taking a variable in Windows
        ''' Workflow Foundation 4's InOutArgument(Of T).
        ''' </summary>
        Private Sub New(variable As Variable(Of T))
            _variable = variable
        End Sub

        ''' <summary>Reads the bound variable, or the value this argument holds.</summary>
        Public Function [Get](context As ActivityContext) As T
            If _variable IsNot Nothing Then Return _variable.Value
            Return _value
        End Function

        Public Sub [Set](context As ActivityContext, value As T)
            _value = value
            If _variable IsNot Nothing Then _variable.Value = value
        End Sub

        ''' <summary>Unbound, it starts at its type's default; bound, Get reads the variable.</summary>
        Friend Overrides Sub BeforeExecute(owner As ActivityInstance)
            _value = Nothing
        End Sub

        Friend Overrides Function GetValue() As Object
            Return [Get](Nothing)
        End Function

        Friend Overrides Sub SetValue(value As Object)
            [Set](Nothing, DirectCast(value, T))
        End Sub

        Friend Overrides ReadOnly Property IsInput As Boolean
            Get
                Return True
            End Get
        End Property

        Friend Overrides ReadOnly Property IsOutput As Boolean
            Get
                Return True
            End Get
        End Property

        Public Shared Widening Operator CType(variable As Variable(Of T)) As InOutArgument(Of T)
            Return New InOutArgument(Of T)(variable)
        End Operator

    End Class

    ''' <summary>Marks an argument that must be bound.</summary>
    <AttributeUsage(AttributeTargets.Property)>
    Public NotInheritable Class RequiredArgumentAttribute
        Inherits Attribute
    End Class

    ''' <summary>Names a group of arguments that are bound together, one group instead of another.</summary>
    <AttributeUsage(AttributeTargets.Property, AllowMultiple:=True)>
    Public NotInheritable Class OverloadGroupAttribute
        Inherits Attribute

        Public Sub New(groupName As String)
            Me.GroupName = groupName
        End Sub

        Public Property GroupName As String

    End Class

End Namespace

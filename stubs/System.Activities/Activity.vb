' Stand-in for Windows Workflow Foundation 4's System.Activities (not in Mono), written from the project's callers.
' Activity and Activity(Of TResult): the base of every activity; an activity may be made of another tree
' through Implementation, which the runtime asks for once per run.

Imports System.Activities.Expressions

Namespace System.Activities

    Public MustInherit Class Activity

        Private _displayName As String
        Private _implementation As Func(Of Activity)

        Protected Sub New()
        End Sub

        ''' <summary>Defaults to the type's name, without the generic arity suffix.</summary>
        Public Property DisplayName As String
            Get
                If _displayName Is Nothing Then
                    Dim name As String = Me.GetType().Name
                    Dim tick As Integer = name.IndexOf("`"c)
                    If tick >= 0 Then name = name.Substring(0, tick)
                    Return name
                End If
                Return _displayName
            End Get
            Set(value As String)
                _displayName = value
            End Set
        End Property

        Protected Overridable Property Implementation As Func(Of Activity)
            Get
                Return _implementation
            End Get
            Set(value As Func(Of Activity))
                _implementation = value
            End Set
        End Property

        ''' <summary>Called once per run before the first execution: builds the implementation tree.</summary>
        Friend Overridable Sub PrepareForRun(prepared As PreparedActivity)
            Dim builder As Func(Of Activity) = Me.Implementation
            If builder IsNot Nothing Then
                prepared.ImplementationRoot = builder()
            End If
        End Sub

        ''' <summary>Runs the activity's own work once its arguments are evaluated and its variables set.</summary>
        Friend Overridable Sub InternalExecute(instance As ActivityInstance)
            Dim root As Activity = instance.Prepared.ImplementationRoot
            If root IsNot Nothing Then
                instance.Run.Execute(New ActivityInstance(instance.Run, root, instance))
            End If
        End Sub

    End Class

    Public MustInherit Class Activity(Of TResult)
        Inherits Activity

        Public Property Result As OutArgument(Of TResult)

        ''' <summary>The value this activity produced in its last execution.</summary>
        Friend ReadOnly Property ResultValue As TResult
            Get
                If Result Is Nothing Then Return Nothing
                Return Result.Get(Nothing)
            End Get
        End Property

        Public Shared Function FromVariable(variable As Variable(Of TResult)) As Activity(Of TResult)
            Return New VariableValue(Of TResult)(variable)
        End Function

        Public Shared Widening Operator CType(constValue As TResult) As Activity(Of TResult)
            Return New Literal(Of TResult)(constValue)
        End Operator

        Public Shared Widening Operator CType(variable As Variable(Of TResult)) As Activity(Of TResult)
            Return FromVariable(variable)
        End Operator

    End Class

End Namespace

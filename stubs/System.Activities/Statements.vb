' Stand-in for Windows Workflow Foundation 4's System.Activities (not in Mono), written from the project's callers.
' The statements the project builds in code: Sequence, Assign, TryCatch with Catch, and Flowchart with its nodes.

Imports System.Collections.ObjectModel

Namespace System.Activities.Statements

    ''' <summary>Runs its activities one after another.</summary>
    Public NotInheritable Class Sequence
        Inherits NativeActivity

        ''' <summary>
        ''' Unlike WF4's Sequence, this stub has no Variables collection, so a sequence here cannot
        ''' declare variables of its own.
        ''' </summary>
        Private ReadOnly _activities As New Collection(Of Activity)

        Public ReadOnly Property Activities As Collection(Of Activity)
            Get
                Return _activities
            End Get
        End Property

        Protected Overrides Sub Execute(context As NativeActivityContext)
            ScheduleFrom(context, 0)
        End Sub

        Private Sub ScheduleFrom(context As NativeActivityContext, index As Integer)
            Do While index < _activities.Count AndAlso _activities(index) Is Nothing
                index += 1
            Loop
            If index < _activities.Count Then
                Dim nextIndex As Integer = index + 1
                context.ScheduleActivity(_activities(index), Sub(c, completed) ScheduleFrom(c, nextIndex))
            End If
        End Sub

    End Class

    ''' <summary>Writes the value to the target.</summary>
    Public NotInheritable Class Assign(Of T)
        Inherits CodeActivity

        Public Property [To] As OutArgument(Of T)

        Public Property Value As InArgument(Of T)

        ''' <summary>
        ''' This stub makes no required-argument check, unlike WF4, where To and Value on Assign are
        ''' required arguments and leaving one unbound fails validation before the run starts.
        ''' </summary>
        Protected Overrides Sub Execute(context As CodeActivityContext)
            [To].Set(context, Value.Get(context))
        End Sub

    End Class

    ''' <summary>Runs Try; a fault goes to the first Catch whose exception type it is, else on up.</summary>
    Public NotInheritable Class TryCatch
        Inherits NativeActivity

        ''' <summary>
        ''' Unlike WF4's TryCatch, this stub has no Finally or Variables property; only Try and
        ''' Catches exist.
        ''' </summary>
        Private ReadOnly _catches As New Collection(Of [Catch])

        Public Property [Try] As Activity

        Public ReadOnly Property Catches As Collection(Of [Catch])
            Get
                Return _catches
            End Get
        End Property

        Protected Overrides Sub Execute(context As NativeActivityContext)
            If [Try] IsNot Nothing Then
                context.ScheduleActivity([Try], Nothing, Function(ex) FindCatch(ex) IsNot Nothing, AddressOf OnFaulted)
            End If
        End Sub

        Private Function FindCatch(ex As Exception) As [Catch]
            For Each candidate In _catches
                If candidate.ExceptionType.IsInstanceOfType(ex) Then Return candidate
            Next
            Return Nothing
        End Function

        Private Sub OnFaulted(context As NativeActivityContext, ex As Exception)
            FindCatch(ex).ScheduleHandler(context, ex)
        End Sub

    End Class

    Public MustInherit Class [Catch]

        Friend Sub New()
        End Sub

        Public MustOverride ReadOnly Property ExceptionType As Type

        Friend MustOverride Sub ScheduleHandler(context As NativeActivityContext, ex As Exception)

    End Class

    Public NotInheritable Class [Catch](Of TException As Exception)
        Inherits [Catch]

        Public Property Action As ActivityAction(Of TException)

        Public Overrides ReadOnly Property ExceptionType As Type
            Get
                Return GetType(TException)
            End Get
        End Property

        ''' <summary>The handler sees the exception through the action's argument.</summary>
        Friend Overrides Sub ScheduleHandler(context As NativeActivityContext, ex As Exception)
            If Action Is Nothing Then Return
            If Action.Argument IsNot Nothing Then Action.Argument.Value = DirectCast(ex, TException)
            If Action.Handler IsNot Nothing Then context.ScheduleActivity(Action.Handler, Nothing)
        End Sub

    End Class

    ''' <summary>Starts its variables at their defaults, then walks from StartNode until a node leads nowhere.</summary>
    Public NotInheritable Class Flowchart
        Inherits NativeActivity

        ''' <summary>
        ''' Unlike WF4's Flowchart, this stub has no Nodes collection; the nodes are known only
        ''' through StartNode and the links between them.
        ''' </summary>
        Private ReadOnly _variables As New Collection(Of Variable)

        Public ReadOnly Property Variables As Collection(Of Variable)
            Get
                Return _variables
            End Get
        End Property

        Public Property StartNode As FlowNode

        Protected Overrides Sub CacheMetadata(metadata As NativeActivityMetadata)
            MyBase.CacheMetadata(metadata)
            For Each variable In _variables
                metadata.AddScopeVariable(variable)
            Next
        End Sub

        Protected Overrides Sub Execute(context As NativeActivityContext)
            RunFrom(context, StartNode)
        End Sub

        ''' <summary>Schedules the next step's action or decision's condition, going on when it completes.</summary>
        Private Sub RunFrom(context As NativeActivityContext, node As FlowNode)
            Do While node IsNot Nothing
                Dim stepNode = TryCast(node, FlowStep)
                If stepNode IsNot Nothing Then
                    If stepNode.Action IsNot Nothing Then
                        context.ScheduleActivity(stepNode.Action, Sub(c, completed) RunFrom(c, stepNode.Next))
                        Return
                    End If
                    node = stepNode.Next
                Else
                    Dim decision = DirectCast(node, FlowDecision)
                    context.ScheduleActivity(decision.Condition,
                        Sub(c, completed) RunFrom(c, If(decision.Condition.ResultValue, decision.True, decision.False)))
                    Return
                End If
            Loop
        End Sub

    End Class

    Public MustInherit Class FlowNode

        Friend Sub New()
        End Sub

    End Class

    Public NotInheritable Class FlowStep
        Inherits FlowNode

        Public Property Action As Activity

        Public Property [Next] As FlowNode

    End Class

    Public NotInheritable Class FlowDecision
        Inherits FlowNode

        Public Property Condition As Activity(Of Boolean)

        Public Property [True] As FlowNode

        Public Property [False] As FlowNode

    End Class

End Namespace

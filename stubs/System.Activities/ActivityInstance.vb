' Stand-in for Windows Workflow Foundation 4's System.Activities (not in Mono), written from the project's callers.
' One execution of an activity: its place in the tree, its execution properties and the children it has
' scheduled, run in order on the calling thread.

Namespace System.Activities

    Public NotInheritable Class ActivityInstance

        Private Structure ScheduledChild
            Public Instance As ActivityInstance
            Public OnCompleted As CompletionCallback
            Public CanHandle As Func(Of Exception, Boolean)
            Public OnFaulted As Action(Of NativeActivityContext, Exception)
        End Structure

        Friend ReadOnly Run As WorkflowRun
        Friend ReadOnly Activity As Activity
        Friend ReadOnly Parent As ActivityInstance
        Friend ReadOnly Properties As New Dictionary(Of String, Object)
        Friend Prepared As PreparedActivity

        Private ReadOnly _scheduled As New Queue(Of ScheduledChild)

        Friend Sub New(run As WorkflowRun, activity As Activity, parent As ActivityInstance)
            If activity Is Nothing Then Throw New ArgumentNullException("activity")
            Me.Run = run
            Me.Activity = activity
            Me.Parent = parent
        End Sub

        Friend Function FindProperty(name As String) As Object
            Dim scope As ActivityInstance = Me
            Do While scope IsNot Nothing
                Dim value As Object = Nothing
                If scope.Properties.TryGetValue(name, value) Then Return value
                scope = scope.Parent
            Loop
            Return Nothing
        End Function

        ''' <summary>
        ''' Runs one piece of the activity's work with every execution property it can see (the nearest
        ''' under each name) set up on the thread, and cleaned up afterwards in reverse order.
        ''' </summary>
        Friend Sub RunWorkItem(work As Action)
            Dim names As New HashSet(Of String)
            Dim visible As New List(Of IExecutionProperty)
            Dim scope As ActivityInstance = Me
            Do While scope IsNot Nothing
                For Each entry In scope.Properties
                    If names.Add(entry.Key) Then
                        Dim executionProperty = TryCast(entry.Value, IExecutionProperty)
                        If executionProperty IsNot Nothing Then visible.Add(executionProperty)
                    End If
                Next
                scope = scope.Parent
            Loop
            visible.Reverse()

            Dim setUp As New List(Of IExecutionProperty)
            Try
                For Each executionProperty In visible
                    executionProperty.SetupWorkflowThread()
                    setUp.Add(executionProperty)
                Next
                work()
            Finally
                For i As Integer = setUp.Count - 1 To 0 Step -1
                    setUp(i).CleanupWorkflowThread()
                Next
            End Try
        End Sub

        Friend Function Schedule(activity As Activity, onCompleted As CompletionCallback, canHandle As Func(Of Exception, Boolean), onFaulted As Action(Of NativeActivityContext, Exception)) As ActivityInstance
            Dim child As New ActivityInstance(Run, activity, Me)
            _scheduled.Enqueue(New ScheduledChild With {.Instance = child, .OnCompleted = onCompleted, .CanHandle = canHandle, .OnFaulted = onFaulted})
            Return child
        End Function

        ''' <summary>
        ''' Runs the scheduled children one after another. A child's fault goes to its fault handler when
        ''' one accepts it, else on up unchanged. Callbacks may schedule more children.
        ''' </summary>
        Friend Sub RunScheduled(context As NativeActivityContext)
            Do While _scheduled.Count > 0
                Dim item As ScheduledChild = _scheduled.Dequeue()
                Dim faulted As Exception = Nothing
                If item.CanHandle Is Nothing Then
                    Run.Execute(item.Instance)
                Else
                    Try
                        Run.Execute(item.Instance)
                    Catch ex As Exception When item.CanHandle(ex)
                        faulted = ex
                    End Try
                End If
                If faulted IsNot Nothing Then
                    RunWorkItem(Sub() item.OnFaulted(context, faulted))
                ElseIf item.OnCompleted IsNot Nothing Then
                    RunWorkItem(Sub() item.OnCompleted(context, item.Instance))
                End If
            Loop
        End Sub

    End Class

End Namespace

' Stand-in for Windows Workflow Foundation 4's System.Activities (not in Mono), written from the project's callers.
' The contexts an activity's work is handed: instance ID, extensions, argument values, tracking,
' execution properties and scheduling.

Imports System.Activities.Tracking

Namespace System.Activities

    Public Class ActivityContext

        Friend ReadOnly Instance As ActivityInstance

        Friend Sub New(instance As ActivityInstance)
            Me.Instance = instance
        End Sub

        Public ReadOnly Property WorkflowInstanceId As Guid
            Get
                Return Instance.Run.InstanceId
            End Get
        End Property

        ''' <summary>The first extension of the run that is a T, or Nothing.</summary>
        Public Function GetExtension(Of T As Class)() As T
            Return Instance.Run.GetExtension(Of T)()
        End Function

        Public Function GetValue(Of T)(argument As InArgument(Of T)) As T
            Return argument.Get(Me)
        End Function

    End Class

    Public Class CodeActivityContext
        Inherits ActivityContext

        Friend Sub New(instance As ActivityInstance)
            MyBase.New(instance)
        End Sub

        ''' <summary>Hands the record to every tracking participant among the run's extensions.</summary>
        Public Sub Track(record As CustomTrackingRecord)
            Instance.Run.Track(record)
        End Sub

    End Class

    Public NotInheritable Class AsyncCodeActivityContext
        Inherits CodeActivityContext

        Friend Sub New(instance As ActivityInstance)
            MyBase.New(instance)
        End Sub

        Public Property UserState As Object

        ''' <summary>A synchronous run is never cancelled.</summary>
        Public ReadOnly Property IsCancellationRequested As Boolean
            Get
                Return False
            End Get
        End Property

    End Class

    Public Class NativeActivityContext
        Inherits ActivityContext

        Friend Sub New(instance As ActivityInstance)
            MyBase.New(instance)
        End Sub

        Public ReadOnly Property Properties As ExecutionProperties
            Get
                Return New ExecutionProperties(Instance)
            End Get
        End Property

        ''' <summary>
        ''' The child runs after the current Execute or callback returns; onCompleted then runs in this
        ''' activity's context.
        ''' </summary>
        Public Function ScheduleActivity(activity As Activity, onCompleted As CompletionCallback) As ActivityInstance
            Return Instance.Schedule(activity, onCompleted, Nothing, Nothing)
        End Function

        ''' <summary>As ScheduleActivity, with faults the filter accepts handed to onFaulted instead of thrown on.</summary>
        Friend Function ScheduleActivity(activity As Activity, onCompleted As CompletionCallback, canHandle As Func(Of Exception, Boolean), onFaulted As Action(Of NativeActivityContext, Exception)) As ActivityInstance
            Return Instance.Schedule(activity, onCompleted, canHandle, onFaulted)
        End Function

    End Class

End Namespace

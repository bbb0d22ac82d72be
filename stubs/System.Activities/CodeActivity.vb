' Stand-in for Windows Workflow Foundation 4's System.Activities (not in Mono), written from the project's callers.
' CodeActivity, CodeActivity(Of TResult) and AsyncCodeActivity(Of TResult): activities whose work is one call
' (or one Begin/End pair), run with the execution properties in force around it.

Imports System.Threading

Namespace System.Activities

    Public MustInherit Class CodeActivity
        Inherits Activity

        Protected MustOverride Sub Execute(context As CodeActivityContext)

        Friend Overrides Sub InternalExecute(instance As ActivityInstance)
            Dim context As New CodeActivityContext(instance)
            instance.RunWorkItem(Sub() Execute(context))
        End Sub

    End Class

    Public MustInherit Class CodeActivity(Of TResult)
        Inherits Activity(Of TResult)

        Protected MustOverride Function Execute(context As CodeActivityContext) As TResult

        Friend Overrides Sub InternalExecute(instance As ActivityInstance)
            Dim context As New CodeActivityContext(instance)
            instance.RunWorkItem(Sub() Result.Set(context, Execute(context)))
        End Sub

    End Class

    Public MustInherit Class AsyncCodeActivity(Of TResult)
        Inherits Activity(Of TResult)

        Protected MustOverride Function BeginExecute(context As AsyncCodeActivityContext, callback As AsyncCallback, state As Object) As IAsyncResult

        Protected MustOverride Function EndExecute(context As AsyncCodeActivityContext, result As IAsyncResult) As TResult

        ''' <summary>The base has nothing to undo. A synchronous run is never cancelled.</summary>
        Protected Overridable Sub Cancel(context As AsyncCodeActivityContext)
        End Sub

        ''' <summary>
        ''' Begins the work, waits on this thread until the callback reports completion (every Begin
        ''' method calls it), then ends it on the same context, so UserState set in BeginExecute is
        ''' there in EndExecute.
        ''' </summary>
        Friend Overrides Sub InternalExecute(instance As ActivityInstance)
            Dim context As New AsyncCodeActivityContext(instance)
            Dim completed As New ManualResetEvent(False)
            Dim asyncResult As IAsyncResult = Nothing
            instance.RunWorkItem(Sub() asyncResult = BeginExecute(context, Sub(ar) completed.Set(), Nothing))
            completed.WaitOne()
            instance.RunWorkItem(Sub() Result.Set(context, EndExecute(context, asyncResult)))
        End Sub

    End Class

End Namespace

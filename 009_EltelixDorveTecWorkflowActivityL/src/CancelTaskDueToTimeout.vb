Imports System.Activities
Imports Eltelix.DorveTec.Workflow.Service

Public Class CancelTaskDueToTimeout
    Inherits CodeActivity

    ''' <summary>
    ''' Gets or sets the ID of the task to cancel.
    ''' </summary>
    Public Property TaskId() As InArgument(Of Guid)

    Protected Overrides Sub Execute(ByVal context As CodeActivityContext)

        ' The id is passed on exactly as read. This activity makes no check of its own, not
        ' even for Guid.Empty.
        ServiceUtility.CancelTaskDueToTimeout(Me.TaskId.Get(context), context)

    End Sub

End Class

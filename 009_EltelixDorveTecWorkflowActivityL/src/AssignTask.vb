Imports System.Activities
Imports System.Diagnostics

Imports Eltelix.DorveTec.Workflow.Contracts
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Workflow.Service


''' <summary>
''' Assigns a workflow task and ties it to the innermost enclosing BusinessActivity, if there is
''' one.
''' </summary>
Public Class AssignTask
    Inherits NativeActivity

    '''<summary>
    ''' Contains a structure that can be serialized and includes all information needed to insert 
    ''' workflow tasks into the database.
    '''</summary>
    <RequiredArgument()> _
    Public Property TaskData() As InArgument(Of WorkflowTaskData)

    Protected Overrides Sub Execute(ByVal context As NativeActivityContext)
        Dim taskDataValue As WorkflowTaskData = Me.TaskData.Get(context)
        ' RequiredArgument only makes sure the argument is bound. The bound expression can
        ' still produce Nothing.
        If taskDataValue Is Nothing Then
            Throw New InvalidOperationException("no TaskData argument is available in this activity instance")
        End If

        ' Make sure Biz Activity scope is considered
        Dim parentBusinessActivityId As Guid
        ' Guid.Empty when the task is not inside any BusinessActivity.
        parentBusinessActivityId = BusinessActivity.GetCurrentParentBusinessActivityId(context)

        ServiceUtility.AssignTask(taskDataValue, context, parentBusinessActivityId)
    End Sub
End Class

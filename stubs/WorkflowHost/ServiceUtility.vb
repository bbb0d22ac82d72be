' Stand-in for the workflow host's ServiceUtility (Eltelix.DorveTec.Workflow.Service), which is not in the
' repository: the host calls part 009's activities make, written against the in-memory WorkflowDatabase.

Imports System.Activities
Imports Eltelix.DorveTec.Workflow.Contracts
Imports Eltelix.DorveTec.Workflow.Service.Extensions

Namespace Eltelix.DorveTec.Workflow.Service

    Public NotInheritable Class ServiceUtility

        Private Sub New()
        End Sub

        ''' <summary>The host's extension of the running workflow; the instance gets its WORKFLOWINSTANCEINFO row.</summary>
        Public Shared Function GetDorveTecWorkflowExtension(context As ActivityContext) As DorveTecWorkflowExtension
            Dim extension = context.GetExtension(Of DorveTecWorkflowExtension)()
            If extension Is Nothing Then
                Throw New InvalidOperationException("The workflow host has not added a DorveTecWorkflowExtension to this workflow instance.")
            End If
            WorkflowDatabase.Of(extension.SQLConnectionString).RegisterInstance(context.WorkflowInstanceId)
            Return extension
        End Function

        Public Shared Function GetWorkflowInstanceInfoRecordId(workflowInstanceId As Guid, sqlConnectionString As String) As Guid
            Return WorkflowDatabase.Of(sqlConnectionString).GetInstanceRecordId(workflowInstanceId)
        End Function

        ''' <summary>Puts the task in its inbox, under the given business activity (none when Guid.Empty).</summary>
        Public Shared Sub AssignTask(taskData As WorkflowTaskData, context As NativeActivityContext, parentBusinessActivityId As Guid)
            Dim db = DatabaseOf(context)
            Dim row As New WorkflowTaskRow With {
                .TaskData = taskData,
                .WorkflowInstanceInfoId = db.GetInstanceRecordId(context.WorkflowInstanceId)
            }
            If parentBusinessActivityId <> Guid.Empty Then row.BusinessActivityId = parentBusinessActivityId
            SyncLock db
                db.Tasks.Add(row)
            End SyncLock
        End Sub

        Public Shared Sub CancelTaskDueToTimeout(taskId As Guid, context As CodeActivityContext)
            Dim db = DatabaseOf(context)
            SyncLock db
                For Each row In db.Tasks
                    If row.TaskData.TaskId = taskId Then row.CancelledDueToTimeout = True
                Next
            End SyncLock
        End Sub

        ''' <summary>The start input of the running instance.</summary>
        Public Shared Function GetStartInputDataFormItemXml(context As CodeActivityContext) As String
            Dim db = DatabaseOf(context)
            Return db.GetStartInputDataFormItemXml(db.GetInstanceRecordId(context.WorkflowInstanceId))
        End Function

        ''' <summary>The start input of the given instance record.</summary>
        Public Shared Function GetStartInputDataFormItemXml(context As CodeActivityContext, workflowInstanceRecordId As Guid) As String
            Return DatabaseOf(context).GetStartInputDataFormItemXml(workflowInstanceRecordId)
        End Function

        Public Shared Sub LogInstanceMessage(context As ActivityContext, msg As String, msgType As WorkflowLogMessageType, source As WorkflowLogSourceCode)
            Dim db = DatabaseOf(context)
            Dim row As New WorkflowLogRow With {
                .WorkflowInstanceInfoId = db.GetInstanceRecordId(context.WorkflowInstanceId),
                .Message = msg,
                .MessageType = msgType,
                .Source = source,
                .LoggedAt = DateTimeOffset.Now
            }
            SyncLock db
                db.LogEntries.Add(row)
            End SyncLock
        End Sub

        Private Shared Function DatabaseOf(context As ActivityContext) As WorkflowDatabase
            Return WorkflowDatabase.Of(GetDorveTecWorkflowExtension(context).SQLConnectionString)
        End Function

    End Class

End Namespace

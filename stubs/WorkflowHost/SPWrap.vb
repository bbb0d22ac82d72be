' Stand-in for the host's generated stored procedure wrappers (SPWrap) that part 009 calls, which are not in the
' repository: each writes what the procedure would to the in-memory WorkflowDatabase of the connection.

Imports System.Data.SqlClient

Namespace Eltelix.DorveTec.Workflow.Service.SPWrap

    Public NotInheritable Class USP_BBWORKFLOW_BUSINESSACTIVITY_ADD
        Public NotInheritable Class WrapperRoutines
            ''' <summary>Adds a business activity's start row; returns the rows affected.</summary>
            Public Shared Function ExecuteNonQuery(connection As SqlConnection, id As Guid?, workflowInstanceInfoId As Guid,
                                                   changeAgentId As Guid?, name As String, description As String,
                                                   startedAt As DateTimeOffset, startMessage As String, detailCode As Integer?,
                                                   parentId As Guid?, commandTimeout As Integer, retries As Integer) As Integer
                ' Unlike the real wrapper, which calls the stored procedure over this connection,
                ' this stub reads only the connection's ConnectionString as the key to an
                ' in-memory WorkflowDatabase; it never opens the connection or sends a command,
                ' and the same holds for the other two wrappers.
                Dim db = WorkflowDatabase.Of(connection.ConnectionString)
                Dim row As New BusinessActivityRow With {
                    .Id = If(id, Guid.NewGuid()), .WorkflowInstanceInfoId = workflowInstanceInfoId, .ChangeAgentId = changeAgentId,
                    .Name = name, .Description = description, .StartedAt = startedAt, .StartMessage = startMessage,
                    .DetailCode = detailCode, .ParentId = parentId}
                SyncLock db
                    db.BusinessActivities.Add(row)
                End SyncLock
                Return 1
            End Function
        End Class
    End Class

    Public NotInheritable Class USP_BBWORKFLOW_BUSINESSACTIVITY_END
        Public NotInheritable Class WrapperRoutines
            ''' <summary>Ends the business activity's row; returns the rows affected.</summary>
            Public Shared Function ExecuteNonQuery(connection As SqlConnection, id As Guid?, changeAgentId As Guid?,
                                                   endedAt As DateTimeOffset?, endMessage As String,
                                                   commandTimeout As Integer, retries As Integer) As Integer
                Dim db = WorkflowDatabase.Of(connection.ConnectionString)
                Dim count As Integer
                SyncLock db
                    For Each row In db.BusinessActivities
                        If id.HasValue AndAlso row.Id = id.Value Then
                            row.EndedAt = endedAt
                            row.EndChangeAgentId = changeAgentId
                            row.EndMessage = endMessage
                            count += 1
                        End If
                    Next
                End SyncLock
                Return count
            End Function
        End Class
    End Class

    Public NotInheritable Class USP_BBWORKFLOW_WORKFLOW_INSTANCE_UPDATE_STATUS_STARTED
        Public NotInheritable Class WrapperRoutines
            ''' <summary>Marks the instance record started by the given change agent and runtime instance.</summary>
            Public Shared Function ExecuteNonQuery(connection As SqlConnection, workflowInstanceInfoId As Guid, changeAgentId As Guid,
                                                   workflowInstanceId As Guid, commandTimeout As Integer, retries As Integer) As Integer
                Dim db = WorkflowDatabase.Of(connection.ConnectionString)
                SyncLock db
                    db.StatusChanges.Add(New WorkflowStatusChangeRow With {
                        .WorkflowInstanceInfoId = workflowInstanceInfoId, .ChangeAgentId = changeAgentId,
                        .WorkflowInstanceId = workflowInstanceId, .Status = "Started"})
                End SyncLock
                Return 1
            End Function
        End Class
    End Class

End Namespace

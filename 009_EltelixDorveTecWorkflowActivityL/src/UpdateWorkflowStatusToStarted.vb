' Marks a workflow instance record as started by calling a stored-procedure wrapper over a SQL
' connection taken from the workflow extension. The call passes the record id, the extension's
' change agent id and the runtime's own workflow instance id.
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.Service
Imports Eltelix.DorveTec.Workflow.Service.WebHealthEvents
Imports System.Activities.Statements
Imports System.ComponentModel.Design
Imports Eltelix.DorveTec.Workflow.Service.Extensions
Imports System.Activities.Presentation.Metadata


Public NotInheritable Class UpdateWorkflowStatusToStarted
    Inherits CodeActivity

#Region "Arguments"
    <RequiredArgument()> _
    Public Property WorkflowInstanceRecordId() As InArgument(Of Guid)
#End Region
    Protected Overrides Sub Execute(ByVal context As CodeActivityContext)
        ' Required argument that identifies the database row to update, separate from the
        ' context.WorkflowInstanceId passed below.
        Dim instanceRecordId = context.GetValue(Of Guid)(Me.WorkflowInstanceRecordId)

        ' The extension supplies both the change agent recorded with the update and the connection
        ' string.
        Dim workflowExtension = ServiceUtility.GetDorveTecWorkflowExtension(context)
        Dim changeAgentId = workflowExtension.ChangeAgentId
        WorkflowTraceEvent.RaiseInfoEvent("updating status to started...", 2010061656, Me)

        Using dbConnection = New SqlClient.SqlConnection(workflowExtension.SQLConnectionString)
            dbConnection.Open()
            ' Runs synchronously on the open connection. The Using block disposes the connection
            ' even if the call throws.
            SPWrap.USP_BBWORKFLOW_WORKFLOW_INSTANCE_UPDATE_STATUS_STARTED.WrapperRoutines.ExecuteNonQuery(dbConnection,
                                                                          instanceRecordId,
                                                                          changeAgentId,
                                                                          context.WorkflowInstanceId,
                                                                          0,
                                                                          0)
            dbConnection.Close()
        End Using

    End Sub

End Class

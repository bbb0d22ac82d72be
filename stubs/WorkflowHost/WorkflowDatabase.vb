' Stand-in for the workflow tables of the host's SQL database (WORKFLOWINSTANCEINFO, business activities, tasks,
' instance log), which the host program and its stored procedures keep. Held in memory, one database per
' data source and catalog of a connection string, so a test can read what the activities handed the host.

Imports System.Data.SqlClient
Imports Eltelix.DorveTec.Workflow.Contracts

Namespace Eltelix.DorveTec.Workflow.Service

    Public NotInheritable Class WorkflowDatabase

        Private Shared ReadOnly _databases As New Dictionary(Of String, WorkflowDatabase)(StringComparer.OrdinalIgnoreCase)

        Private ReadOnly _instanceRecordIds As New HashSet(Of Guid)
        Private ReadOnly _startInputXml As New Dictionary(Of Guid, String)

        Public ReadOnly BusinessActivities As New List(Of BusinessActivityRow)
        Public ReadOnly Tasks As New List(Of WorkflowTaskRow)
        Public ReadOnly LogEntries As New List(Of WorkflowLogRow)
        Public ReadOnly StatusChanges As New List(Of WorkflowStatusChangeRow)

        ''' <summary>The database a connection string names (its data source and initial catalog).</summary>
        Public Shared Function [Of](connectionString As String) As WorkflowDatabase
            Dim builder As New SqlConnectionStringBuilder(connectionString)
            Dim key As String = builder.DataSource & "|" & builder.InitialCatalog
            SyncLock _databases
                Dim db As WorkflowDatabase = Nothing
                If Not _databases.TryGetValue(key, db) Then
                    db = New WorkflowDatabase()
                    _databases.Add(key, db)
                End If
                Return db
            End SyncLock
        End Function

        ''' <summary>
        ''' Adds the WORKFLOWINSTANCEINFO row of a running instance the first time the host sees it (the host
        ''' registers every instance it runs). The row's ID is the runtime's instance ID, as GetCurrentInstanceId
        ''' takes it to be.
        ''' </summary>
        Public Function RegisterInstance(workflowInstanceId As Guid) As Guid
            SyncLock Me
                _instanceRecordIds.Add(workflowInstanceId)
            End SyncLock
            Return workflowInstanceId
        End Function

        ''' <summary>The WORKFLOWINSTANCEINFO ID of a workflow instance, Guid.Empty if it has none.</summary>
        Public Function GetInstanceRecordId(workflowInstanceId As Guid) As Guid
            SyncLock Me
                Return If(_instanceRecordIds.Contains(workflowInstanceId), workflowInstanceId, Guid.Empty)
            End SyncLock
        End Function

        ''' <summary>The start input data form item (XML) an instance record was started with.</summary>
        Public Sub SetStartInputDataFormItemXml(instanceRecordId As Guid, xml As String)
            SyncLock Me
                _startInputXml(instanceRecordId) = xml
            End SyncLock
        End Sub

        Public Function GetStartInputDataFormItemXml(instanceRecordId As Guid) As String
            SyncLock Me
                Dim xml As String = Nothing
                _startInputXml.TryGetValue(instanceRecordId, xml)
                Return xml
            End SyncLock
        End Function

    End Class

    Public Class BusinessActivityRow
        Public Property Id As Guid
        Public Property WorkflowInstanceInfoId As Guid
        Public Property ChangeAgentId As Guid?
        Public Property Name As String
        Public Property Description As String
        Public Property StartedAt As DateTimeOffset
        Public Property StartMessage As String
        Public Property DetailCode As Integer?
        Public Property ParentId As Guid?
        Public Property EndedAt As DateTimeOffset?
        Public Property EndChangeAgentId As Guid?
        Public Property EndMessage As String
    End Class

    Public Class WorkflowTaskRow
        Public Property TaskData As WorkflowTaskData
        Public Property WorkflowInstanceInfoId As Guid
        Public Property BusinessActivityId As Guid?
        Public Property CancelledDueToTimeout As Boolean
    End Class

    Public Class WorkflowLogRow
        Public Property WorkflowInstanceInfoId As Guid
        Public Property Message As String
        Public Property MessageType As WorkflowLogMessageType
        Public Property Source As WorkflowLogSourceCode
        Public Property LoggedAt As DateTimeOffset
    End Class

    Public Class WorkflowStatusChangeRow
        Public Property WorkflowInstanceInfoId As Guid
        Public Property ChangeAgentId As Guid
        Public Property WorkflowInstanceId As Guid
        Public Property Status As String
    End Class

End Namespace

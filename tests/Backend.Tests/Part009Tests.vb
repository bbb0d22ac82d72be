Imports System.Activities
Imports System.Activities.Statements
Imports Xunit
Imports Eltelix.DorveTec.Workflow.ActivityLibrary
Imports Eltelix.DorveTec.Workflow.Contracts
Imports Eltelix.DorveTec.Workflow.Service
Imports Eltelix.DorveTec.Workflow.Service.Extensions

''' <summary>
''' Part 009's activities run through WorkflowInvoker with the workflow host stand-in's extension, each
''' run against its own in-memory database on the stand-in SQL endpoint.
''' </summary>
Public Class Part009Tests

    ''' <summary>
    ''' The SQL endpoint is started once, when the class is first used, and is shared by every test.
    ''' Tests stay apart only because each run asks it for a database under a new name.
    ''' </summary>
    Private Shared ReadOnly Sql As StandInSqlServer = StandInSqlServer.Start()

    ''' <summary>
    ''' Invokes the activity synchronously and returns its output arguments. The ByRef db gives the
    ''' caller the database the run wrote to, so the test can inspect its rows after Invoke returns.
    ''' </summary>
    Private Shared Function Run(ByVal activity As Activity, ByRef db As WorkflowDatabase) As IDictionary(Of String, Object)
        ' A new GUID in N format (32 hex digits, no dashes) names the database, so no two runs
        ' write to the same one.
        Dim connectionString = Sql.ConnectionString(Guid.NewGuid().ToString("N"))
        Dim invoker As New WorkflowInvoker(activity)
        ' The extension is added before Invoke so that activities in the run can find it. It
        ' carries the same connection string that db is opened on below, plus a new ChangeAgentId
        ' for each run.
        invoker.Extensions.Add(New DorveTecWorkflowExtension With {.SQLConnectionString = connectionString, .ChangeAgentId = Guid.NewGuid()})
        db = WorkflowDatabase.Of(connectionString)
        Return invoker.Invoke()
    End Function

    ''' <summary>
    ''' Single throws unless exactly one row has the name, so each test gives its business
    ''' activities distinct DisplayNames.
    ''' </summary>
    Private Shared Function Row(ByVal db As WorkflowDatabase, ByVal name As String) As BusinessActivityRow
        Return db.BusinessActivities.Single(Function(r) r.Name = name)
    End Function

    <Fact>
    Public Sub BusinessActivity_RecordsStartAndEndRowsAroundItsChild()
        Dim db As WorkflowDatabase = Nothing
        ' DetailLevel Low should be stored as DetailCode 2. The LogMessage child shows that the
        ' child really ran inside the business activity.
        Dim outputs = Run(New BusinessActivity With {
            .DisplayName = "Post", .DetailLevel = BusinessActivityDetailLevel.Low,
            .StartMessage = "starting", .EndMessage = "done",
            .Activity = New LogMessage With {.Message = "inside"}}, db)

        Dim r = Row(db, "Post")
        ' The BusinessActivityRecordId output is the Id of the row the activity wrote.
        Assert.Equal(r.Id, outputs("BusinessActivityRecordId"))
        Assert.Equal("starting", r.StartMessage)
        Assert.Equal("done", r.EndMessage)
        Assert.Equal(2, r.DetailCode)
        Assert.Null(r.ParentId)
        ' EndedAt is set, so the end of the activity was recorded after the child finished.
        Assert.True(r.EndedAt.HasValue)
        Assert.Equal("inside", db.LogEntries.Single().Message)
        ' The child's log entry carries the same workflow instance id as the business activity's
        ' row.
        Assert.Equal(r.WorkflowInstanceInfoId, db.LogEntries.Single().WorkflowInstanceInfoId)
    End Sub

    <Fact>
    Public Sub NestedBusinessActivities_RecordTheirParentsId()
        Dim db As WorkflowDatabase = Nothing
        Dim body As New Sequence()
        ' The tree built here is Outer holding a sequence of First (which wraps Inner) and then
        ' Second. That checks both nesting and the sibling that follows a nested pair.
        body.Activities.Add(New BusinessActivity With {.DisplayName = "First", .Activity = New BusinessActivity With {.DisplayName = "Inner"}})
        body.Activities.Add(New BusinessActivity With {.DisplayName = "Second"})
        Run(New BusinessActivity With {.DisplayName = "Outer", .Activity = body}, db)

        Dim outer = Row(db, "Outer")
        Assert.Null(outer.ParentId)
        Assert.Equal(outer.Id, Row(db, "First").ParentId)
        ' Inner's parent is First, not Outer: a row's parent is the innermost business activity
        ' still running.
        Assert.Equal(Row(db, "First").Id, Row(db, "Inner").ParentId)
        ' Once First has ended, the next sibling's parent is Outer again.
        Assert.Equal(outer.Id, Row(db, "Second").ParentId)
        ' When EndMessage is not set, the stored end message is an empty string, not Nothing.
        Assert.Equal("", Row(db, "Inner").EndMessage)
    End Sub

    <Fact>
    Public Sub DefineTaskThenAssignTask_HandsTheTaskToTheHostUnderItsBusinessActivity()
        Dim db As WorkflowDatabase = Nothing
        ' UserCanComplete is left unset, and the assertions below show it arrives as False.
        Dim define As New DefineTask With {.TaskSubject = "Check gift", .TaskDescription = "<b>Check</b>", .TaskInboxName = "Finance", .UserCanCancel = True}
        Dim body As New Sequence()
        body.Activities.Add(define)
        ' AssignTask reads DefineTask's Result through the context at run time. DefineTask must
        ' therefore come first in the Sequence, so the value exists when AssignTask reads it.
        body.Activities.Add(New AssignTask With {.TaskData = New InArgument(Of WorkflowTaskData)(Function(ctx) define.Result.Get(ctx))})
        Run(New BusinessActivity With {.DisplayName = "Review", .Activity = body}, db)

        Dim task = db.Tasks.Single()
        ' The task is tied to the row of the enclosing Review business activity.
        Assert.Equal(Row(db, "Review").Id, task.BusinessActivityId)
        ' A non-empty TaskId shows that an id was generated for the task.
        Assert.NotEqual(Guid.Empty, task.TaskData.TaskId)
        Assert.Equal("Check gift", task.TaskData.Subject)
        Assert.Equal("Finance", task.TaskData.InboxName)
        Assert.True(task.TaskData.UserCanCancel)
        Assert.False(task.TaskData.UserCanComplete)
    End Sub

    <Fact>
    Public Sub LogMessage_LogsThroughTheHost()
        Dim db As WorkflowDatabase = Nothing
        Dim body As New Sequence()
        body.Activities.Add(New LogMessage With {.Message = "careful", .MessageType = WorkflowLogMessageType.Warning})
        ' A LogMessage with no Message still writes an entry, with an empty message, as the second
        ' value below shows.
        body.Activities.Add(New LogMessage())
        Run(body, db)

        Assert.Equal({"careful", ""}, db.LogEntries.Select(Function(e) e.Message).ToArray())
        ' Entries are kept in execution order, so index 0 is the Warning.
        Assert.Equal(WorkflowLogMessageType.Warning, db.LogEntries(0).MessageType)
        Assert.Equal(WorkflowLogSourceCode.Workflow, db.LogEntries(0).Source)
    End Sub

    <Fact>
    Public Sub GetCurrentInstanceId_ReturnsTheInstancesId()
        Dim db As WorkflowDatabase = Nothing
        Dim getId As New GetCurrentInstanceId()
        Dim body As New Sequence()
        body.Activities.Add(getId)
        ' The instance id is logged as text so it can be compared with the instance id the host
        ' stamps on the entry.
        body.Activities.Add(New LogMessage With {.Message = New InArgument(Of String)(Function(ctx) getId.Result.Get(ctx).ToString())})
        Run(body, db)

        Dim entry = db.LogEntries.Single()
        Assert.Equal(entry.WorkflowInstanceInfoId.ToString(), entry.Message)
    End Sub

End Class

' Wraps a record operation in a retry loop. The operation runs inside a try/catch, and any
' exception is logged, sets a failure flag and defines a workflow task built from this activity's
' inbox, subject, description and permission arguments. The implementation is a flowchart. After a
' failure it waits for that task to finish, clears the flag, logs a restart message and runs the
' operation again; with no failure the flowchart ends. The three private builder functions share
' the two flowchart variables held in fields, so the variables must exist before the try/catch
' step is built.
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports Eltelix.DorveTec.Workflow.Service
Imports System.Activities.Presentation.Metadata
Imports System.Linq.Expressions
Imports Eltelix.DorveTec.Workflow.Contracts
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Activities.Statements
Imports System.Activities
Imports System.Windows.Markup

<ContentProperty("RecordOperationActivity")>
<Obsolete("This activity should no longer be used. Use the 'BusinessActivityWithErrorHandling' activity instead.")>
<Designer(GetType(TryRecordOpAndWaitForErrorTaskDesigner))>
Public NotInheritable Class TryRecordOpAndWaitForErrorTask
    Inherits Activity

    ''' <summary>
    ''' Set to True by the catch handler and read by the flowchart decision. It is recreated on each
    ''' build and added to the flowchart's variables, so every step refers to the same instance.
    ''' </summary>
    Private _variableActivityFailure As Variable(Of Boolean)
    ''' <summary>
    ''' Receives the task defined in the catch handler and is passed to the wait step, so the step
    ''' waits on the task created for that failure.
    ''' </summary>
    Private _variableTaskData As Variable(Of WorkflowTaskData)
    ''' <summary>
    ''' The wrapped operation. It becomes the Try body, and its display name names both the business
    ''' activity and the restart log message, so it must be set before the implementation is built.
    ''' </summary>
    Private _recordOperationActivity As RecordOperation

#Region "Arguments"

    <RequiredArgument()>
    Public Property TaskInboxName As InArgument(Of String)

    <RequiredArgument()>
    Public Property TaskSubject As InArgument(Of String)

    <RequiredArgument()>
    Public Property TaskDescription As InArgument(Of String)

    Public Property UserCanCompleteTask As InArgument(Of Boolean)

    Public Property UserCanCancelTask As InArgument(Of Boolean)

    <Obsolete("This activity should no longer be used. Use the 'BusinessActivityWithErrorHandling' activity instead.")>
    <Browsable(False)>
    Public Property RecordOperationActivity As RecordOperation
        Get
            Return _recordOperationActivity
        End Get
        Set(ByVal value As RecordOperation)
            _recordOperationActivity = value
        End Set
    End Property

#End Region

#Region "Implementation"

    Protected Overrides Property Implementation As Func(Of Activity)
        Get
            ' Each read returns a factory that builds a fresh activity tree from the current
            ' arguments and RecordOperationActivity.
            Return Function() BuildBusinessActivity()
        End Get
        Set(ByVal value As Func(Of Activity))
            MyBase.Implementation = value
        End Set
    End Property

    ''' <summary>
    ''' Links the steps as a loop: try/catch, then a decision on the failure flag, then wait for the
    ''' task, reset the flag, log the restart, and back to try/catch.
    ''' </summary>
    Private Function BuildBusinessActivity() As BusinessActivity

        Dim newBusinessActivity = New BusinessActivity

        newBusinessActivity.DisplayName = _recordOperationActivity.DisplayName

        Dim startFlowDecision As FlowDecision

        Dim mainFlowchart As New Flowchart
        newBusinessActivity.Activity = mainFlowchart

        ' Both variables are created before BuildTryCatchActivityStep runs, because the catch
        ' handler built there assigns to them. Building the step first would bind the handler to
        ' variables not declared on this flowchart.
        _variableActivityFailure = New Variable(Of Boolean) With {.Name = "activityFailed", .Default = False}
        _variableTaskData = New Variable(Of WorkflowTaskData) With {.Name = "workflowTaskData", .Default = Nothing}

        mainFlowchart.Variables.Add(_variableActivityFailure)
        mainFlowchart.Variables.Add(_variableTaskData)

        Dim flowStepRestart, flowStepWaitForTaskCompletion, flowStepResetFailureFlag, flowStepTryCatch As FlowStep

        flowStepTryCatch = New FlowStep With {.Action = BuildTryCatchActivityStep()}

        ' Only the True branch is set. When no exception was caught the flag stays False, the
        ' decision has no next node, and the flowchart completes.
        startFlowDecision = New FlowDecision() With {.Condition = Activity(Of Boolean).FromVariable(_variableActivityFailure)}

        Dim flowStepConfirmation As New FlowStep
        With flowStepConfirmation
            ' Waits on the task data stored by the catch handler, so this step is reached only
            ' after DefineTask has filled the variable.
            .Action = New WaitForTaskCompletion() With {.taskData = _variableTaskData}
        End With
        flowStepWaitForTaskCompletion = flowStepConfirmation
        flowStepConfirmation = New FlowStep
        With flowStepConfirmation
            ' Clearing the flag before retrying keeps a later successful attempt from being routed
            ' back into the wait step.
            .Action = New Assign(Of Boolean)() With {.To = _variableActivityFailure, .Value = False}
        End With
        flowStepResetFailureFlag = flowStepConfirmation

        flowStepConfirmation = New FlowStep
        With flowStepConfirmation
            ' For an operation displayed as "Post Batch", this logs "Restarting Post Batch".
            .Action = New LogMessage() With {.Message = "Restarting " & RecordOperationActivity.DisplayName}
        End With
        flowStepRestart = flowStepConfirmation

        mainFlowchart.StartNode = flowStepTryCatch
        flowStepTryCatch.Next = startFlowDecision
        startFlowDecision.True = flowStepWaitForTaskCompletion
        flowStepWaitForTaskCompletion.Next = flowStepResetFailureFlag
        flowStepResetFailureFlag.Next = flowStepRestart

        'restart
        flowStepRestart.Next = flowStepTryCatch

        Return newBusinessActivity

    End Function

    Private Function BuildTryCatchActivityStep() As TryCatch
        Dim tryCatchStep As New TryCatch

        ' Each pass of the loop reruns this same operation instance.
        tryCatchStep.Try = RecordOperationActivity

        Dim catchBody As New ActivityAction(Of System.Exception)

        ' Named delegate argument that carries the caught exception into the handler's lambdas.
        Dim ex = New DelegateInArgument(Of System.Exception) With {.Name = "ex"}
        catchBody.Argument = ex

        catchBody.Handler = BuildExceptionHandlingSequence(ex)

        ' Catching System.Exception sends every exception type thrown by the operation to the same
        ' handler.
        tryCatchStep.Catches.Add(New [Catch](Of System.Exception) With {.Action = catchBody})

        Return tryCatchStep

    End Function


    ''' <summary>
    ''' Builds the handler, which logs the error, sets the failure flag and then defines a task. The
    ''' result is returned by assigning to the function's own name.
    ''' </summary>
    Private Function BuildExceptionHandlingSequence(ByVal arg As DelegateInArgument(Of Exception)) As Sequence

        Dim setActivityFailure As Assign(Of Boolean)
        Dim createTaskData As DefineTask

        BuildExceptionHandlingSequence = New Sequence()

        ' With TaskDescription "Import file" and an exception message "Timeout", the logged text
        ' is "Import file: " followed by a line break and "Timeout".
        BuildExceptionHandlingSequence.Activities.Add(
            New LogMessage() With {
                .MessageType = WorkflowLogMessageType.Error,
                .Message = New InArgument(Of String)(Function(ctx) String.Concat(Me.TaskDescription.Get(ctx), ": " & vbCrLf, arg.Get(ctx).Message))})

        setActivityFailure = New Assign(Of Boolean) With {.To = _variableActivityFailure, .Value = True}
        BuildExceptionHandlingSequence.Activities.Add(setActivityFailure)

        ' Each input is a lambda that reads this activity's argument at run time, so the task gets
        ' the running instance's values. The category is always "Exception", and the result goes
        ' into the shared variable that the wait step reads.
        createTaskData = New DefineTask With {.Result = _variableTaskData,
                .TaskCategory = New InArgument(Of String)("Exception"),
                 .TaskDescription = New InArgument(Of String)(Function(ctx) String.Concat(Me.TaskDescription.Get(ctx), ": " & vbCrLf, arg.Get(ctx).Message)),
                 .TaskInboxName = New InArgument(Of String)(Function(ctx) Me.TaskInboxName.Get(ctx)),
                 .TaskSubject = New InArgument(Of String)(Function(ctx) Me.TaskSubject.Get(ctx)),
                 .UserCanComplete = New InArgument(Of Boolean)(Function(ctx) Me.UserCanCompleteTask.Get(ctx)),
                 .UserCanCancel = New InArgument(Of Boolean)(Function(ctx) Me.UserCanCancelTask.Get(ctx))
        }

        BuildExceptionHandlingSequence.Activities.Add(createTaskData)

    End Function

#End Region

End Class

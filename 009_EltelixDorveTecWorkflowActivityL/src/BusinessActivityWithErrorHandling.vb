Imports System.Activities
Imports System.Activities.Presentation
Imports System.ComponentModel
Imports System.Windows.Markup
Imports System.ComponentModel.Design
Imports System.Activities.Statements
Imports Eltelix.DorveTec.Workflow.Contracts
Imports System.Activities.Presentation.Metadata
Imports Eltelix.DorveTec.Workflow.Service
Imports System.Activities.Presentation.Model
Imports Eltelix.DorveTec.Workflow.CatalogActivities

''' <summary>
''' <para>
''' Defines a business activity with a flowchart that executes a 
''' child activity inside of a try-catch block.
''' If it fails, a task is created. 
''' When the task is resolved, the original activity will be executed again.
''' </para>
''' </summary>
<Designer(GetType(BusinessActivityWithErrorHandlingDesigner)),
ContentProperty("Activity"),
Description("Defines a business activity with a flowchart that executes a child activity inside of a try-catch block.  If it fails, a task is created.  When the task is resolved, the original activity will be executed again."),
ActivityToolboxInfo(GetType(BusinessActivityWithErrorHandling), "Eltelix.DorveTec.Workflow.ActivityLibrary.BusinessActivityToolbox.png")>
Public NotInheritable Class BusinessActivityWithErrorHandling
    Inherits Activity

    ''' <summary>
    ''' Gets or sets the task inbox name that identifies an individual task.
    ''' </summary>
    <RequiredArgument()>
    Public Property TaskInboxName As InArgument(Of String)

    ''' <summary>
    ''' Gets or sets the task subject.
    ''' </summary>
    <RequiredArgument()>
    Public Property TaskSubject As InArgument(Of String)

    ''' <summary>
    ''' Gets or sets the task description.
    ''' NOTE: The task description must be formatted for HTML.
    ''' </summary>
    <RequiredArgument()>
    Public Property TaskDescription As InArgument(Of String)

    '''<summary>
    ''' Gets or sets a value indicating whether or not the user can explicity Complete the task.
    '''</summary>
    Public Property UserCanCompleteTask As InArgument(Of Boolean)

    '''<summary>
    ''' Gets or sets a value indicating whether or not the user can explicity Cancel the task.
    '''</summary>
    Public Property UserCanCancelTask As InArgument(Of Boolean)

    ''' <summary>
    ''' Gets or sets a message to display when the activity begins
    ''' </summary>
    Public Property StartMessage As InArgument(Of String)

    ''' <summary>
    ''' Gets or sets a message to display when the activity ends
    ''' </summary>
    Public Property EndMessage As InArgument(Of String)

    ''' <summary>
    ''' Gets or sets the detail level
    ''' </summary>
    Public Property DetailLevel As BusinessActivityDetailLevel = BusinessActivityDetailLevel.High

    ''' <summary>
    ''' Gets or sets the description
    ''' </summary>
    Public Property Description As String

    ''' <summary>
    ''' Gets or sets the activity to execute
    ''' </summary>
    <Browsable(False)>
    Public Property Activity As Activity

    ''' <summary>
    ''' These fields let the flowchart and the exception handler, built in separate methods,
    ''' share the same Variable objects. They are replaced on every build.
    ''' </summary>
    Private _variableActivityFailure As Variable(Of Boolean)

    Private _variableTaskData As Variable(Of WorkflowTaskData)

    Private _variableTaskCancelled As Variable(Of Boolean)

    ''' <summary>
    ''' Gets or sets the delegate that builds this business activity's implementation.
    ''' </summary>
    Protected Overrides Property Implementation As System.Func(Of System.Activities.Activity)
        Get
            ' The flowchart is built when the runtime asks for the implementation. Activity
            ' must be set by then, because its DisplayName is read during the build.
            Return Function() As Activity
                       Return BuildBusinessActivity()
                   End Function
        End Get
        Set(ByVal value As System.Func(Of System.Activities.Activity))
            ' The getter ignores any value stored here and always returns a delegate that
            ' builds the flowchart.
            MyBase.Implementation = value
        End Set
    End Property

    Private Function BuildBusinessActivity() As BusinessActivity

        Dim outerActivity As New BusinessActivity()

        ' The outer activity takes the wrapped activity's name, so logs and the designer show
        ' the inner activity's name.
        outerActivity.DisplayName = Activity.DisplayName
        outerActivity.DetailLevel = Me.DetailLevel
        outerActivity.Description = Me.Description

        'copy parameters
        outerActivity.StartMessage = New InArgument(Of String)(Function(ctx) Me.StartMessage.Get(ctx))
        ' These lambdas are evaluated at run time, not at build time, so they see whatever the
        ' caller bound to StartMessage and EndMessage.
        outerActivity.EndMessage = New InArgument(Of String)(Function(ctx) Me.EndMessage.Get(ctx))

        Dim flowchartActivity As New Flowchart()
        outerActivity.Activity = flowchartActivity

        'create flowchart-scoped variables
        Me._variableActivityFailure = New Variable(Of Boolean) With {
                                            .Name = "activityFailed",
                                            .Default = False
                                           }

        ' Task data starts as Nothing and is filled only by DefineTask in the exception
        ' handler. The failure and cancelled flags start as False.
        Me._variableTaskData = New Variable(Of WorkflowTaskData) With {
                                            .Name = "workflowTaskData",
                                            .Default = Nothing
                                           }

        Me._variableTaskCancelled = New Variable(Of Boolean) With {
                                            .Name = "taskCancelled",
                                            .Default = False
                                           }

        'add flowchart-scoped variables
        flowchartActivity.Variables.Add(_variableActivityFailure)
        flowchartActivity.Variables.Add(_variableTaskData)
        flowchartActivity.Variables.Add(_variableTaskCancelled)

        'flow step #1
        Dim flowStepTryCatch = New FlowStep()
        ' The try-catch step uses _variableActivityFailure and _variableTaskData, so these
        ' variables must be created before this call.
        flowStepTryCatch.Action = BuildTryCatchActivityStep()

        Dim flowDecisionActivityFailed = New FlowDecision()
        ' Only the True branch is linked. When the wrapped activity succeeds, the flag stays
        ' False and the flowchart ends.
        flowDecisionActivityFailed.Condition = _variableActivityFailure

        'if the activity fails then we need to wait for the completion of the task
        Dim flowStepWaitForTaskCompletion = New FlowStep() With {
            .Action = New WaitForTaskCompletion() With {
                .taskData = _variableTaskData,
                .cancelled = _variableTaskCancelled
            }
        }

        Dim flowDecisionTaskCancelled As New FlowDecision With {
            .Condition = _variableTaskCancelled
        }

        'flowstep if the task was not cancelled (meaning it was resolved)...
        Dim flowStepTaskCancelledFalse = New FlowStep() With {
            .Action = New Assign(Of Boolean) With {
                .To = _variableActivityFailure,
                .Value = New InArgument(Of Boolean)(False)
            }
        }

        'flowstep if the task was restarted (the Restart button was clicked on the Edit Milestone Page...
        Dim flowStepRestart = New FlowStep() With {
            .Action = New LogMessage() With {
                .Message = New InArgument(Of String)("Restarting " + Activity.DisplayName)
            }
        }

        ' Nothing follows this branch. After logging the cancellation, the flowchart ends
        ' without rerunning the wrapped activity.
        Dim flowStepTaskCancelledTrue = New FlowStep() With {
            .Action = New LogMessage() With {
                .Message = New InArgument(Of String)("Task cancelled. Continuing workflow.")
            }
        }

        'link up the nodes
        flowchartActivity.StartNode = flowStepTryCatch
        flowStepTryCatch.Next = flowDecisionActivityFailed
        flowDecisionActivityFailed.True = flowStepWaitForTaskCompletion

        flowStepWaitForTaskCompletion.Next = flowDecisionTaskCancelled
        flowDecisionTaskCancelled.True = flowStepTaskCancelledTrue
        flowDecisionTaskCancelled.False = flowStepTaskCancelledFalse

        ' The resolved path clears the failure flag, logs the restart and runs the wrapped
        ' activity again. The loop has no retry limit, and each new failure defines a fresh
        ' task.
        flowStepTaskCancelledFalse.Next = flowStepRestart
        flowStepRestart.Next = flowStepTryCatch

        Return outerActivity

    End Function

    Private Function BuildTryCatchActivityStep() As TryCatch
        Dim tryCatchActivity = New TryCatch()

        ' The wrapped activity is the Try body. Because the catch is for Exception, any
        ' exception it throws is handled here instead of faulting the workflow.
        tryCatchActivity.Try = Activity

        Dim myExceptionArgument = New DelegateInArgument(Of Exception) With {
            .Name = "ex"
        }

        'Create an ActivityAction with .Result argument of type DelegateInArgument(Of Exception).
        'This argument defines an implementation for the ActivityAction.
        Dim catchAction = New ActivityAction(Of Exception)() With {
            .Argument = myExceptionArgument,
            .Handler = BuildExceptionHandlingSequence(myExceptionArgument)
        }

        'add the handler for the exceptions
        tryCatchActivity.Catches.Add(New [Catch](Of Exception)() With {
            .Action = catchAction
        })

        Return tryCatchActivity

    End Function

    ''' <summary>
    ''' The steps run in order: log the error, set the failure flag, then define the task.
    ''' DefineTask writes to _variableTaskData, which WaitForTaskCompletion then reads.
    ''' </summary>
    Private Function BuildExceptionHandlingSequence(ByVal arg As DelegateInArgument(Of Exception)) As Sequence

        Dim exceptionSequence = New Sequence()

        'exception has occurred
        Dim logMessageActivity = New LogMessage() With {
            .MessageType = WorkflowLogMessageType.Error,
            .Message = New InArgument(Of String)(Function(ctx) String.Concat(Me.TaskDescription.Get(ctx), ": " & vbCrLf, arg.Get(ctx).Message))
        }
        ' Example: a description of "Post batch" and an exception message of "Timeout expired"
        ' log "Post batch: ", a line break, then "Timeout expired".
        exceptionSequence.Activities.Add(logMessageActivity)

        Dim setActivityFailure = New Assign(Of Boolean)() With {
            .To = _variableActivityFailure,
            .Value = True
        }
        exceptionSequence.Activities.Add(setActivityFailure)

        ' The task gets the same text as the log entry and the fixed category "Exception". Due
        ' date, page and Hidden are not set here.
        Dim defineTaskActivity = New DefineTask() With {
                                     .Result = _variableTaskData,
                                     .TaskCategory = "Exception",
                                     .TaskDescription = New InArgument(Of String)(Function(ctx) String.Concat(Me.TaskDescription.Get(ctx), ": " & vbCrLf, arg.Get(ctx).Message)),
                                     .TaskInboxName = New InArgument(Of String)(Function(ctx) Me.TaskInboxName.Get(ctx)),
                                     .TaskSubject = New InArgument(Of String)(Function(ctx) Me.TaskSubject.Get(ctx)),
                                     .UserCanComplete = New InArgument(Of Boolean)(Function(ctx) Me.UserCanCompleteTask.Get(ctx)),
                                     .UserCanCancel = New InArgument(Of Boolean)(Function(ctx) Me.UserCanCancelTask.Get(ctx))
                                     }
        exceptionSequence.Activities.Add(defineTaskActivity)

        Return exceptionSequence

    End Function

End Class

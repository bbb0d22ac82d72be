Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Workflow.Contracts

''' <summary>
''' This can be used in conjunction with 
''' <see cref="Eltelix.DorveTec.Workflow.ActivityLibrary.WaitForTaskCompletion"/>.
''' </summary>
<Designer(GetType(DefineTaskDesigner)),
 ActivityToolboxInfo(GetType(DefineTask), "Eltelix.DorveTec.Workflow.ActivityLibrary.define_taskToolbox.png")>
Public Class DefineTask
    Inherits CodeActivity(Of WorkflowTaskData)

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

    ''' <summary>
    ''' Gets or sets the task inbox name that identifies an individual task.
    ''' </summary>
    <RequiredArgument()>
    Public Property TaskInboxName As InArgument(Of String)

    ''' <summary>
    ''' <para>
    ''' Gets or sets the category to display to help group relevant tasks together.
    ''' </para>
    ''' <para>
    ''' For example, "Move", "Event", "Donation", etc.
    ''' </para>
    ''' </summary>
    Public Property TaskCategory As InArgument(Of String)

    ''' <summary>
    ''' Gets or sets the due date.
    ''' </summary>
    Public Property TaskDueDate As InArgument(Of Nullable(Of Date))

    ''' <summary>
    ''' Optionally gets or sets the page associated with the task.
    ''' That page determines the URL to which the browser is redirected when the 
    ''' user clicks on the task link in the Task List Web Part.
    ''' </summary>
    Public Property TaskPageId As InArgument(Of Nullable(Of Guid))

    '''<summary>
    ''' Gets or sets a value indicating whether or not the user can explicity Complete the task.
    '''</summary>
    Public Property UserCanComplete As InArgument(Of Boolean)

    '''<summary>
    ''' Gets or sets a value indicating whether or not the user can explicity Cancel the task.
    '''</summary>
    Public Property UserCanCancel As InArgument(Of Boolean)

    '''<summary>
    ''' Gets or sets a value indicating whether or not to hide the timer.
    '''</summary>
    Public Property Hidden As InArgument(Of Boolean)

    ''' <summary>
    ''' Builds the task description in memory only. Nothing is saved or shown to users here; a
    ''' waiting activity such as WaitForTaskCompletion consumes the result.
    ''' </summary>
    Protected Overrides Function Execute(context As System.Activities.CodeActivityContext) As WorkflowTaskData

        Dim taskData As New WorkflowTaskData()
        ' Every execution gets a new id. Running this again, for example on a retry, defines a
        ' separate task instead of reusing the earlier one.
        taskData.TaskId = Guid.NewGuid()
        taskData.Subject = Me.TaskSubject.Get(context)
        taskData.Description = Me.TaskDescription.Get(context)
        taskData.InboxName = Me.TaskInboxName.Get(context)
        taskData.Category = Me.TaskCategory.Get(context)

        ' The optional values are copied exactly as given, with no defaulting or validation
        ' here.
        taskData.DueDate = Me.TaskDueDate.Get(context)
        taskData.TaskPageId = Me.TaskPageId.Get(context)
        taskData.UserCanComplete = Me.UserCanComplete.Get(context)
        taskData.UserCanCancel = Me.UserCanCancel.Get(context)
        taskData.Hidden = Me.Hidden.Get(context)

        Return taskData

    End Function

End Class

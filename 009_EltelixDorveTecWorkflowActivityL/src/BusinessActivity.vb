Imports System.Activities
Imports System.Activities.Statements
Imports System.Activities.Presentation
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Windows.Markup

Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Workflow.Service
Imports Eltelix.DorveTec.Workflow.Service.Extensions

''' <summary>
''' Wraps a single child activity. A start row is written before the child is scheduled and an
''' end row after it completes. This instance's record ID is published as an execution property
''' so nested activities can find their parent.
''' </summary>
<ContentProperty("Activity")> _
<Designer(GetType(BusinessDesigner))> _
<ActivityToolboxInfo(GetType(BusinessActivity), _
    "Eltelix.DorveTec.Workflow.ActivityLibrary.BusinessActivityToolbox.png")> _
Public NotInheritable Class BusinessActivity
    Inherits NativeActivity

    '---------------------------------------------------
    ' input arguments

    Public Property DetailLevel As BusinessActivityDetailLevel = BusinessActivityDetailLevel.High

    Public Property Description As String

    Public Property StartMessage As InArgument(Of String)

    '---------------------------------------------------
    ' output arguments

    ' The record ID that is generated when the activity begins
    Public Property BusinessActivityRecordId As OutArgument(Of Guid)

    '---------------------------------------------------
    ' additional arguments

    Public Property EndMessage As InArgument(Of String)

    ' full record in ActivityRecord table
    Private _currentActivityRecordIdValue As Variable(Of Guid)
    ' full key to parent biz activity record
    Private _parentActivityRecordIdValue As Variable(Of Guid)

    '---------------------------------------------------
    ' Support functions to keep track of current executing BusinessActivity

    ' ### We cannot easily store a variable value in the SQL persistence store that lives during a long-running activity,
    ' so we have to use a Properties stack instead. Then we need some key to look it up, which we define here as a const string.
    ' It's a bit lame, but it works.
    Private Const PARENT_BIZACTIVITYID_PROPERTYKEY As String = "Eltelix.DorveTec.Workflow.ActivityLibrary.BusinessActivity#ParentActivityRecordIdValue"

    ''' <summary>
    ''' Convenience function to find the ID of the parent business activity of the current executing activity scope, 
    ''' so that you know the relationship between the ID that you generate and what the parent business activity is.
    ''' When an activity is being called to execute, it should do 2 things:
    '''   * check for and store current (parent) ID via this function
    '''   * remove stored parent value and add new value of current ID
    ''' <remarks>context could be NativeActivityContext or just ActivityContext, not all the overloads available here</remarks>
    ''' <returns>empty Guid if no parent Id value</returns>
    ''' </summary>
    Friend Shared Function GetCurrentParentBusinessActivityId(
        context As System.Activities.NativeActivityContext) As Guid

        ' Stays Guid.Empty when no enclosing BusinessActivity has published an ID, or when the
        ' stored value is not a Guid.
        Dim parentId As Guid
        Dim queryResult = context.Properties.Find(PARENT_BIZACTIVITYID_PROPERTYKEY)
        If (queryResult IsNot Nothing) AndAlso TypeOf queryResult Is Guid Then
            parentId = DirectCast(queryResult, Guid)
        End If
        Return parentId
    End Function

    <Browsable(False)> _
    Public Property Activity As Activity

    '****************************************************************
    Protected Overrides Sub CacheMetadata(ByVal metadata As NativeActivityMetadata)

        ' basic OOTB implementation

        MyBase.CacheMetadata(metadata)

        ' Implementation variables belong to each activity instance and are hidden from the
        ' child, so nested BusinessActivity instances keep their own current and parent IDs.
        _currentActivityRecordIdValue = New Variable(Of Guid)
        metadata.AddImplementationVariable(_currentActivityRecordIdValue)

        _parentActivityRecordIdValue = New Variable(Of Guid)
        metadata.AddImplementationVariable(_parentActivityRecordIdValue)

    End Sub

    '****************************************************************
    Protected Overrides Sub Execute(ByVal context As NativeActivityContext)
        Dim newActivityRecordId As Guid
        Dim parentActivityRecordIdLocal As Guid

        ' A fresh ID on every execution, so each run of the same activity inside a loop gets
        ' its own record.
        newActivityRecordId = System.Guid.NewGuid()
        _currentActivityRecordIdValue.Set(context, newActivityRecordId)

        ' Place output
        Me.BusinessActivityRecordId.Set(context, newActivityRecordId)

        ' Set the new current activity for execution duration
        parentActivityRecordIdLocal = BusinessActivity.GetCurrentParentBusinessActivityId(context)
        ' Only a real parent is kept. At the top level the variable stays Guid.Empty, and
        ' InternalExecute uses that to decide whether to restore the key.
        If parentActivityRecordIdLocal <> Guid.Empty Then
            _parentActivityRecordIdValue.Set(context, parentActivityRecordIdLocal)
        End If
        ' ### using the Properties stack for kludgey state variable - remove value then re-add at each execution with new current value
        context.Properties.Remove(PARENT_BIZACTIVITYID_PROPERTYKEY)
        ' Activities scheduled from this instance see execution properties added here, so a
        ' nested BusinessActivity or AssignTask reads this record's ID as its parent.
        context.Properties.Add(PARENT_BIZACTIVITYID_PROPERTYKEY, newActivityRecordId)

        ' The start row is written before the child is scheduled, so it exists before the
        ' child runs and before InternalExecute ends it.
        AddStartRecord(context, newActivityRecordId, parentActivityRecordIdLocal)

        ' execute the one child (could be a sequence)
        If (_activity IsNot Nothing) Then
            ' InternalExecute runs when the child completes. With no child it is called
            ' directly below, so the end row and the key restore happen in both cases.
            onChildComplete = AddressOf InternalExecute
            context.ScheduleActivity(Me.Activity, onChildComplete)
        Else
            InternalExecute(context, Nothing)
        End If

    End Sub

    Private Sub AddStartRecord(ByVal context As NativeActivityContext, ByVal newRecordId As Guid, ByVal parentId As Guid)

        Dim dorveTecWorkflowExt As DorveTecWorkflowExtension
        dorveTecWorkflowExt = ServiceUtility.GetDorveTecWorkflowExtension(context)

        Dim workflowInstanceInfoId As Guid
        workflowInstanceInfoId = ServiceUtility.GetWorkflowInstanceInfoRecordId(
            context.WorkflowInstanceId, dorveTecWorkflowExt.SQLConnectionString)
        ' Checked before the trace event and the insert, so an unmapped instance leaves no
        ' start row behind.
        If (workflowInstanceInfoId = Guid.Empty) Then
            Throw New InvalidOperationException(
                String.Format(
                    "The Workflow Foundation ID {0} could not be mapped to a WORKFLOWINSTANCEINFO ID in the DorveTec database.",
                    context.WorkflowInstanceId.ToString()))
        End If

        WebHealthEvents.WorkflowTraceEvent.RaiseInfoEvent(String.Format("Starting business activity '{0}'", DisplayName), 2010061640, Me)

        Dim startedAt As DateTimeOffset
        ' Local wall-clock time, carrying the server's local offset.
        startedAt = New DateTimeOffset(Now())
        Dim detailCodeInt As Integer?
        ' High is stored as 0, Medium as 1 and Low as 2.
        detailCodeInt = MapDetailCode(Me.DetailLevel)

        Dim descriptionString As String = Me.Description
        Dim activityNameString As String = Me.DisplayName
        Dim startMessageString As String
        startMessageString = Me.StartMessage.Get(context)
        Dim parentIdValue As Guid?
        ' Guid.Empty becomes Nothing, so a top-level activity is stored with no parent.
        If (parentId <> Guid.Empty) Then
            parentIdValue = parentId
        End If
        Dim newRecordIdValue As Guid?
        newRecordIdValue = newRecordId

        Using con As New SqlClient.SqlConnection(dorveTecWorkflowExt.SQLConnectionString)
            con.Open()
            Call SPWrap.USP_BBWORKFLOW_BUSINESSACTIVITY_ADD.WrapperRoutines.ExecuteNonQuery(
                    con,
                    newRecordIdValue,
                    workflowInstanceInfoId,
                    dorveTecWorkflowExt.ChangeAgentId,
                    activityNameString,
                    descriptionString,
                    startedAt,
                    startMessageString,
                    detailCodeInt,
                    parentIdValue,
                    0,
                    0)
            con.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Set in Execute just before the child is scheduled.
    ''' </summary>
    Private onChildComplete As CompletionCallback

    Private Sub InternalExecute(ByVal executionContext As NativeActivityContext,
        ByVal completedInstance As ActivityInstance)

        ' On the hub SAM, (and most other SAMs), completion code gets very busy here. But because this sample
        ' is very simplistic, it does very little in this method.

        ' we have to make sure to reset the current busActivity when the activity instance completes
        Dim dorveTecWorkflowExt As DorveTecWorkflowExtension
        dorveTecWorkflowExt = ServiceUtility.GetDorveTecWorkflowExtension(executionContext)

        Dim workflowInstanceInfoId As Guid = _
            ServiceUtility.GetWorkflowInstanceInfoRecordId(executionContext.WorkflowInstanceId, dorveTecWorkflowExt.SQLConnectionString)
        If (workflowInstanceInfoId = Guid.Empty) Then
            Throw New InvalidOperationException(String.Format("The Workflow Foundation ID {0} could not be mapped to a WORKFLOWINSTANCEINFO ID in the DorveTec database.",
                executionContext.WorkflowInstanceId.ToString()))
        End If

        WebHealthEvents.WorkflowTraceEvent.RaiseInfoEvent(String.Format("Ending business activity '{0}'", DisplayName), 2010061655, Me)

        ' get the current activity's persistent Id - we need this
        Dim currentActivityRecordIdValue As Guid = Me.BusinessActivityRecordId.Get(executionContext)

        ' Reset the current parent activity - get value, remove Property, and re-add it if there is a value
        Dim parentActivityIdInstance = executionContext.Properties.Find(PARENT_BIZACTIVITYID_PROPERTYKEY)
        ' The key is restored before the database call, so nesting is already unwound even if
        ' the END call below fails.
        If parentActivityIdInstance IsNot Nothing Then
            executionContext.Properties.Remove(PARENT_BIZACTIVITYID_PROPERTYKEY)
        End If
        Dim parentActivityRecordIdLocal As Guid = Me._parentActivityRecordIdValue.Get(executionContext)
        ' At the top level no key is re-added, so later sibling activities see no parent.
        If parentActivityRecordIdLocal <> Guid.Empty Then
            executionContext.Properties.Add(PARENT_BIZACTIVITYID_PROPERTYKEY, parentActivityRecordIdLocal)
        End If

        ' ### Prepare call to write to UserActivity table in database
        Dim changeAgentId As Guid = dorveTecWorkflowExt.ChangeAgentId

        Dim endedAt As DateTimeOffset = New DateTimeOffset(Now())

        Dim endMessageString As String
        endMessageString = Me.EndMessage.Get(executionContext)
        ' A missing end message is sent as an empty string, while the start message is passed
        ' through as-is, Nothing included.
        If endMessageString Is Nothing Then endMessageString = ""

        WebHealthEvents.WorkflowTraceEvent.RaiseInfoEvent("Connecting to execute USP_BBWORKFLOW_BUSINESSACTIVITY_END", 2010062055, Me)
        Try
            Using con As New SqlClient.SqlConnection(dorveTecWorkflowExt.SQLConnectionString)
                con.Open()
                Call SPWrap.USP_BBWORKFLOW_BUSINESSACTIVITY_END.WrapperRoutines.ExecuteNonQuery(
                        con,
                        currentActivityRecordIdValue,
                        changeAgentId,
                        endedAt,
                        endMessageString,
                        0,
                        0
                        )
                con.Close()
            End Using
        Catch ex As Exception
            Dim sErrMessage As String = "Error ending business activity in InternalExecute: " & ex.Message
            WebHealthEvents.WorkflowTraceEvent.RaiseErrorEvent(sErrMessage, 2010062066, Me)
            ' Rethrown after logging so the failure faults the activity instead of being
            ' swallowed.
            Throw
        End Try

        ' ### You could support the same sort of event raised when an item is updated and the go ahead and execute your activity.
        '  See how the User Task activity does this to start executing.
        ' With this you don't have to kill a long-running activity until you simply delete the activity record

        WebHealthEvents.WorkflowTraceEvent.RaiseInfoEvent("USP_BBWORKFLOW_BUSINESSACTIVITY_END executed.", 2010062056, Me)

    End Sub

    ''' <summary>
    ''' Convert public enum for detailling level into int code for DB row (which is really an EZ enum array of localized values)
    ''' </summary>
    ''' <param name="detailCode"></param>
    ''' <returns></returns>
    Private Shared Function MapDetailCode(detailCode As BusinessActivityDetailLevel) As Integer
        ' Case Else also covers High, so High and any undefined value both map to 0.
        Select Case detailCode
            Case BusinessActivityDetailLevel.Medium
                Return 1
            Case BusinessActivityDetailLevel.Low
                Return 2
            Case Else
                Return 0
        End Select
    End Function

End Class

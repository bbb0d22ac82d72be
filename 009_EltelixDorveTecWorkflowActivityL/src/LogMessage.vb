Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Workflow.Contracts
Imports Eltelix.DorveTec.Workflow.Service

''' <summary>
''' <para>
''' Writes tracking information---which is stored in the SqlTrackingService---at the current point in the workflow.
''' </para>
''' <para>
''' Also writes tracking information to the workflow log.
''' </para>
''' </summary>
<Designer(GetType(LogMessageDesigner)),
 ActivityToolboxInfo(GetType(LogMessage), "Eltelix.DorveTec.Workflow.ActivityLibrary.editToolbox.png")>
Public Class LogMessage
    Inherits CodeActivity

    ''' <summary>
    ''' Tracking records are written under this fixed name. Anything that reads them by name
    ''' depends on this exact string.
    ''' </summary>
    Public Shared ReadOnly Property LogMessageCustomTrackingRecordName As String
        Get
            Return "BBDorveTecLogMessage"
        End Get
    End Property

    ''' <summary>
    ''' Gets or sets the string to write to the output window.
    ''' </summary>
    <RequiredArgument()>
    Public Property Message() As InArgument(Of String)

    ''' <summary>
    ''' Gets or sets the message type.  Used to color the message accordingly when viewing the workflow log.
    ''' </summary>
    Public Property MessageType As WorkflowLogMessageType

    Protected Overrides Sub Execute(ByVal context As CodeActivityContext)

        Dim m = Message.Get(context)
        ' A null message is replaced with an empty string, so neither the tracking data nor
        ' the workflow log ever receives Nothing.
        If Nothing Is m Then
            m = ""
        End If

        Dim msgType = MessageType

        Dim level As TraceLevel
        ' Only Error and Warning have their own trace level. Every other message type,
        ' including any value added later, is tracked at Info.
        Select Case msgType

            Case WorkflowLogMessageType.Error
                level = TraceLevel.Error

            Case WorkflowLogMessageType.Warning
                level = TraceLevel.Warning

            Case Else
                level = TraceLevel.Info

        End Select

        'create the new tracking activity and add some data
        Dim record As New System.Activities.Tracking.CustomTrackingRecord(LogMessageCustomTrackingRecordName, level)
        ' "msg" and "msgType" are the keys readers of the record look up. msgType holds the
        ' enum name, for example "Warning", not its number.
        Dim d = record.Data
        d.Add("msg", m)
        d.Add("msgType", msgType.ToString())

        'log the tracking information
        context.Track(record)

        ' The same text also goes to the workflow log, so one call writes both the tracking
        ' record and the log entry.
        WriteToWorkflowLog(context, m, msgType)

    End Sub

    ''' <summary>
    ''' Writes to the workflow log.
    ''' </summary>
    ''' <param name="context">The activity context.</param>
    ''' <param name="msg">The message to write to the workflow log.</param>
    Public Shared Sub WriteToWorkflowLog(ByVal context As ActivityContext, ByVal msg As String)
        ' Messages without an explicit type are logged as Info.
        WriteToWorkflowLog(context, msg, WorkflowLogMessageType.Info)
    End Sub

    ''' <summary>
    ''' Writes to the workflow log.
    ''' </summary>
    ''' <param name="context">The activity context.</param>
    ''' <param name="msg">The message to write to the workflow log.</param>
    ''' <param name="msgType">Defines the workflow log message type.</param>
    Public Shared Sub WriteToWorkflowLog(ByVal context As ActivityContext, ByVal msg As String, ByVal msgType As WorkflowLogMessageType)

        ' A context is required because the log entry belongs to the running instance. A null
        ' msg is allowed and is logged as empty.
        If Nothing Is context Then
            Throw New ArgumentNullException("context")
        End If

        If Nothing Is msg Then
            msg = ""
        End If

        ServiceUtility.LogInstanceMessage(context, msg, msgType, WorkflowLogSourceCode.Workflow)

    End Sub

End Class

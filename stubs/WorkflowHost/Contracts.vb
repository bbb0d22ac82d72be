' Stand-in for the workflow host's contract types (Eltelix.DorveTec.Workflow.Contracts), which are not in the
' repository: only the members part 009 uses.

Namespace Eltelix.DorveTec.Workflow.Contracts

    ''' <summary>What DefineTask builds and AssignTask hands to the host to put a task in an inbox.</summary>
    <Serializable>
    Public Class WorkflowTaskData
        Public Property TaskId As Guid
        Public Property Subject As String
        Public Property Description As String
        Public Property InboxName As String
        Public Property Category As String
        Public Property DueDate As Date?
        Public Property TaskPageId As Guid?
        Public Property UserCanComplete As Boolean
        Public Property UserCanCancel As Boolean
        Public Property Hidden As Boolean
    End Class

    ''' <summary>The kind of a workflow log entry (its name is what gets stored).</summary>
    Public Enum WorkflowLogMessageType
        Info
        Warning
        [Error]
    End Enum

    ''' <summary>Who wrote a workflow log entry.</summary>
    Public Enum WorkflowLogSourceCode
        Workflow
    End Enum

    ''' <summary>The request a workflow instance was started with (StartWorkflow only passes it on).</summary>
    <Serializable>
    Public Class StartWorkflowRequest
    End Class

End Namespace

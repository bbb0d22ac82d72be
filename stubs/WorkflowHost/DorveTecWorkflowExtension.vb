' Stand-in for the workflow host's extension (Eltelix.DorveTec.Workflow.Service.Extensions), which is not in the
' repository: the database the activities write to and the change agent they write as.

Namespace Eltelix.DorveTec.Workflow.Service.Extensions

    ''' <summary>Added by the host to each workflow run; ServiceUtility.GetDorveTecWorkflowExtension finds it.</summary>
    Public Class DorveTecWorkflowExtension
        Public Property SQLConnectionString As String
        Public Property ChangeAgentId As Guid
    End Class

End Namespace

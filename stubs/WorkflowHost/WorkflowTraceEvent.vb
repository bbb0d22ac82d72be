' Stand-in for the workflow host's health-monitoring trace events (Eltelix.DorveTec.Workflow.Service.WebHealthEvents),
' which are not in the repository: the events go to System.Diagnostics.Trace.

Imports System.Diagnostics

Namespace Eltelix.DorveTec.Workflow.Service.WebHealthEvents

    Public NotInheritable Class WorkflowTraceEvent

        Private Sub New()
        End Sub

        Public Shared Sub RaiseInfoEvent(message As String, eventCode As Integer, source As Object)
            Trace.TraceInformation("{0} ({1})", message, eventCode)
        End Sub

        Public Shared Sub RaiseErrorEvent(message As String, eventCode As Integer, source As Object)
            Trace.TraceError("{0} ({1})", message, eventCode)
        End Sub

    End Class

End Namespace

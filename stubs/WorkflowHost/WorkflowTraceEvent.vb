' Stand-in for the workflow host's health-monitoring trace events (Eltelix.DorveTec.Workflow.Service.WebHealthEvents),
' which are not in the repository: the events go to System.Diagnostics.Trace and are kept in memory.

Imports System.Diagnostics

Namespace Eltelix.DorveTec.Workflow.Service.WebHealthEvents

    Public NotInheritable Class WorkflowTraceEvent

        Private Shared ReadOnly _raised As New List(Of WorkflowTraceEvent)

        Private Sub New(message As String, eventCode As Integer, source As Object, isError As Boolean)
            Me.Message = message
            Me.EventCode = eventCode
            Me.Source = source
            Me.IsError = isError
        End Sub

        Public ReadOnly Property Message As String
        Public ReadOnly Property EventCode As Integer
        Public ReadOnly Property Source As Object
        Public ReadOnly Property IsError As Boolean

        ''' <summary>Every event raised in this process, oldest first.</summary>
        Public Shared ReadOnly Property Raised As WorkflowTraceEvent()
            Get
                SyncLock _raised
                    Return _raised.ToArray()
                End SyncLock
            End Get
        End Property

        Public Shared Sub RaiseInfoEvent(message As String, eventCode As Integer, source As Object)
            Raise(New WorkflowTraceEvent(message, eventCode, source, False))
        End Sub

        Public Shared Sub RaiseErrorEvent(message As String, eventCode As Integer, source As Object)
            Raise(New WorkflowTraceEvent(message, eventCode, source, True))
        End Sub

        Private Shared Sub Raise(e As WorkflowTraceEvent)
            SyncLock _raised
                _raised.Add(e)
            End SyncLock
            Dim text As String = String.Format("{0} ({1})", e.Message, e.EventCode)
            If e.IsError Then Trace.TraceError(text) Else Trace.TraceInformation(text)
        End Sub

    End Class

End Namespace

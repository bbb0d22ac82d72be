' Stand-in for Windows Workflow Foundation 4's System.Activities (not in Mono), written from the project's callers.
' Tracking: records an activity emits and the participants (run extensions) that receive them.

Imports System.Diagnostics

Namespace System.Activities.Tracking

    Public MustInherit Class TrackingRecord

        Friend Sub New(level As TraceLevel)
            Me.Level = level
        End Sub

        Public Property Level As TraceLevel

    End Class

    Public Class CustomTrackingRecord
        Inherits TrackingRecord

        Private ReadOnly _data As New Dictionary(Of String, Object)

        Public Sub New(name As String)
            Me.New(name, TraceLevel.Info)
        End Sub

        Public Sub New(name As String, level As TraceLevel)
            MyBase.New(level)
            Me.Name = name
        End Sub

        Public ReadOnly Property Name As String

        Public ReadOnly Property Data As IDictionary(Of String, Object)
            Get
                Return _data
            End Get
        End Property

    End Class

    ''' <summary>Added to a run's extensions, it receives every record the run's activities track.</summary>
    Public MustInherit Class TrackingParticipant

        Protected Sub New()
        End Sub

        Protected Friend MustOverride Sub Track(record As TrackingRecord, timeout As TimeSpan)

    End Class

End Namespace

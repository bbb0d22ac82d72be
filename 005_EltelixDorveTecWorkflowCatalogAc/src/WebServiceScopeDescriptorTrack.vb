' Emits a CustomTrackingRecord describing the descriptor in the current thread's Current slot: its
' connection string, its name and its hash code. When no descriptor is set, ObjHash is 0.
Imports System.Activities
Imports System.Activities.Tracking
Public NotInheritable Class WebServiceScopeDescriptorTrack
  Inherits CodeActivity

  Protected Overrides Sub Execute(context As System.Activities.CodeActivityContext)
    Dim recordName = TrackingRecordName
    If (String.IsNullOrEmpty(recordName)) Then
      recordName = "WebServiceScopeDescriptorTrack"
    End If
    Dim track = New CustomTrackingRecord(recordName)
    Dim desc = WebServiceScopeDescriptor.Current
    If (desc IsNot Nothing) Then
      With track.Data
        .Add("ConnectionString", desc.WebApiConnectionString)
        .Add("ConnectionStringName", desc.WebApiConnectionStringName)
        ' The same descriptor instance yields the same hash, so enter and exit records from one
        ' scope can be matched.
        .Add("ObjHash", desc.GetHashCode())
      End With
    Else
      track.Data.Add("ObjHash", 0)
    End If

    context.Track(track)

  End Sub

  Public Property TrackingRecordName() As String

End Class

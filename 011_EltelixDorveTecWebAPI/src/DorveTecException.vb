' Serializable exception that carries only a message and an inner exception; it adds no fields, so
' both serialization members pass straight to Exception.
Imports System
Imports System.Runtime.Serialization

<Serializable()> _
Public Class DorveTecException
  Inherits Exception

  Public Sub New(ByVal message As String, ByVal inner As Exception)
    MyBase.New(message, inner)
  End Sub

  Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
    MyBase.New(info, context)
  End Sub

  Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
    If info Is Nothing Then
      Throw New ArgumentNullException("info")
    End If
    MyBase.GetObjectData(info, context)
  End Sub
End Class

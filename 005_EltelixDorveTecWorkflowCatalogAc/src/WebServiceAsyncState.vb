' Holds the state of one asynchronous web service call: the proxy used, the time the state was
' created, and the IAsyncResult of the call. SessionStart receives an instance in its completion
' step.
Imports System
Imports System.Activities


Imports System.Web.Services
Imports System.ServiceModel
Imports System.TimeZone
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.XmlTypes.DataForms

Public Class WebServiceAsyncState

  Private _Service As DorveTecWebService
  Public Property Service() As DorveTecWebService
    Get
      Return _Service
    End Get
    Set(ByVal value As DorveTecWebService)
      _Service = value
    End Set
  End Property

  ''' <summary>
  ''' Leaves Service and AsyncResult as Nothing and StartTime at DateTime.MinValue.
  ''' </summary>
  Public Sub New()
  End Sub

  Public Sub New(ByVal svc As DorveTecWebService)
    Service = svc
    ' Now is local time, not UTC.
    StartTime = Now
  End Sub

  Private _StartTime As DateTime
  Public Property StartTime() As DateTime
    Get
      Return _StartTime
    End Get
    Set(ByVal value As DateTime)
      _StartTime = value
    End Set
  End Property

  Private _AsyncResult As IAsyncResult
  Public Property AsyncResult() As IAsyncResult
    Get
      Return _AsyncResult
    End Get
    Set(ByVal value As IAsyncResult)
      _AsyncResult = value
    End Set
  End Property
End Class

' Runs a web service call as an asynchronous workflow activity and records how long it took.
' BeginExecute builds a proxy from the context's provider, applies the optional timeout and stores
' a state object holding the proxy in UserState before calling the derived begin hook. Cancel and
' EndExecute read that same state back to abort or finish the call. EndExecute wraps SOAP faults,
' suppresses cancellation errors, emits a timing record, then calls OnEndExecuteComplete.
Imports System.Activities
Imports System.Web.Services.Protocols
Imports Eltelix.DorveTec.WebAPI

Public MustInherit Class AsyncWebServiceActivityBase(Of replyType)
	Inherits AsyncCodeActivity(Of replyType)

	''' <summary>
	''' A value of zero, a negative value or an unbound argument keeps the proxy's default timeout.
	''' Otherwise seconds are converted to milliseconds, so 30 sets 30000.
	''' </summary>
	Public Property TimeOutSeconds As InArgument(Of Integer)

	''' <summary>
	''' A non-negative count adds NumberOfRows to the timing record, while the default -1 leaves it
	''' out. Overrides may receive Nothing after a suppressed cancellation.
	''' </summary>
	Protected Overridable Function GetRowCount(reply As replyType) As Integer
		Return -1
	End Function

	#Region "abstract methods "

	Protected MustOverride Function BeginWebServiceCall(context As AsyncCodeActivityContext, provider As DorveTecWebServiceProvider, svc As ServiceProxy.DorveTecWebService, callback As AsyncCallback, state As Object) As IAsyncResult

	Protected MustOverride Function EndWebServiceCall(svc As ServiceProxy.DorveTecWebService, result As IAsyncResult) As replyType

	#End Region

	Protected Overrides Function BeginExecute(context As AsyncCodeActivityContext, callback As AsyncCallback, state As Object) As IAsyncResult
		Dim provider As DorveTecWebServiceProvider = WebApiUtility.GetDorveTecWebApiProvider(context)
		Dim timeOutValue As Integer = TimeOutSeconds.Get(context)
		Dim svc As ServiceProxy.DorveTecWebService = provider.CreateDorveTecWebService()
		If timeOutValue > 0 Then
			svc.Timeout = timeOutValue * 1000
		End If

		Dim async As New WebServiceAsyncState(svc)
		' Stored before the begin hook so that Cancel and EndExecute can reach the proxy and, once
		' it is set, the pending result.
		context.UserState = async
		Try
			Dim result As IAsyncResult = BeginWebServiceCall(context, provider, svc, callback, state)
			async.AsyncResult = result
			Return result
		Catch ex As SoapException
			Throw New DorveTecWebServiceException(svc.ResponseErrorHeaderValue, ex)
		End Try
	End Function

	Protected Overrides Sub Cancel(context As AsyncCodeActivityContext)
		Try
			Dim async As WebServiceAsyncState = DirectCast(context.UserState, WebServiceAsyncState)
			If async IsNot Nothing Then
				Dim asyncResult As WebClientAsyncResult = TryCast(async.AsyncResult, WebClientAsyncResult)
				If asyncResult IsNot Nothing Then
					' Only an unfinished call is aborted, and any exception from the abort is
					' swallowed so the base Cancel still runs.
					If Not asyncResult.IsCompleted Then
						asyncResult.Abort()
					End If
				End If
			End If
		Catch ex As System.Exception

		End Try

		MyBase.Cancel(context)
	End Sub

	Protected Overrides Function EndExecute(context As AsyncCodeActivityContext, result As IAsyncResult) As replyType
		' get the WebServiceAsyncState instance used for BeginExecute
		Dim async As WebServiceAsyncState = DirectCast(context.UserState, WebServiceAsyncState)
		Dim svc As ServiceProxy.DorveTecWebService = async.Service
		Dim reply As replyType
		Try
			reply = EndWebServiceCall(svc, result)
		Catch soapEx As SoapException
			Throw New DorveTecWebServiceException(svc.ResponseErrorHeaderValue, soapEx)
		Catch webEx As Net.WebException
			' The error is suppressed when cancellation was requested or when the request reports
			' RequestCanceled. Any other WebException is rethrown.
			If context.IsCancellationRequested Then
				' if cancelation occurred, don't raise the error.
			ElseIf webEx.Status <> Net.WebExceptionStatus.RequestCanceled Then
				Throw
			End If
			reply = Nothing
		End Try
		Dim endTime As DateTime = Now

		' emit the timing tracking record
		Dim rowCount As Integer = Me.GetRowCount(reply)
		If rowCount < 0 Then
			WebApiUtility.EmitTimingTrackingRecord(context, async.StartTime, endTime, Me)
		Else
			WebApiUtility.EmitTimingTrackingRecord(context, async.StartTime, endTime, Me, rowCount)
		End If

		' allow for additional processing in derived classes.
		Me.OnEndExecuteComplete(context, result, reply, async)

		Return reply
	End Function

	Protected Overridable Sub OnEndExecuteComplete(context As AsyncCodeActivityContext, result As IAsyncResult, reply As replyType, state As WebServiceAsyncState)
		' nothing to do
	End Sub

End Class

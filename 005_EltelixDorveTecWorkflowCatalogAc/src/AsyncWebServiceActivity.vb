' Adapts the base activity's proxy-level begin and end hooks to a typed request and seals both.
' The begin hook creates a request through the provider, lets the subclass fill it from the
' activity inputs, then hands it to the subclass's begin call. The end hook forwards to the
' subclass's end call. Derived activities therefore supply only three methods and never deal with
' the provider, timeout or timing logic.
Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy


Public MustInherit Class AsyncWebServiceActivity(Of requestType As {ServiceRequest, New}, replyType)
	Inherits AsyncWebServiceActivityBase(Of replyType)

	#Region "abstract methods "

	''' <summary>
	''' Set the request properties based on the activity inputs
	''' </summary>
	Protected MustOverride Sub InitializeRequest(context As AsyncCodeActivityContext, request As requestType, provider As DorveTecWebServiceProvider)

	''' <summary>
	''' Must start the proxy's asynchronous operation and pass callback and state through unchanged,
	''' because the returned IAsyncResult is what the workflow runtime later hands to EndExecute.
	''' </summary>
	Protected MustOverride Function BeginWebServiceRequest(svc As DorveTecWebService, request As requestType, callback As AsyncCallback, state As Object) As IAsyncResult

	Protected MustOverride Function EndWebServiceRequest(svc As DorveTecWebService, result As IAsyncResult) As replyType

	#End Region

	#Region "AsyncWebServiceActivityBase<replyType> methods "

	Protected NotOverridable Overrides Function BeginWebServiceCall(context As System.Activities.AsyncCodeActivityContext, provider As DorveTecWebServiceProvider, svc As DorveTecWebService, callback As System.AsyncCallback, state As Object) As System.IAsyncResult
		' create the request object and initialize it from the activity inputs.
		Dim request As requestType = provider.CreateRequest(Of requestType)()
		' Runs before the begin call, so every input is read while the context is still usable and
		' the request is complete when it is sent.
		Me.InitializeRequest(context, request, provider)

		Return BeginWebServiceRequest(svc, request, callback, state)
	End Function

	Protected NotOverridable Overrides Function EndWebServiceCall(svc As DorveTecWebService, result As System.IAsyncResult) As replyType
		Return EndWebServiceRequest(svc, result)
	End Function

	#End Region

End Class
